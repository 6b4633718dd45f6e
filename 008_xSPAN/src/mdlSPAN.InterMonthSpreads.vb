' Computes an inter-month spread amount for one contract's positions, with a separate routine each
' for NCDEX, FNO and currency rows read from a DataTable. Each routine sorts the rows and nets
' them by expiry into a SortedList of HedgedExp entries. It then pairs expiries holding
' opposite-signed quantity to find the hedged quantity and adds up a spread amount from it. All
' three read the shared tables g_htContractDetails, g_htRiskArrays and g_htUnderlyingDetails,
' scale the total by the underlying's PDE and round it to four decimals. The FNO and currency
' routines pick their pairs through MeasureDist and UpdateHedgedQty, and use ConvDate to turn
' yyyyMMdd or yyyyMM text into dates.
Imports System.Data.SqlClient
Imports xHawkEyeStructures.mdlCommon
Imports ClassLibrary.mdlCommon
Imports C1.Win.C1FlexGrid
Imports SettingsGrid

Partial Public Module mdlSPAN
    ''' <summary>
    ''' Nets futures rows by month, pairs long and short months, and returns a negative amount of
    ''' 1.5 × dMgnPerLot for each hedged lot, scaled by PDE. Rows of type C or P still go through
    ''' the key and IMSpread lookups but are left out of netting. Any exception is logged and the
    ''' function falls through, returning 0.
    ''' </summary>
    Private Function CalcIMSpreadNCDEX(ByVal dt As DataTable, ByVal dMgnPerLot As Double) As Double
        Dim SpreadQty As Double
        Dim Legs As Integer, CallLongQty As Integer, CallShortQty As Integer

        Try
            ' Sorting by OptType puts C rows before F and P rows. Reassigning dt to the sorted
            ' copy makes the loop follow that order, while the caller's table keeps its
            ' DefaultView sort.
            dt.DefaultView.Sort = [String].Format("{0} {1}", "OptType", "ASC")
            dt = dt.DefaultView.ToTable()

            Dim shtHedgeExp As New SortedList
            ' An empty table makes Rows(0) throw, which the Catch logs, so the result is 0.
            Dim sContract As String = dt.Rows(0)("Contract").ToString().Trim()
            Dim sExpiry As String, strQty As String
            Legs = 2
            For i As Integer = 0 To dt.Rows.Count - 1
                sContract = dt.Rows(i)("Contract").ToString().Trim()
                Dim OptType As String = dt.Rows(i)("OptType").ToString()

                ' The month key is yyyyMM. Expiry text that is not a date keeps its first six
                ' characters, so "20240125" gives "202401". Text shorter than six characters
                ' throws and ends in the Catch.
                If IsDate(dt.Rows(i)("Expiry")) Then
                    Dim DateExpiry As Date = CDate(dt.Rows(i)("Expiry"))
                    sExpiry = DateExpiry.ToString("yyyyMM")
                Else
                    sExpiry = CStr(dt.Rows(i)("Expiry")).Substring(0, 6)
                End If

                Dim dStrikePrice As Single = Conv2Sng(dt.Rows(i)("StrikePrice"))
                If OptType = "F" Then
                    strQty = "0"
                Else
                    strQty = dStrikePrice.ToString("#.00")
                End If

                If strQty = "" Then
                    strQty = "0"
                End If

                ' Qty is converted implicitly to Integer. Its sign carries the side, with long
                ' positive and short negative.
                Dim iQty As Integer = dt.Rows(i)("Qty")
                Dim sKey4IMSpread As String = sContract & "_" & sExpiry
                Dim strKeys() As String = New String(g_htContractDetails.Count - 1) {}
                g_htContractDetails.Keys.CopyTo(strKeys, 0)

                Dim dIMSpread As Single
                ' The IMSpread lookup first tries the "Contract_yyyyMM" entry, e.g. "ABC_202401".
                ' If that entry's IMSpread is 0, it falls back to the contract-only entry "ABC".
                If g_htContractDetails.ContainsKey(sKey4IMSpread) = True Then
                    Dim contractDetail As ContractDetails = g_htContractDetails(sKey4IMSpread)

                    If contractDetail.IMSpread = 0 Then
                        If g_htContractDetails.ContainsKey(sContract) Then
                            contractDetail = g_htContractDetails(sContract)
                        End If
                    End If
                    dIMSpread = contractDetail.IMSpread

                End If


                ' Only rows whose type is neither C nor P reach the netting below.
                If (OptType = "C" OrElse OptType = "P") Then
                    Continue For
                End If

                If iQty > 0 Then
                    CallLongQty += iQty
                Else
                    CallShortQty += iQty
                End If


                If IsDate(dt.Rows(i)("Expiry")) Then
                    Dim DateExpiry As Date = CDate(dt.Rows(i)("Expiry"))
                    sExpiry = DateExpiry.ToString("yyyyMM")
                Else
                    sExpiry = CStr(dt.Rows(i)("Expiry")).Substring(0, 6)
                End If

                Dim sHT4RiskArray = sContract & sExpiry & "F0"

                Dim rad As RAD = g_htRiskArrays(sHT4RiskArray)

                ' Rows of the same month are summed into one entry. For example, +5 and -2 in
                ' 202401 give OrgQty 3 and Qty 3.
                If shtHedgeExp.ContainsKey(sExpiry) Then
                    Dim he As HedgedExp = shtHedgeExp(sExpiry)
                    he.OrgQty += iQty
                    he.Qty = he.OrgQty
                    shtHedgeExp(sExpiry) = he
                Else
                    Dim he As New HedgedExp
                    he.OrgQty = iQty
                    he.Qty = iQty

                    ' A new entry's price comes from the contract-level Price. It stays 0 when
                    ' g_htContractDetails has no entry for sContract.
                    If he.OrgPrice = 0 Then
                        If g_htContractDetails.Contains(sContract) Then
                            Dim contractDetail As ContractDetails = g_htContractDetails(sContract)
                            he.OrgPrice = contractDetail.Price
                        End If
                    End If
                    shtHedgeExp.Add(sExpiry, he)
                End If

            Next


            '--- Measuring Spread
            If shtHedgeExp.Count > 0 Then

                ' Each month II is compared with every later month JJ in key order. Only
                ' opposite-signed pairs are hedged, and a zero quantity never pairs.
                Dim II As HedgedExp, JJ As HedgedExp

                ' -- Step-6 Pair opposite side of the same G-Type and Mon-Year ---
                For i As Integer = 0 To shtHedgeExp.Count - 1
                    II = shtHedgeExp.GetByIndex(i)
                    For j As Integer = i + 1 To shtHedgeExp.Count - 1
                        JJ = shtHedgeExp.GetByIndex(j)
                        Dim bHedged As Boolean = (II.Qty > 0 And JJ.Qty < 0) OrElse (II.Qty < 0 And JJ.Qty > 0)
                        Dim bDeleted As Boolean = False
                        If bHedged Then
                            ' The hedged quantity is the smaller absolute side. For example, +5
                            ' against -3 gives HQ 3.
                            Dim HQ As Integer = Math.Min(Math.Abs(II.Qty), Math.Abs(JJ.Qty))
                            ' When II's price is higher, only II is moved toward zero and credited
                            ' with HQ. Otherwise both legs move toward zero by HQ and JJ is
                            ' credited. For example, II +5 and JJ -3 at equal prices take the Else
                            ' path, giving JJ 0, II +2 and JJ.HedgedQty 3.
                            If II.OrgPrice > JJ.OrgPrice Then
                                If II.Qty > 0 Then
                                    II.Qty -= HQ
                                Else
                                    '--- To handle short positions, -VE reported if +VE value is added, need to & from to sustain -VE -- 190920
                                    II.Qty += HQ
                                End If
                                II.HedgedQty += HQ
                                ' Once II is fully used, the inner loop stops so no later month
                                ' pairs with it.
                                bDeleted = (II.Qty = 0)
                            Else
                                If JJ.Qty > 0 Then
                                    JJ.Qty -= HQ
                                    II.Qty += HQ
                                Else
                                    '--- To handle short positions, -VE reported if +VE value is added, need to & from to sustain -VE -- 190920
                                    JJ.Qty += HQ
                                    II.Qty -= HQ
                                End If
                                JJ.HedgedQty += HQ
                                bDeleted = (II.Qty = 0)
                            End If
                        End If
                        ' JJ is written back on every pass, hedged or not, so later outer passes
                        ' see its reduced Qty. OpenQty then mirrors what remains.
                        JJ.OpenQty = JJ.Qty
                        shtHedgeExp(shtHedgeExp.GetKey(j)) = JJ
                        If bDeleted Then Exit For
                    Next
                    ' II's remaining quantity is stored before the next outer month is taken.
                    II.OpenQty = II.Qty
                    shtHedgeExp(shtHedgeExp.GetKey(i)) = II
                Next
                '----------------------------------
                II = shtHedgeExp.GetByIndex(0)
                Dim bDirection As Boolean = II.OrgQty > 0

                ' --- Calculating Spread ---
                For k As Integer = 0 To shtHedgeExp.Count - 1
                    Dim he As HedgedExp = shtHedgeExp.GetByIndex(k)
                    If he.HedgedQty <> 0 Then
                        ' Each credited entry adds a negative amount. For example, HedgedQty 3
                        ' with dMgnPerLot 1000 gives -3 × 1000 × 0.75 × 2 = -4500.
                        SpreadQty += -1 * Math.Abs(he.HedgedQty) * dMgnPerLot * 0.75 * 2
                    End If
                Next    '-- Datewise

                Dim multiplier As Single = 1
                ' The PDE lookup uses the upper-cased contract of the last row read. When no entry
                ' is found, the multiplier stays 1.
                If g_htUnderlyingDetails.Contains(sContract.ToUpper) Then
                    Dim ud4FuturePrice As UnderlyingDetails = New UnderlyingDetails
                    ud4FuturePrice = g_htUnderlyingDetails(sContract.ToUpper)
                    multiplier = ud4FuturePrice.PDE
                End If

                SpreadQty *= multiplier
            End If

            Return Math.Round(SpreadQty, 4)
        Catch ex As Exception
            ClassLibrary.mdlCommon.ErrorLog(ex)
        End Try
    End Function

    ''' <summary>
    ''' Nets delta-weighted quantity by expiry date, then repeatedly pairs the entries that
    ''' MeasureDist reports at the current minimum distance. For each pair it adds IntraSpreads ×
    ''' hedged quantity. sType chooses the risk-array key form, and bLastRate4Exp is not read. On
    ''' exception it logs and returns 0.
    ''' </summary>
    Private Function CalcIMSpreadFNO(ByVal dt As DataTable, ByVal sType As String, Optional ByVal bLastRate4Exp As Boolean = False) As Double
        Dim SpreadQty As Double
        Dim LongQty As Single, ShortQty As Single

        Try
            ' Sorting by Expiry orders the rows, although the SortedList orders its own keys by
            ' string anyway.
            dt.DefaultView.Sort = [String].Format("{0} {1}", "Expiry", "ASC")
            dt = dt.DefaultView.ToTable()

            Dim sqContract As String = dt.Rows(0)("Contract").ToString().Trim()
            Dim sExpiry As String, strQty As String
            Dim shtHedgeExp As New SortedList

            Dim sContract As String = dt.Rows(0)("Contract").ToString().Trim()
            For i As Integer = 0 To dt.Rows.Count - 1
                Dim strType As String = dt.Rows(i)("OptType").ToString
                Dim dDelta As Single
                ' The expiry key is the full yyyyMMdd date, so two expiries in the same month stay
                ' separate entries.
                If IsDate(ConvDate(dt.Rows(i)("Expiry").ToString)) Then
                    Dim DateExpiry As Date = ConvDate(dt.Rows(i)("Expiry").ToString)
                    sExpiry = DateExpiry.ToString("yyyyMMdd")
                Else
                    sExpiry = CStr(dt.Rows(i)("Expiry")).Substring(0, 8)
                End If

                If strType = "F" Then
                    strQty = "0"
                Else
                    Dim dStrikePrice As Single = Conv2Sng(dt.Rows(i)("StrikePrice"))
                    strQty = dStrikePrice.ToString("#.00")
                End If
                If strQty = "" Then
                    strQty = "0"
                End If
                ' The risk-array key joins contract, expiry, type and strike. For example, "ABC" +
                ' "20240125" + "C" + "2500.00", with "SC" or "SN" inserted before the type for the
                ' sType groups below.
                Dim sHT4RA As String = sContract & sExpiry & strType & strQty

                ' For the C, CTM and CDW groups, every row gets "SC". For the F, FTM and FDW
                ' groups, futures rows keep the plain key and option rows get "SN".
                If sType = "C" OrElse sType = "CTM" OrElse sType = "CDW" Then
                    sHT4RA = sContract & sExpiry & "SC" & strType & strQty
                ElseIf sType = "F" OrElse sType = "FTM" OrElse sType = "FDW" Then
                    If strType = "F" Then
                        sHT4RA = sContract & sExpiry & strType & strQty
                    Else
                        sHT4RA = sContract & sExpiry & "SN" & strType & strQty
                    End If
                End If
                Dim rad As RAD = g_htRiskArrays(sHT4RA)
                ' Quantity is weighted by the risk array's delta. For example, Qty 4 × Delta 0.5
                ' adds 2 to the expiry's net.
                dDelta = CInt(dt.Rows(i)("Qty")) * rad.Delta

                If dDelta > 0 Then
                    LongQty += dDelta
                Else
                    ShortQty += dDelta
                End If

                ' OrgPrice is replaced on each row, so it ends up holding the LastRate of the last
                ' row for that expiry.
                If shtHedgeExp.ContainsKey(sExpiry) Then
                    Dim he As HedgedExp = shtHedgeExp(sExpiry)
                    he.OrgQty += dDelta
                    he.Qty = he.OrgQty
                    he.OrgPrice = CSng(dt.Rows(i)("LastRate"))
                    shtHedgeExp(sExpiry) = he
                Else
                    Dim he As New HedgedExp
                    he.OrgQty = dDelta
                    he.Qty = dDelta
                    he.OrgPrice = CSng(dt.Rows(i)("LastRate"))
                    shtHedgeExp.Add(sExpiry, he)
                End If
            Next

            '--- Measuring Spread
            If shtHedgeExp.Count > 0 Then
                ' Pairing starts from the back when shorts are at least as large as longs. For
                ' example, long 10 against short -12 gives True.
                Dim bStartFromBack As Boolean = LongQty <= Math.Abs(ShortQty)
                Dim iMsrSprdDist As Integer = MeasureDist(shtHedgeExp, bStartFromBack, sqContract)

                Dim he As New HedgedExp
                ' Each pass handles entries whose HedgeOptMin equals the current minimum distance.
                ' The loop repeats while MeasureDist still reports a positive distance.
                Do
                    For i As Integer = 0 To shtHedgeExp.Count - 1
                        he = shtHedgeExp.GetByIndex(i)
                        If he.HedgeOptMin <> 0 AndAlso he.HedgeOptMin = iMsrSprdDist Then

                            ' HedgeOpts and HedgeOptKeys are read as parallel comma-separated
                            ' lists. The first signed distance whose absolute value equals
                            ' HedgeOptMin selects the partner expiry key at the same position.
                            Dim opt_deltas() As String = he.HedgeOpts.Split(",")
                            Dim iI As Integer
                            For j As Integer = 0 To opt_deltas.Length - 1
                                If Math.Abs(Conv2Int(opt_deltas(j))) = he.HedgeOptMin Then
                                    iI = j
                                    Exit For
                                End If
                            Next

                            Dim sHTKeys() As String = he.HedgeOptKeys.Split(",")
                            Dim skey As String = sHTKeys(iI)

                            Dim heO As HedgedExp
                            heO = shtHedgeExp(skey)

                            ' Both legs are reduced by the smaller absolute quantity through
                            ' UpdateHedgedQty.
                            Dim HQ As Single = Math.Min(Math.Abs(he.Qty), Math.Abs(heO.Qty))
                            he = UpdateHedgedQty(he, HQ)
                            heO = UpdateHedgedQty(heO, HQ)

                            ' The spread key puts the earlier leg first. A negative distance
                            ' places the partner key before this entry's key, e.g. "ABC" +
                            ' "20240222" + "20240125"; otherwise this entry's key comes first.
                            Dim sKey4Spread As String = sContract
                            If Conv2Int(opt_deltas(iI)) < 0 Then
                                sKey4Spread &= skey & shtHedgeExp.GetKey(i).ToString
                            Else
                                sKey4Spread &= shtHedgeExp.GetKey(i).ToString & skey
                            End If

                            If g_htContractDetails.ContainsKey(sKey4Spread) Then
                                Dim contractDetail As ContractDetails = g_htContractDetails(sKey4Spread)
                                ' The spread charge is IntraSpreads × HQ. For example, 150 × 2
                                ' adds 300 to both the entry and the total.
                                he.IMSpread += Conv2Sng(contractDetail.IntraSpreads * HQ)

                                SpreadQty += Conv2Sng(contractDetail.IntraSpreads * HQ)
                            End If

                            ' Both updated legs are stored before the distance is measured again,
                            ' because MeasureDist reads the list.
                            shtHedgeExp(shtHedgeExp.GetKey(i)) = he
                            shtHedgeExp(skey) = heO

                            iMsrSprdDist = MeasureDist(shtHedgeExp, bStartFromBack, sqContract)

                            ' Lowering i makes the For loop revisit the same entry while it still
                            ' holds positive quantity, since VB honours a changed counter.
                            If he.Qty > 0 Then i -= 1
                        End If
                    Next
                Loop While iMsrSprdDist > 0

                ' The total is scaled by the PDE of the first row's upper-cased contract,
                ' defaulting to 1.
                Dim multiplier As Single = 1
                If g_htUnderlyingDetails.Contains(sqContract.ToUpper) Then
                    Dim ud4FuturePrice As UnderlyingDetails = New UnderlyingDetails
                    ud4FuturePrice = g_htUnderlyingDetails(sqContract.ToUpper)
                    multiplier = ud4FuturePrice.PDE
                End If

                SpreadQty *= multiplier
            End If
            Return Math.Round(SpreadQty, 4)
        Catch ex As Exception
            ClassLibrary.mdlCommon.ErrorLog(ex)
        End Try
    End Function

    ''' <summary>
    ''' Works like CalcIMSpreadFNO, with three differences. Expiries are keyed by yyyyMM, sType "BU"
    ''' keeps eight-character expiry text with a "BU" key infix, and a zero delta counts the raw
    ''' quantity. On exception it logs and returns 0.
    ''' </summary>
    Private Function CalcIMSpreadCurr(ByVal dt As DataTable, ByVal sType As String, Optional ByVal bLastRate4Exp As Boolean = False) As Double
        Dim SpreadQty As Double
        Dim LongQty As Single, ShortQty As Single

        Try
            dt.DefaultView.Sort = [String].Format("{0} {1}", "Expiry", "ASC")
            dt = dt.DefaultView.ToTable()

            Dim sqContract As String = dt.Rows(0)("Contract").ToString().Trim()
            Dim sExpiry As String, strQty As String
            Dim shtHedgeExp As New SortedList

            Dim sContract As String = dt.Rows(0)("Contract").ToString().Trim()
            For i As Integer = 0 To dt.Rows.Count - 1
                Dim strType As String = dt.Rows(i)("OptType").ToString
                Dim dDelta As Single
                If IsDate(ConvDate(dt.Rows(i)("Expiry").ToString)) Then
                    Dim DateExpiry As Date = ConvDate(dt.Rows(i)("Expiry").ToString)
                    ' Currency legs are netted per month, so expiries within one month share an
                    ' entry.
                    sExpiry = DateExpiry.ToString("yyyyMM")
                Else
                    sExpiry = CStr(dt.Rows(i)("Expiry")).Substring(0, 6)
                End If

                If strType = "F" Then
                    strQty = "0"
                Else
                    Dim dStrikePrice As Single = Conv2Sng(dt.Rows(i)("StrikePrice"))
                    strQty = dStrikePrice.ToString("#.00")
                End If
                If strQty = "" Then
                    strQty = "0"
                End If
                ' For BU, the raw first eight characters of Expiry replace the month key. This
                ' keeps day-level expiries apart and matches the risk-array key built below.
                If sType = "BU" Then
                    sExpiry = CStr(dt.Rows(i)("Expiry")).Substring(0, 8)
                End If
                Dim sHT4RA As String = sContract & sExpiry & strType & strQty

                ' Only the exact sType values C, F and BU change the key. Any other value keeps
                ' contract + expiry + type + strike.
                If sType = "C" Then
                    sHT4RA = sContract & sExpiry & "SC" & strType & strQty
                ElseIf sType = "F" Then
                    If strType = "F" Then
                        sHT4RA = sContract & sExpiry & strType & strQty
                    Else
                        sHT4RA = sContract & sExpiry & "SN" & strType & strQty
                    End If
                ElseIf sType = "BU" Then
                    sHT4RA = sContract & sExpiry & "BU" & strType & strQty
                End If
                Dim rad As RAD = g_htRiskArrays(sHT4RA)
                ' A zero delta falls back to the raw quantity, so futures-like legs still count
                ' lot for lot.
                If rad.Delta = 0 Then
                    dDelta = CInt(dt.Rows(i)("Qty"))
                Else
                    dDelta = CInt(dt.Rows(i)("Qty")) * rad.Delta
                End If


                If dDelta > 0 Then
                    LongQty += dDelta
                Else
                    ShortQty += dDelta
                End If

                If shtHedgeExp.ContainsKey(sExpiry) Then
                    Dim he As HedgedExp = shtHedgeExp(sExpiry)
                    he.OrgQty += dDelta
                    he.Qty = he.OrgQty
                    he.OrgPrice = CSng(dt.Rows(i)("LastRate"))
                    shtHedgeExp(sExpiry) = he
                Else
                    Dim he As New HedgedExp
                    he.OrgQty = dDelta
                    he.Qty = dDelta
                    he.OrgPrice = CSng(dt.Rows(i)("LastRate"))
                    shtHedgeExp.Add(sExpiry, he)
                End If
            Next

            '--- Measuring Spread
            If shtHedgeExp.Count > 0 Then
                ' The pairing below follows the same steps as CalcIMSpreadFNO over the month-keyed
                ' entries.
                Dim bStartFromBack As Boolean = LongQty <= Math.Abs(ShortQty)
                Dim iMsrSprdDist As Integer = MeasureDist(shtHedgeExp, bStartFromBack, sqContract)

                Dim he As New HedgedExp
                Do
                    For i As Integer = 0 To shtHedgeExp.Count - 1
                        he = shtHedgeExp.GetByIndex(i)
                        If he.HedgeOptMin <> 0 AndAlso he.HedgeOptMin = iMsrSprdDist Then

                            Dim opt_deltas() As String = he.HedgeOpts.Split(",")
                            Dim iI As Integer
                            For j As Integer = 0 To opt_deltas.Length - 1
                                If Math.Abs(Conv2Int(opt_deltas(j))) = he.HedgeOptMin Then
                                    iI = j
                                    Exit For
                                End If
                            Next

                            Dim sHTKeys() As String = he.HedgeOptKeys.Split(",")
                            Dim skey As String = sHTKeys(iI)

                            Dim heO As HedgedExp
                            heO = shtHedgeExp(skey)

                            Dim HQ As Single = Math.Min(Math.Abs(he.Qty), Math.Abs(heO.Qty))
                            he = UpdateHedgedQty(he, HQ)
                            heO = UpdateHedgedQty(heO, HQ)

                            Dim sKey4Spread As String = sContract
                            If Conv2Int(opt_deltas(iI)) < 0 Then
                                sKey4Spread &= skey & shtHedgeExp.GetKey(i).ToString
                            Else
                                sKey4Spread &= shtHedgeExp.GetKey(i).ToString & skey
                            End If

                            If g_htContractDetails.ContainsKey(sKey4Spread) Then
                                Dim contractDetail As ContractDetails = g_htContractDetails(sKey4Spread)
                                he.IMSpread += Conv2Sng(contractDetail.IntraSpreads * HQ)

                                SpreadQty += Conv2Sng(contractDetail.IntraSpreads * HQ)
                            End If

                            shtHedgeExp(shtHedgeExp.GetKey(i)) = he
                            shtHedgeExp(skey) = heO

                            iMsrSprdDist = MeasureDist(shtHedgeExp, bStartFromBack, sqContract)

                            If he.Qty > 0 Then i -= 1
                        End If
                    Next
                Loop While iMsrSprdDist > 0

                Dim multiplier As Single = 1
                If g_htUnderlyingDetails.Contains(sqContract.ToUpper) Then
                    Dim ud4FuturePrice As UnderlyingDetails = New UnderlyingDetails
                    ud4FuturePrice = g_htUnderlyingDetails(sqContract.ToUpper)
                    multiplier = ud4FuturePrice.PDE
                End If

                SpreadQty *= multiplier
            End If
            Return Math.Round(SpreadQty, 4)
        Catch ex As Exception
            ClassLibrary.mdlCommon.ErrorLog(ex)
        End Try
    End Function

    ''' <summary>
    ''' Parses yyyyMMdd, or yyyyMM as the first day of that month. For example, "202403" gives 1
    ''' March 2024.
    ''' </summary>
    Private Function ConvDate(ByVal sDate As String) As Date
        Try
            ' Text of any other length returns the default Date value.
            If sDate.Length = 8 Then ' YYYYMMDD OR YYYYMM 
                ' DateSerial rolls an out-of-range month or day into the next period instead of
                ' failing.
                ConvDate = DateSerial(CInt(sDate.Substring(0, 4)), CInt(sDate.Substring(4, 2)), CInt(sDate.Substring(6, 2)))
            ElseIf sDate.Length = 6 Then ' YYYYMMDD OR YYYYMM 
                ConvDate = DateSerial(CInt(sDate.Substring(0, 4)), CInt(sDate.Substring(4, 2)), 1)
            End If
        Catch ex As Exception
            ' Non-numeric parts make CInt throw. The error is logged and the default Date value is
            ' returned.
            ClassLibrary.mdlCommon.ErrorLog(ex)
        End Try
    End Function
End Module
