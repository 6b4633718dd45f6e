' Computes an inter-month spread margin for position rows of a commodity contract, in two variants
' that share most of their steps. Each groups the non-option rows by expiry month into a
' SortedList keyed by yyyyMM. A month is priced from its futures risk-array entry or, when asked,
' from the row's last rate. Each month is then paired with every later month of opposite sign: the
' smaller remaining size is offset and recorded as hedged quantity on one or both legs. The charge
' sums hedged quantity times price times the contract's IMSpread percentage, scaled by a PDE
' factor from the underlying details table. The variants differ in which leg of an offset is
' marked and priced, and in the keys used for the rate and PDE lookups.
Imports System.Reflection
Imports ClassLibrary
Imports C1.Win.C1FlexGrid
Partial Public Module mdlSPAN

#Region "Local Declarations"

    ''' <summary>
    ''' Returns the spread charge under the older pairing rule, where both legs of an offset gain
    ''' HedgedQty and the lower-priced leg's price is zeroed. The result is assigned only at the end
    ''' of the Try block, so an empty table or any thrown error is logged and leaves the return
    ''' value at 0.
    ''' </summary>
    Private Function CalcIMSpreadNCDEXOLD(ByVal dt As DataTable, Optional bLastRate4Exp As Boolean = False) As Double
        Dim dNetVar As Double = 0
        Dim nTotalSell As Integer = 0
        Dim nTotalBuy As Integer = 0
        Dim nExpiryCount As Integer
        Dim sSymbol As String
        Dim sExpiry As String
        Dim slRateDates As SortedList
        Dim strOptType As String
        Dim strStrikePrice As String
        Dim lotSize As Integer
        Dim nStrikePrice As Single
        Dim sngIMSpread As Single = 0
        Dim strSymbol As String
        Dim PrimaryLotsExpiry As String
        Dim ContractDetails As mdlCommon.ContractDetails
        Dim objcontractDetails As mdlCommon.ContractDetails
        Dim radPrimaryLots As mdlCommon.RAD
        Dim objHedgedExp1 As mdlCommon.HedgedExp
        Dim objHedgedExp2 As mdlCommon.HedgedExp
        Dim HedgedExp As mdlCommon.HedgedExp
        Dim PrimarylotsFound As Boolean
        Dim PDE As Single
        Dim hedgedQty As Boolean
        Dim j As Integer
        Dim objHedgedExp2_1 As mdlCommon.HedgedExp
        Dim hedgeQty As Integer
        Dim objHedgeExp As mdlCommon.HedgedExp
        Dim underlyingDetails As mdlSPAN.UnderlyingDetails
        Try
            ' Assigning the sort changes the default view of the table the caller passed in.
            ' ToTable then returns a re-ordered copy, and only that copy is read from here on.
            dt.DefaultView.Sort = String.Format("{0} {1}", "OptType", "ASC")
            dt = dt.DefaultView.ToTable()
            slRateDates = New SortedList
            ' Reading row 0 throws on an empty table. sSymbol is reassigned for every row, so
            ' after the loop it holds the last row's contract, which is the one used for the PDE
            ' lookup.
            sSymbol = dt.Rows(0).Item("Contract").ToString().Trim
            nExpiryCount = 2
            For index As Integer = 0 To dt.Rows.Count - 1
                sSymbol = dt.Rows(index).Item("Contract").ToString().Trim
                strOptType = dt.Rows(index).Item("OptType").ToString()
                ' Expiry becomes a yyyyMM key: a date value is formatted, and anything else must
                ' be a string whose first six characters are already in that form. A shorter
                ' string throws, and the charge becomes 0.
                If IsDate(dt.Rows(index).Item("Expiry")) Then
                    sExpiry = CDate(dt.Rows(index).Item("Expiry")).ToString("yyyyMM")
                Else
                    sExpiry = CType(dt.Rows(index).Item("Expiry"), String).Substring(0, 6)
                End If
                nStrikePrice = ClassLibrary.mdlCommon.Conv2Sng(dt.Rows(index).Item("StrikePrice"))
                If strOptType = "F" Then
                    strStrikePrice = "0"
                Else
                    strStrikePrice = nStrikePrice.ToString("#.00")
                End If

                If strStrikePrice = "" Then strStrikePrice = "0"
                lotSize = CType(dt.Rows(index).Item("Qty"), Integer)
                strSymbol = sSymbol
                Dim keys(mdlCommon.g_htContractDetails.Count - 1) As String
                mdlCommon.g_htContractDetails.Keys.CopyTo(keys, 0)
                ' The rate is taken from every row whose contract is found, options included, so
                ' the sum uses the last matching row's rate. A row with no entry keeps the
                ' previous rate, and if no row matches, the rate and the charge stay 0. Here the
                ' fallback key equals strSymbol, so it reads the same entry again.
                If mdlCommon.g_htContractDetails.ContainsKey(strSymbol) Then
                    ContractDetails = CType(mdlCommon.g_htContractDetails.Item(strSymbol), mdlCommon.ContractDetails)
                    If ContractDetails.IMSpread = 0 Then
                        If mdlCommon.g_htContractDetails.ContainsKey(sSymbol) Then
                            ContractDetails = CType(mdlCommon.g_htContractDetails.Item(sSymbol), mdlCommon.ContractDetails)
                        End If
                    End If
                    sngIMSpread = ContractDetails.IMSpread
                End If
                ' Option rows only feed the rate lookup above; futures and any other type are
                ' grouped by month below.
                If strOptType = "C" OrElse strOptType = "P" Then
                Else
                    If lotSize > 0 Then
                        nTotalBuy = nTotalBuy + lotSize
                    Else
                        nTotalSell = nTotalSell + lotSize
                    End If
                    If IsDate(dt.Rows(index).Item("Expiry")) Then
                        sExpiry = CDate(dt.Rows(index).Item("Expiry")).ToString("yyyyMM")
                    Else
                        sExpiry = CType(dt.Rows(index).Item("Expiry"), String).Substring(0, 6)
                    End If
                    PrimaryLotsExpiry = sSymbol & sExpiry & "F0"
                    ' The risk-array entry for the month's future is looked up even when
                    ' bLastRate4Exp selects the row's LastRate instead.
                    radPrimaryLots = CType(mdlCommon.g_htRiskArrays.Item(PrimaryLotsExpiry), mdlCommon.RAD)
                    ' Rows of a month already seen add to its quantity, and Qty is reset to the
                    ' new total. The price is replaced by this row's, so the month's last row sets
                    ' it, and this path has no zero-price fallback.
                    If slRateDates.ContainsKey(sExpiry) Then
                        objHedgedExp1 = CType(slRateDates.Item(sExpiry), mdlCommon.HedgedExp)
                        objHedgedExp1.OrgQty = (objHedgedExp1.OrgQty + lotSize)
                        objHedgedExp1.Qty = objHedgedExp1.OrgQty
                        If bLastRate4Exp Then
                            objHedgedExp1.OrgPrice = CSng(dt.Rows(index).Item("LastRate"))
                        Else
                            objHedgedExp1.OrgPrice = radPrimaryLots.Price
                        End If
                        slRateDates(sExpiry) = objHedgedExp1
                    Else
                        objHedgedExp2 = New mdlCommon.HedgedExp
                        objHedgedExp2.OrgQty = lotSize
                        objHedgedExp2.Qty = lotSize
                        If bLastRate4Exp Then
                            objHedgedExp2.OrgPrice = CSng(dt.Rows(index).Item("LastRate"))
                        Else
                            objHedgedExp2.OrgPrice = radPrimaryLots.Price
                        End If
                        ' Only a month's first row falls back to the contract's listed price when
                        ' its price is 0. If the contract has no entry, the price stays 0 and that
                        ' month adds nothing to the charge.
                        If objHedgedExp2.OrgPrice = 0 Then
                            If mdlCommon.g_htContractDetails.Contains(sSymbol) Then
                                objcontractDetails = CType(mdlCommon.g_htContractDetails.Item(sSymbol), mdlCommon.ContractDetails)
                                objHedgedExp2.OrgPrice = objcontractDetails.Price
                            End If
                        End If
                        slRateDates.Add(sExpiry, objHedgedExp2)
                    End If
                End If
            Next index

            ' SortedList keeps months in key order, and yyyyMM text sorts in calendar order, so
            ' each month is paired only with later ones. For example, quantities Jan +10, Feb -4,
            ' Mar -8: Jan against Feb offsets 4 (Jan 6, Feb 0, both HedgedQty 4). Jan against Mar
            ' offsets 6 (Jan 0, Mar -2, Mar HedgedQty 6, Jan 10). The price rule below may then
            ' adjust these, and Feb at 0 pairs with nothing.
            If slRateDates.Count > 0 Then
                HedgedExp = New mdlCommon.HedgedExp
                For index As Integer = 0 To slRateDates.Count - 1
                    HedgedExp = CType(slRateDates.GetByIndex(index), mdlCommon.HedgedExp)
                    For j = index + 1 To slRateDates.Count - 1
                        objHedgedExp2_1 = CType(slRateDates.GetByIndex(j), mdlCommon.HedgedExp)
                        ' Only opposite signs pair; a month whose remaining Qty is 0 never pairs.
                        hedgedQty = (((HedgedExp.Qty > 0) And (objHedgedExp2_1.Qty < 0)) OrElse ((HedgedExp.Qty < 0) And (objHedgedExp2_1.Qty > 0)))
                        If hedgedQty Then
                            ' The offset is the smaller remaining size, so one leg reaches 0 and
                            ' the other keeps its sign.
                            hedgeQty = CInt(System.Math.Min(System.Math.Abs(HedgedExp.Qty), System.Math.Abs(objHedgedExp2_1.Qty)))
                            If HedgedExp.Qty > 0 Then
                                HedgedExp.Qty = HedgedExp.Qty - hedgeQty
                            Else
                                HedgedExp.Qty = HedgedExp.Qty + hedgeQty
                            End If
                            HedgedExp.HedgedQty = HedgedExp.HedgedQty + hedgeQty
                            If objHedgedExp2_1.Qty > 0 Then
                                objHedgedExp2_1.Qty = objHedgedExp2_1.Qty - hedgeQty
                            Else
                                objHedgedExp2_1.Qty = objHedgedExp2_1.Qty + hedgeQty
                            End If
                            objHedgedExp2_1.HedgedQty = objHedgedExp2_1.HedgedQty + hedgeQty
                            ' The lower-priced leg's price is zeroed so each offset is charged
                            ' once, at the higher price. Equal prices zero the earlier month. For
                            ' example, with Jan +10 at 100 and Feb -4 at 105, both legs get
                            ' HedgedQty 4 and Jan's price becomes 0, so only 4 x 105 x rate / 100
                            ' is charged. A zeroed price stays zero for the rest of that leg's
                            ' pairings and for the charge. A lower-priced leg that already carries
                            ' offsets keeps its price and leaves this offset out of its HedgedQty.
                            If (HedgedExp.OrgPrice > objHedgedExp2_1.OrgPrice) Then
                                If objHedgedExp2_1.HedgedQty > hedgeQty Then
                                    objHedgedExp2_1.HedgedQty = objHedgedExp2_1.HedgedQty - hedgeQty
                                Else
                                    objHedgedExp2_1.OrgPrice = 0
                                End If
                            Else
                                If HedgedExp.HedgedQty > hedgeQty Then
                                    HedgedExp.HedgedQty = HedgedExp.HedgedQty - hedgeQty
                                Else
                                    HedgedExp.OrgPrice = 0
                                End If
                            End If
                        End If
                        ' OpenQty records what is left unhedged, and the later leg is stored back
                        ' under its key whether or not it paired.
                        objHedgedExp2_1.OpenQty = objHedgedExp2_1.Qty
                        slRateDates(slRateDates.GetKey(j)) = objHedgedExp2_1
                        ' The check follows the first later month, so a month that starts at 0
                        ' still visits one later month before stopping.
                        If HedgedExp.Qty = 0 Then
                            Exit For
                        End If
                    Next j
                    HedgedExp.OpenQty = HedgedExp.Qty
                    slRateDates(slRateDates.GetKey(index)) = HedgedExp
                Next index
                HedgedExp = CType(slRateDates.GetByIndex(0), mdlCommon.HedgedExp)
                PrimarylotsFound = (HedgedExp.OrgQty > 0)
                For index As Integer = 0 To slRateDates.Count - 1
                    objHedgeExp = CType(slRateDates.GetByIndex(index), mdlCommon.HedgedExp)
                    ' Each month adds HedgedQty x price x IMSpread / 100; for example, 4 at 105
                    ' with a rate of 3 adds 12.6. A zeroed price drops that leg's offsets from the
                    ' sum.
                    dNetVar += (System.Math.Abs(objHedgeExp.HedgedQty) * objHedgeExp.OrgPrice * sngIMSpread / 100)
                Next index


                PDE = 1
                ' Only the literal suffix is upper-cased, so the key is the last row's contract as
                ' written plus _NM. Without an entry PDE stays 1; with a PDE of 10, a sum of 12.6
                ' becomes 126.
                If mdlCommon.g_htUnderlyingDetails.Contains(sSymbol & "_NM".ToUpper) Then
                    underlyingDetails = New mdlSPAN.UnderlyingDetails
                    underlyingDetails = CType(mdlCommon.g_htUnderlyingDetails.Item(sSymbol & "_NM".ToUpper), mdlSPAN.UnderlyingDetails)
                    PDE = underlyingDetails.PDE
                End If
                dNetVar *= PDE
            End If
            ' Rounds to four decimal places; a table with no futures rows skips the block above
            ' and returns 0.
            CalcIMSpreadNCDEXOLD = Math.Round(dNetVar, 4)
        Catch ex As Exception
            ' After logging, the function returns 0 because its result has not been assigned.
            ClassLibrary.mdlCommon.ErrorLog(ex)
        End Try
    End Function

    ''' <summary>
    ''' Groups rows by month as CalcIMSpreadNCDEXOLD does, but each pairing marks only the
    ''' higher-priced leg hedged and no price is zeroed.
    ''' </summary>
    Private Function CalcIMSpreadNCDEX20160304(ByVal dt As DataTable, Optional bLastRate4Exp As Boolean = False) As Double
        ' Input, grouping, charge and error handling follow CalcIMSpreadNCDEXOLD, so an empty
        ' table or any exception again yields 0. Only the rate lookup key, the pairing step and
        ' the PDE key differ.
        Dim dNetVar As Double = 0
        Dim nTotalSell As Integer = 0
        Dim nTotalBuy As Integer = 0
        Dim nExpiryCount As Integer
        Dim sSymbol As String
        Dim sExpiry As String
        Dim slRateDates As SortedList
        Dim strOptType As String
        Dim strStrikePrice As String
        Dim lotSize As Integer
        Dim nStrikePrice As Single
        Dim sngIMSpread As Single = 0
        Dim strSymbol As String
        Dim PrimaryLotsExpiry As String
        Dim ContractDetails As mdlCommon.ContractDetails
        Dim objcontractDetails As mdlCommon.ContractDetails
        Dim radPrimaryLots As mdlCommon.RAD
        Dim objHedgedExp1 As mdlCommon.HedgedExp
        Dim objHedgedExp2 As mdlCommon.HedgedExp
        Dim HedgedExp As mdlCommon.HedgedExp
        Dim PrimarylotsFound As Boolean
        Dim PDE As Single
        Dim hedgedQty As Boolean
        Dim j As Integer
        Dim objHedgedExp2_1 As mdlCommon.HedgedExp
        Dim hedgeQty As Integer
        Dim objHedgeExp As mdlCommon.HedgedExp
        Dim underlyingDetails As mdlSPAN.UnderlyingDetails
        Dim bExpiryDone As Boolean
        Try
            dt.DefaultView.Sort = String.Format("{0} {1}", "OptType", "ASC")
            dt = dt.DefaultView.ToTable()
            slRateDates = New SortedList
            sSymbol = dt.Rows(0).Item("Contract").ToString().Trim
            nExpiryCount = 2
            For index As Integer = 0 To dt.Rows.Count - 1
                sSymbol = dt.Rows(index).Item("Contract").ToString().Trim
                strOptType = dt.Rows(index).Item("OptType").ToString()
                If IsDate(dt.Rows(index).Item("Expiry")) Then
                    sExpiry = CDate(dt.Rows(index).Item("Expiry")).ToString("yyyyMM")
                Else
                    sExpiry = CType(dt.Rows(index).Item("Expiry"), String).Substring(0, 6)
                End If
                nStrikePrice = ClassLibrary.mdlCommon.Conv2Sng(dt.Rows(index).Item("StrikePrice"))
                If strOptType = "F" Then
                    strStrikePrice = "0"
                Else
                    strStrikePrice = nStrikePrice.ToString("#.00")
                End If

                If strStrikePrice = "" Then strStrikePrice = "0"
                lotSize = CType(dt.Rows(index).Item("Qty"), Integer)
                ' The rate is looked up per month as contract_yyyyMM, falling back to the plain
                ' contract only when that entry exists with IMSpread 0. A missing month entry
                ' leaves the previous row's rate in place.
                strSymbol = sSymbol & "_" & sExpiry
                Dim keys(mdlCommon.g_htContractDetails.Count - 1) As String
                mdlCommon.g_htContractDetails.Keys.CopyTo(keys, 0)
                If mdlCommon.g_htContractDetails.ContainsKey(strSymbol) Then
                    ContractDetails = CType(mdlCommon.g_htContractDetails.Item(strSymbol), mdlCommon.ContractDetails)
                    If ContractDetails.IMSpread = 0 Then
                        If mdlCommon.g_htContractDetails.ContainsKey(sSymbol) Then
                            ContractDetails = CType(mdlCommon.g_htContractDetails.Item(sSymbol), mdlCommon.ContractDetails)
                        End If
                    End If
                    sngIMSpread = ContractDetails.IMSpread
                End If
                If strOptType = "C" OrElse strOptType = "P" Then
                Else
                    If lotSize > 0 Then
                        nTotalBuy = nTotalBuy + lotSize
                    Else
                        nTotalSell = nTotalSell + lotSize
                    End If
                    If IsDate(dt.Rows(index).Item("Expiry")) Then
                        sExpiry = CDate(dt.Rows(index).Item("Expiry")).ToString("yyyyMM")
                    Else
                        sExpiry = CType(dt.Rows(index).Item("Expiry"), String).Substring(0, 6)
                    End If
                    PrimaryLotsExpiry = sSymbol & sExpiry & "F0"
                    ' As in the older rule, this lookup runs even when the row's LastRate will set
                    ' the price.
                    radPrimaryLots = CType(mdlCommon.g_htRiskArrays.Item(PrimaryLotsExpiry), mdlCommon.RAD)
                    If slRateDates.ContainsKey(sExpiry) Then
                        objHedgedExp1 = CType(slRateDates.Item(sExpiry), mdlCommon.HedgedExp)
                        objHedgedExp1.OrgQty = (objHedgedExp1.OrgQty + lotSize)
                        objHedgedExp1.Qty = objHedgedExp1.OrgQty
                        If bLastRate4Exp Then
                            objHedgedExp1.OrgPrice = CSng(dt.Rows(index).Item("LastRate"))
                        Else
                            objHedgedExp1.OrgPrice = radPrimaryLots.Price
                        End If
                        slRateDates(sExpiry) = objHedgedExp1
                    Else
                        objHedgedExp2 = New mdlCommon.HedgedExp
                        objHedgedExp2.OrgQty = lotSize
                        objHedgedExp2.Qty = lotSize
                        If bLastRate4Exp Then
                            objHedgedExp2.OrgPrice = CSng(dt.Rows(index).Item("LastRate"))
                        Else
                            objHedgedExp2.OrgPrice = radPrimaryLots.Price
                        End If
                        If objHedgedExp2.OrgPrice = 0 Then
                            If mdlCommon.g_htContractDetails.Contains(sSymbol) Then
                                objcontractDetails = CType(mdlCommon.g_htContractDetails.Item(sSymbol), mdlCommon.ContractDetails)
                                objHedgedExp2.OrgPrice = objcontractDetails.Price
                            End If
                        End If
                        slRateDates.Add(sExpiry, objHedgedExp2)
                    End If
                End If
            Next index

            If slRateDates.Count > 0 Then
                HedgedExp = New mdlCommon.HedgedExp
                For index As Integer = 0 To slRateDates.Count - 1
                    HedgedExp = CType(slRateDates.GetByIndex(index), mdlCommon.HedgedExp)
                    For j = index + 1 To slRateDates.Count - 1
                        objHedgedExp2_1 = CType(slRateDates.GetByIndex(j), mdlCommon.HedgedExp)
                        hedgedQty = (((HedgedExp.Qty > 0) And (objHedgedExp2_1.Qty < 0)) OrElse ((HedgedExp.Qty < 0) And (objHedgedExp2_1.Qty > 0)))
                        ' bExpiryDone is set only after a pairing, so unlike the older rule a
                        ' month that starts at 0 scans every later month.
                        bExpiryDone = False
                        If hedgedQty Then
                            hedgeQty = CInt(System.Math.Min(System.Math.Abs(HedgedExp.Qty), System.Math.Abs(objHedgedExp2_1.Qty)))
                            ' Only the leg with the higher price is marked hedged. The earlier leg
                            ' is always reduced by the offset; a lower-priced later leg keeps its
                            ' full quantity for pairing with later months. Equal prices mark the
                            ' later month. For example, with Jan +10 at 100 and Feb -4 at 105, Feb
                            ' drops to 0 with HedgedQty 4, Jan drops to +6, and the charge is
                            ' 4 x 105 x rate / 100.
                            If (HedgedExp.OrgPrice > objHedgedExp2_1.OrgPrice) Then
                                ' When the earlier leg is priced higher, only it is reduced and
                                ' marked. For example, Jan +10 at 110 and Feb -4 at 105 leave Jan
                                ' +6 with HedgedQty 4 and Feb still -4, so Feb can offset again;
                                ' the charge is 4 x 110 x rate / 100.
                                If HedgedExp.Qty > 0 Then
                                    HedgedExp.Qty = HedgedExp.Qty - hedgeQty
                                Else
                                    HedgedExp.Qty = HedgedExp.Qty + hedgeQty
                                End If
                                HedgedExp.HedgedQty = HedgedExp.HedgedQty + hedgeQty
                                bExpiryDone = (HedgedExp.Qty = 0)
                            Else
                                If objHedgedExp2_1.Qty > 0 Then
                                    objHedgedExp2_1.Qty = objHedgedExp2_1.Qty - hedgeQty
                                Else
                                    objHedgedExp2_1.Qty = objHedgedExp2_1.Qty + hedgeQty
                                End If
                                objHedgedExp2_1.HedgedQty = objHedgedExp2_1.HedgedQty + hedgeQty
                                ' The earlier leg's quantity drops by the offset, and the scan
                                ' stops once it is used up.
                                If HedgedExp.Qty > 0 Then
                                    HedgedExp.Qty = HedgedExp.Qty - hedgeQty
                                Else
                                    HedgedExp.Qty = HedgedExp.Qty + hedgeQty
                                End If
                                bExpiryDone = (HedgedExp.Qty = 0)
                            End If
                        End If
                        ' OpenQty mirrors the remaining Qty, which the branch for a higher-priced
                        ' earlier leg leaves unchanged for the later leg.
                        objHedgedExp2_1.OpenQty = objHedgedExp2_1.Qty
                        slRateDates(slRateDates.GetKey(j)) = objHedgedExp2_1
                        If bExpiryDone Then
                            Exit For
                        End If
                    Next j
                    HedgedExp.OpenQty = HedgedExp.Qty
                    slRateDates(slRateDates.GetKey(index)) = HedgedExp
                Next index
                HedgedExp = CType(slRateDates.GetByIndex(0), mdlCommon.HedgedExp)
                PrimarylotsFound = (HedgedExp.OrgQty > 0)
                For index As Integer = 0 To slRateDates.Count - 1
                    objHedgeExp = CType(slRateDates.GetByIndex(index), mdlCommon.HedgedExp)
                    ' Prices are never zeroed here, so the sum counts each offset once, through
                    ' the HedgedQty of the single leg that was marked.
                    dNetVar += (System.Math.Abs(objHedgeExp.HedgedQty) * objHedgeExp.OrgPrice * sngIMSpread / 100)
                Next index


                PDE = 1
                ' The PDE key here is the upper-cased contract with no suffix, again the last
                ' row's contract; PDE defaults to 1.
                If mdlCommon.g_htUnderlyingDetails.Contains(sSymbol.ToUpper) Then
                    underlyingDetails = New mdlSPAN.UnderlyingDetails
                    underlyingDetails = CType(mdlCommon.g_htUnderlyingDetails.Item(sSymbol.ToUpper), mdlSPAN.UnderlyingDetails)
                    PDE = underlyingDetails.PDE
                End If
                dNetVar *= PDE
            End If
            ' Rounds to four decimals; the result is 0 when no futures rows were grouped.
            CalcIMSpreadNCDEX20160304 = Math.Round(dNetVar, 4)
        Catch ex As Exception
            ' Logs the error and returns 0, the unassigned result.
            ClassLibrary.mdlCommon.ErrorLog(ex)
        End Try
    End Function

#End Region
End Module
