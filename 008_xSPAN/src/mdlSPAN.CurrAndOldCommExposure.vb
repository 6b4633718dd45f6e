' Two exposure-margin calculations that each take a position table, sort it by OptType and fold
' its rows into one HedgedExp entry per expiry in a SortedList. Opposite-sign quantities in
' different expiries are then offset against each other. Open quantity is charged at a full rate,
' and matched quantity on some legs at a fraction. Both read the global lookups
' g_htContractDetails, g_htRBIRefRate and g_htRiskArrays, which must be filled first. The first
' routine also appends to shared log builders. Option Strict Off lets the untyped "Qty" cell go
' straight into an Integer.
Option Strict Off
Option Explicit On

Imports System.Text
Imports ClassLibrary.mdlCommon

Partial Public Module mdlSPAN

    ''' <summary>
    ''' Option rows (C/P) add margin only when short, at the per-contract rate lCurrexpmin. Other
    ''' rows are netted across expiries at the futures rate lcurrMin. The total is scaled by 1000
    ''' and rounded to 4 places.
    ''' </summary>
    Private Function CalcExpCurr(ByVal dt As DataTable, Optional ByVal bLastRate4Exp As Boolean = False, Optional ByVal sType As String = "C") As Double
        Try
            ' Sorting by OptType groups rows of one type together, so each of lcurrMin and
            ' lCurrexpmin ends up holding the value of the last row that set it in this order.
            dt.DefaultView.Sort = String.Format("{0} {1}", "OptType", "ASC")
            dt = dt.DefaultView.ToTable

            Dim slHedgedOption As Collections.SortedList = New Collections.SortedList
            Dim nCall As Integer, nPut As Integer, sContract As String, sExpiry As String, sStrike As String
            Dim sOptType As String
            Dim lExp As Double = 0
            Dim iRow As Integer
            Dim nQty As Integer
            ' lcurrMin is set only from an "F" row whose contract is known; if there is none it
            ' stays 0, and the whole netted part then contributes nothing.
            Dim lcurrMin As Single
            Dim lCurrexpmin As Single
            Dim td As ContractDetails

            For iRow = 0 To dt.Rows.Count - 1
                sContract = dt.Rows(iRow)("Contract").ToString
                sOptType = dt.Rows(iRow)("OptType").ToString
                sExpiry = dt.Rows(iRow)("Expiry").ToString
                sStrike = dt.Rows(iRow)("StrikePrice").ToString
                nQty = dt.Rows(iRow)("Qty")

                Dim td1 As ContractDetails
                Dim sRiskArray() As String

                If g_htContractDetails.ContainsKey(sContract) Then
                    If sOptType = "F" Then


                        td1 = g_htContractDetails.Item(sContract)
                        lcurrMin = td1.ExpMgn
                    Else
                        ' Used when the contract has no RBI reference row, or that row lacks an
                        ' OptExpMgn column.
                        Dim CurrExpHair As Single = 0.015
                        If g_htRBIRefRate.Contains(sContract.ToUpper) Then
                            Dim oDR As DataRow
                            oDR = g_htRBIRefRate.Item(sContract.ToUpper)
                            If oDR.Table.Columns.Contains("OptExpMgn") Then
                                ' OptExpMgn is stored as a percentage, so a value of 2 gives a
                                ' rate of 0.02.
                                lCurrexpmin = Conv2Sng(oDR.Item("OptExpMgn")) / 100
                            Else
                                lCurrexpmin = CurrExpHair
                            End If


                        Else
                            lCurrexpmin = CurrExpHair
                        End If

                    End If
                Else
                    lCurrexpmin = 0.03
                End If

                If lCurrexpmin = 0 Then lCurrexpmin = 0.03
                If sOptType = "C" OrElse sOptType = "P" Then
                    ' Only short options carry margin here. For example, Qty -5 at price 40 and
                    ' rate 0.015 adds 5*40*0.015 = 3 (3000 after the final *1000).
                    If nQty < 0 Then
                        td = g_htContractDetails.Item(sContract)
                        If bLastRate4Exp = True Then
                            lExp = lExp + (-1 * nQty * Conv2Sng(dt.Rows(iRow).Item("LastRate")) * lCurrexpmin)
                        Else
                            lExp = lExp + (-1 * nQty * td.Price * lCurrexpmin)
                        End If
                    End If
                Else

                    If nQty > 0 Then
                        nCall = nCall + nQty
                    Else
                        nPut = nPut + nQty
                    End If
                    Dim sOptTypePut As String = ""

                    If sType = "X" OrElse sType = "XTM" OrElse sType = "XDW" Then
                        sOptTypePut = "TX"
                    End If
                    If sType = "C" OrElse sType = "CTM" OrElse sType = "CDW" Then
                        sOptTypePut = "SC"
                    End If
                    ' The default key is contract+expiry+"F0". For X/XTM/XDW the key becomes
                    ' contract+expiry+"TX"+OptType+strike, for C/CTM/CDW it uses "SC" in that
                    ' place, and for "BU" it uses "BU". An F row with contract "K", expiry "E" and
                    ' strike "0" under type "C" gives "KESCF0".
                    Dim sRiskArrayKey As String = sContract & sExpiry & "F" & "0"

                    If sType = "X" OrElse sType = "XTM" OrElse sType = "XDW" OrElse sType = "C" OrElse sType = "CTM" OrElse sType = "CDW" Then
                        sRiskArrayKey = sContract & sExpiry & sOptTypePut & sOptType & sStrike
                    End If
                    If sType = "BU" Then
                        sRiskArrayKey = sContract & sExpiry & sType & sOptType & sStrike
                    End If

                    ' The RAD price is read only when bLastRate4Exp is False.
                    Dim oRad As RAD = g_htRiskArrays.Item(sRiskArrayKey)
                    Dim heQty As HedgedExp
                    ' Rows for the same expiry sum their quantities, but the price is overwritten,
                    ' so the entry keeps the price of the last row for that expiry.
                    If slHedgedOption.ContainsKey(sExpiry) Then
                        heQty = slHedgedOption(sExpiry)
                        heQty.OrgQty = heQty.OrgQty + nQty
                        heQty.Qty = heQty.OrgQty

                        If bLastRate4Exp = True Then
                            heQty.OrgPrice = Conv2Sng(dt.Rows(iRow).Item("LastRate"))
                        Else
                            heQty.OrgPrice = oRad.Price
                        End If
                        slHedgedOption(sExpiry) = heQty
                    Else
                        Dim he As New HedgedExp
                        he.OrgQty = nQty
                        he.Qty = nQty

                        If bLastRate4Exp = True Then
                            he.OrgPrice = Conv2Sng(dt.Rows(iRow).Item("LastRate"))
                        Else
                            he.OrgPrice = oRad.Price
                        End If
                        slHedgedOption.Add(sExpiry, he)
                    End If
                End If
            Next

            If slHedgedOption.Count > 0 Then
                Dim oLongPosToMatch As HedgedExp = Nothing
                ' Each expiry in key order is offset against the later ones. Both sides shrink by
                ' the smaller absolute quantity, and the amount is added to HedgedQty on both.
                For n = 0 To slHedgedOption.Count - 1
                    oLongPosToMatch = CType(slHedgedOption.GetByIndex(n), HedgedExp)
                    For i = n + 1 To slHedgedOption.Count - 1
                        Dim oShortPosToMatch As HedgedExp = CType(slHedgedOption.GetByIndex(i), HedgedExp)

                        ' Only opposite signs match. Two longs or two shorts in different expiries
                        ' stay fully open.
                        If (oLongPosToMatch.Qty > 0 And oShortPosToMatch.Qty < 0) _
                            OrElse (oLongPosToMatch.Qty < 0 And oShortPosToMatch.Qty > 0) Then
                            Dim nMatchingQty As Integer
                            nMatchingQty = Math.Min(Math.Abs(oLongPosToMatch.Qty), Math.Abs(oShortPosToMatch.Qty))
                            If oLongPosToMatch.Qty > 0 Then
                                oLongPosToMatch.Qty = oLongPosToMatch.Qty - nMatchingQty
                            Else
                                oLongPosToMatch.Qty = oLongPosToMatch.Qty + nMatchingQty
                            End If
                            If oShortPosToMatch.Qty > 0 Then
                                oShortPosToMatch.Qty = oShortPosToMatch.Qty - nMatchingQty
                            Else
                                oShortPosToMatch.Qty = oShortPosToMatch.Qty + nMatchingQty
                            End If
                            oLongPosToMatch.HedgedQty = oLongPosToMatch.HedgedQty + nMatchingQty
                            oShortPosToMatch.HedgedQty = oShortPosToMatch.HedgedQty + nMatchingQty
                        End If
                        ' The entry is written back after every comparison, so later outer
                        ' iterations see the reduced Qty.
                        oShortPosToMatch.OpenQty = oShortPosToMatch.Qty
                        slHedgedOption(slHedgedOption.GetKey(i)) = oShortPosToMatch

                        ' Once the current expiry is fully offset, the later expiries are left for
                        ' their own outer iteration.
                        If oLongPosToMatch.Qty = 0 Then Exit For
                    Next
                    oLongPosToMatch.OpenQty = oLongPosToMatch.Qty
                    slHedgedOption(slHedgedOption.GetKey(n)) = oLongPosToMatch
                Next

                oLongPosToMatch = CType(slHedgedOption.GetByIndex(0), HedgedExp)

                ' The direction of the first expiry in key order decides which legs pay the extra
                ' hedged charge in the loop below.
                Dim bFirstExpIsLong As Boolean = oLongPosToMatch.OrgQty > 0
                For i = 0 To slHedgedOption.Count - 1
                    Dim oPos As HedgedExp = CType(slHedgedOption.GetByIndex(i), HedgedExp)
                    ' Open quantity pays the full rate. For example, with +10 in expiry A and -4
                    ' in B, price 80 and rate 0.02, A has 6 open and pays 6*80*0.02 = 9.6.
                    lExp = lExp + (Math.Abs(oPos.OpenQty) * oPos.OrgPrice * lcurrMin)


                    ' Only legs whose original sign opposes the first expiry pay a third of the
                    ' rate on their hedged quantity. In the same example B adds 4*80*0.02/3 ≈
                    ' 2.1333, giving a total of 11.7333, which is returned as 11733.3333.
                    If (i >= 1 AndAlso bFirstExpIsLong = True AndAlso oPos.OrgQty < 0) OrElse (bFirstExpIsLong = False AndAlso oPos.OrgQty > 0) Then
                        lExp = lExp + Math.Abs(oPos.HedgedQty) * oPos.OrgPrice * lcurrMin / 3
                    End If


                Next
            End If

            ' The rate logged is whichever lCurrexpmin the last processed row left behind, not a
            ' per-row value.
            m_sbLog.Append(Math.Round(lExp, 4) & "," & lCurrexpmin & vbCrLf)
            ' Rows(0) is read here, so an empty table raises at this point and reaches the handler
            ' below.
            If dt.Rows(0).Item("ClientCode").ToString = "90000001" OrElse dt.Rows(0).Item("ClientCode").ToString = "90000002" OrElse dt.Rows(0).Item("ClientCode").ToString = "90000003" _
                        OrElse dt.Rows(0).Item("ClientCode").ToString = "90000004" Then
                m_sbCurrLog.Append(Math.Round(lExp * 1000, 4) & "," & lCurrexpmin & "," & Now.ToString("dd-MMM-yy HH:mm:ss.fff") & vbCrLf)
            End If
            m_sbCurrSpanLog.Append(Math.Round(lExp * 1000, 4) & "," & lCurrexpmin & "," & Now.ToString("dd-MMM-yy HH:mm:ss.fff") & vbCrLf)


            ' Unlike the commodity routine, the result is multiplied by 1000 before rounding.
            Return Math.Round(lExp * 1000, 4)
        Catch ex As Exception
            ' After logging, the error is raised again; an empty table still returns 0.
            ErrorLog(ex)
            If dt Is Nothing OrElse dt.Rows.Count > 0 Then Throw
        End Try
    End Function

    ''' <summary>
    ''' Every row is looked up by contract+expiry+sType+"0" with no option-type split. Each expiry
    ''' pays its base rate plus pre-expiry margin on open quantity, and additional plus special
    ''' margin on its full original quantity. Hedged legs pay half the base rate, and the result is
    ''' rounded without scaling.
    ''' </summary>
    Private Function CalcExpCommOld(ByVal dt As DataTable, ByVal sType As String, Optional ByVal bLastRate4Exp As Boolean = False) As Double
        Try
            dt.DefaultView.Sort = String.Format("{0} {1}", "OptType", "ASC")
            dt = dt.DefaultView.ToTable

            Dim slHedgedOption As Collections.SortedList = New Collections.SortedList
            Dim nCall As Integer, nPut As Integer, sContract As String, sExpiry As String, sKey As String
            Dim lExp As Double = 0
            Dim iRow As Integer
            Dim nQty As Integer
            Dim nMatchedIndex As Integer
            Dim lMIN As Single, lADN As Single, lADX As Single, lPREX As Single, lRate As Single, lPCMM As Single
            Dim lPCMP As Single

            For iRow = 0 To dt.Rows.Count - 1
                Dim oRow As DataRow = dt.Rows(iRow)

                sContract = oRow.Item("Contract").ToString
                sExpiry = oRow.Item("Expiry").ToString
                nQty = oRow.Item("Qty")
                ' For example, contract "K", expiry "E" and sType "T" give the key "KET0".
                sKey = sContract & sExpiry & sType & "0"

                ' The margin variables are declared outside the loop. When a key is missing they
                ' keep the previous row's values, or 0 if no row has matched yet.
                If g_htRiskArrays.ContainsKey(sKey) Then
                    Dim oRad As RAD = g_htRiskArrays.Item(sKey)

                    lMIN = oRad.NCDEXExpMgn
                    lADN = oRad.AddLong
                    lADX = oRad.AddShort
                    lPREX = oRad.AddPreExpiryMargin
                    lRate = oRad.Price
                    lPCMM = oRad.SpCashMarginLong
                    lPCMP = oRad.SpCashMarginShort

                End If
                If nQty > 0 Then
                    nCall = nCall + nQty
                Else
                    nPut = nPut + nQty
                End If

                ' Only quantity and price change for a repeated expiry. The margin fields come
                ' from that expiry's first row.
                If slHedgedOption.ContainsKey(sExpiry) Then
                    Dim heQty As HedgedExp
                    heQty = slHedgedOption(sExpiry)
                    heQty.OrgQty = heQty.OrgQty + nQty
                    heQty.Qty = heQty.OrgQty

                    If bLastRate4Exp = True Then
                        heQty.OrgPrice = Conv2Sng(oRow.Item("LastRate"))
                    Else
                        heQty.OrgPrice = lRate
                    End If
                    slHedgedOption(sExpiry) = heQty
                Else
                    Dim he As New HedgedExp
                    he.OrgQty = nQty
                    he.Qty = nQty

                    If bLastRate4Exp = True Then
                        he.OrgPrice = Conv2Sng(oRow.Item("LastRate"))
                    Else
                        he.OrgPrice = lRate
                    End If
                    he.PreExpMgn = lPREX
                    he.AddlLongMgn = lADN
                    he.AddlShortMgn = lADX
                    he.SplLongMgn = lPCMM
                    he.SplShortMgn = lPCMP
                    slHedgedOption.Add(sExpiry, he)
                End If
            Next

            If slHedgedOption.Count > 0 Then
                Dim oLongPosToMatch As HedgedExp = Nothing
                ' Matching runs backward: each expiry is offset against earlier ones in key order.
                For n = slHedgedOption.Count - 1 To 0 Step -1
                    oLongPosToMatch = CType(slHedgedOption.GetByIndex(n), HedgedExp)
                    For i = n - 1 To 0 Step -1
                        Dim oPos As HedgedExp = CType(slHedgedOption.GetByIndex(i), HedgedExp)
                        ' An earlier expiry with a nonzero pre-expiry margin is never used as a
                        ' counter-leg. Its Qty and OpenQty are left untouched here and set only in
                        ' its own outer iteration.
                        If oPos.PreExpMgn = 0 Then
                            If (oLongPosToMatch.Qty > 0 And oPos.Qty < 0) OrElse (oLongPosToMatch.Qty < 0 And oPos.Qty > 0) Then
                                nMatchedIndex = i
                                Dim nMatchingQty As Integer
                                nMatchingQty = Math.Min(Math.Abs(oLongPosToMatch.Qty), Math.Abs(oPos.Qty))
                                If oLongPosToMatch.Qty > 0 Then
                                    oLongPosToMatch.Qty = oLongPosToMatch.Qty - nMatchingQty
                                Else
                                    oLongPosToMatch.Qty = oLongPosToMatch.Qty + nMatchingQty
                                End If
                                If oPos.Qty > 0 Then
                                    oPos.Qty = oPos.Qty - nMatchingQty
                                Else
                                    oPos.Qty = oPos.Qty + nMatchingQty
                                End If
                                oLongPosToMatch.HedgedQty = oLongPosToMatch.HedgedQty + nMatchingQty
                                oPos.HedgedQty = oPos.HedgedQty + nMatchingQty
                            End If
                            oPos.OpenQty = oPos.Qty
                            slHedgedOption(slHedgedOption.GetKey(i)) = oPos
                            ' This exit sits inside the PreExpMgn check, so a fully offset leg
                            ' stops only after a counter-leg that is eligible.
                            If oLongPosToMatch.Qty = 0 Then Exit For
                        End If
                    Next
                    oLongPosToMatch.OpenQty = oLongPosToMatch.Qty
                    slHedgedOption(slHedgedOption.GetKey(n)) = oLongPosToMatch
                Next

                oLongPosToMatch = CType(slHedgedOption.GetByIndex(0), HedgedExp)

                Dim bFirstExpIsLong As Boolean = oLongPosToMatch.OrgQty > 0
                For i = 0 To slHedgedOption.Count - 1
                    Dim oPos As HedgedExp = CType(slHedgedOption.GetByIndex(i), HedgedExp)
                    ' lMIN is the base rate from the last row whose key was found, and it applies
                    ' to every expiry. PreExpMgn is added per expiry.
                    lExp = lExp + (Math.Abs(oPos.OpenQty) * oPos.OrgPrice * (lMIN + oPos.PreExpMgn))
                    ' Additional and special margins use OrgQty, so hedging does not reduce them.
                    ' Long totals use the long rates and all others use the short rates.
                    If oPos.OrgQty > 0 Then
                        lExp = lExp + (Math.Abs(oPos.OrgQty) * oPos.OrgPrice * (oPos.AddlLongMgn + oPos.SplLongMgn))
                    Else
                        lExp = lExp + (Math.Abs(oPos.OrgQty) * oPos.OrgPrice * (oPos.AddlShortMgn + oPos.SplShortMgn))
                    End If


                    ' For example, with E1 at +5 and E2 at -8, both without pre-expiry margin, E2
                    ' absorbs 5 and keeps 3 open. With price 100 and lMIN 0.04 that gives
                    ' 3*100*0.04 = 12 open, plus 5*100*0.04/2 = 10 hedged on E2.
                    If (i >= 1 AndAlso bFirstExpIsLong = True AndAlso oPos.OrgQty < 0) OrElse (bFirstExpIsLong = False AndAlso oPos.OrgQty > 0) Then
                        Dim lHedgedExp As Double = Math.Abs(oPos.HedgedQty) * oPos.OrgPrice * lMIN / 2
                        lExp = lExp + lHedgedExp
                    End If


                Next
            End If
            ' The result is not multiplied by 1000, and the handler below rethrows every error
            ' after logging it.
            Return Math.Round(lExp, 4)
        Catch ex As Exception
            ErrorLog(ex)
            Throw
        End Try
    End Function

End Module
