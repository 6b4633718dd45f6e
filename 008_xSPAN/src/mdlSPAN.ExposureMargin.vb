' Computes exposure-style margin amounts for positions held in a DataTable, using the shared
' contract details and risk-array tables. Both functions sort the rows by option type, charge
' short option rows directly, and pool every other row by expiry text in a sorted list of
' HedgedExp entries. Opposite-signed expiries are then netted against each other, open quantities
' are charged at the full rate and, in some cases, hedged quantities at a third of it. The result
' is rounded to four decimals and appended to the shared log builder; CalcAddExpMgn repeats
' CalcExp with each contract's additional rate instead of the exposure rate.
Imports C1.Win.C1FlexGrid
Imports System.Data.SqlClient
Imports System.Math
Imports ClassLibrary.mdlCommon
Imports ClassLibrary.clsData
Imports ClassLibrary.mdlGeneral
Imports GridSettings.GridSettings
Imports System.Drawing.Color

Partial Public Module mdlSPAN

#Region "Collateral"
    ''' <summary>
    ''' Returns the exposure margin for the rows of dt; when bLastRate4Exp is True, each row's
    ''' LastRate column replaces the contract or risk-array price. Rows need Contract, OptType,
    ''' Expiry, StrikePrice, Qty and, in that mode, LastRate.
    ''' </summary>
    Private Function CalcExp(ByVal dt As DataTable, Optional ByVal bLastRate4Exp As Boolean = False) As Double
        Try
            ' Setting the sort also changes the view of the caller's table; ToTable then gives a
            ' new table in OptType order, which decides which row last sets an expiry's price and
            ' the rate.
            dt.DefaultView.Sort = String.Format("{0} {1}", "OptType", "ASC")
            dt = dt.DefaultView.ToTable
            Dim nExpLoss As Double = 0
            Dim nBuy As Integer
            Dim nSell As Integer
            Dim sContract As String
            Dim sExpiry As String
            Dim nQty As Integer
            Dim sOptType As String
            Dim sStrike As String
            Dim objRAD As RAD
            Dim sRATIO As String
            Dim objExp As HedgedExp
            Dim arr As New SortedList

            ' Holds the current row's rate, so after the loop it holds the rate of the last row in
            ' OptType order, and that one rate is applied to every pooled expiry below.
            Dim sExpMgn As Single
            Dim idx As Integer
            For idx = 0 To dt.Rows.Count - 1
                sContract = dt.Rows(idx).Item("Contract").ToString
                sOptType = dt.Rows(idx).Item("OptType").ToString
                sExpiry = dt.Rows(idx).Item("Expiry").ToString
                sStrike = dt.Rows(idx).Item("StrikePrice").ToString
                nQty = dt.Rows(idx)("Qty")

                Dim objContract As ContractDetails
                If g_htContractDetails.ContainsKey(sContract) Then
                    objContract = g_htContractDetails(sContract)
                    sExpMgn = objContract.ExpMgn
                Else
                    ' A contract missing from the details table, or one whose rate is zero, is
                    ' charged at 0.03.
                    sExpMgn = 0.03
                End If
                If sExpMgn = 0 Then sExpMgn = 0.03

                ' Only short options are charged, at -Qty times price times rate; for example Qty
                ' -5 at price 40 and rate 0.03 adds 6. Long options add nothing.
                If sOptType = "C" Or sOptType = "P" Then
                    If nQty < 0 Then
                        Dim objOptContract As ContractDetails = g_htContractDetails(sContract)
                        If bLastRate4Exp = True Then
                            nExpLoss += -1 * nQty * Conv2Sng(dt.Rows(idx).Item("LastRate")) * sExpMgn
                        Else
                            nExpLoss += -1 * nQty * objOptContract.Price * sExpMgn
                        End If
                    End If
                Else
                    If nQty > 0 Then
                        nBuy = nBuy + nQty
                    Else
                        nSell = nSell + nQty
                    End If

                    ' Any type other than B or DG uses the F0 risk-array key, built as contract
                    ' plus expiry plus suffix.
                    If sOptType = "B" Then
                        sRATIO = sContract & sExpiry & "B0"
                    ElseIf sOptType = "DG" Then
                        sRATIO = sContract & sExpiry & "DG0"
                    Else
                        sRATIO = sContract & sExpiry & "F0"
                    End If
                    objRAD = g_htRiskArrays(sRATIO)

                    ' Rows are pooled by Expiry text only, so rows of different contracts with the
                    ' same expiry merge; quantities add up while each later row's price replaces
                    ' the earlier one.
                    If arr.ContainsKey(sExpiry) Then
                        objExp = arr(sExpiry)
                        objExp.OrgQty = objExp.OrgQty + nQty
                        ' Qty restarts from the pooled total each time; it is the working copy the
                        ' netting pass reduces, while OrgQty keeps the original net.
                        objExp.Qty = objExp.OrgQty
                        If bLastRate4Exp = True Then
                            objExp.OrgPrice = Conv2Sng(dt.Rows(idx).Item("LastRate"))
                        Else
                            objExp.OrgPrice = objRAD.Price
                        End If
                        arr(sExpiry) = objExp
                    Else
                        Dim objNewExp As New HedgedExp
                        objNewExp.OrgQty = nQty
                        objNewExp.Qty = nQty
                        If bLastRate4Exp = True Then
                            objNewExp.OrgPrice = Conv2Sng(dt.Rows(idx).Item("LastRate"))
                        Else
                            objNewExp.OrgPrice = objRAD.Price
                        End If
                        arr.Add(sExpiry, objNewExp)
                    End If
                End If
            Next

            ' SortedList orders the expiries by their key text, and that order drives both the
            ' netting pairs and which entry counts as first.
            If arr.Count > 0 Then
                Dim objHE As New HedgedExp
                Dim bFirstBuyExpired As Boolean
                ' Each expiry is netted against every later expiry of opposite sign, taking the
                ' smaller remaining quantity off both and adding it to both HedgedQty. Example:
                ' +10, -4, -8 net to 0, 0, -2 with HedgedQty 10, 4, 6.
                For idx = 0 To arr.Count - 1
                    objHE = arr.GetByIndex(idx)
                    Dim bHeadged As Boolean
                    Dim nDeff As Integer
                    For idx2 = idx + 1 To arr.Count - 1
                        Dim objHE2 As HedgedExp = arr.GetByIndex(idx2)
                        bHeadged = (objHE.Qty > 0 And objHE2.Qty < 0) Or
                                  (objHE.Qty < 0 And objHE2.Qty > 0)

                        If bHeadged Then
                            nDeff = Min(Abs(objHE.Qty), Abs(objHE2.Qty))

                            If objHE.Qty > 0 Then
                                objHE.Qty = objHE.Qty - nDeff
                            Else
                                objHE.Qty = objHE.Qty + nDeff
                            End If
                            If objHE2.Qty > 0 Then
                                objHE2.Qty = objHE2.Qty - nDeff
                            Else
                                objHE2.Qty = objHE2.Qty + nDeff
                            End If
                            objHE.HedgedQty = objHE.HedgedQty + nDeff
                            objHE2.HedgedQty = objHE2.HedgedQty + nDeff
                        End If
                        objHE2.OpenQty = objHE2.Qty
                        arr(arr.GetKey(idx2)) = objHE2
                        ' Once the earlier expiry is fully netted, the remaining later ones wait
                        ' for their own turn.
                        If objHE.Qty = 0 Then Exit For
                    Next
                    ' An entry's Qty changes only as the later side before its own turn or during
                    ' its turn, so the OpenQty set here is final for every entry.
                    objHE.OpenQty = objHE.Qty
                    arr(arr.GetKey(idx)) = objHE
                Next
                objHE = arr.GetByIndex(0)
                ' Decides which side pays the hedged charge: when the first expiry is net long,
                ' later net short expiries pay it; otherwise, including a net zero first expiry,
                ' every net long expiry does.
                bFirstBuyExpired = (objHE.OrgQty > 0)
                For idx = 0 To arr.Count - 1
                    objHE = arr.GetByIndex(idx)
                    ' Open quantity pays the full rate at the expiry's own price.
                    nExpLoss += Abs(objHE.OpenQty) * objHE.OrgPrice * sExpMgn

                    If (idx >= 1 AndAlso bFirstBuyExpired AndAlso objHE.OrgQty < 0) _
                        OrElse (Not bFirstBuyExpired AndAlso objHE.OrgQty > 0) Then
                        ' Continuing the example with rate 0.03 and price 100 for the -8 expiry:
                        ' open 2 adds 6 and hedged 6 adds 6*100*0.03/3 = 6.
                        nExpLoss += Abs(objHE.HedgedQty) * objHE.OrgPrice * sExpMgn / 3
                    End If
                Next
            End If
            ' The log line holds the rounded loss and the rate of the last row processed,
            ' separated by a comma.
            m_sbLog.Append(CStr(Math.Round(nExpLoss, 4)) + "," + CStr(sExpMgn) + vbNewLine)
            Return Math.Round(nExpLoss, 4)
        Catch ex As Exception
            ' On any exception the error is logged and passed on to the caller.
            ErrorLog(ex)
            Throw
        End Try

    End Function

    ''' <summary>
    ''' Same pooling, netting and charging as CalcExp, but every charge uses the contract's
    ''' AddExpMgn rate, with no default value.
    ''' </summary>
    Private Function CalcAddExpMgn(ByVal dt As DataTable, Optional ByVal bLastRate4Exp As Boolean = False) As Double
        Try
            dt.DefaultView.Sort = String.Format("{0} {1}", "OptType", "ASC")
            dt = dt.DefaultView.ToTable
            Dim nExpLoss As Double = 0
            Dim nBuy As Integer
            Dim nSell As Integer
            Dim sContract As String
            Dim sExpiry As String
            Dim nQty As Integer
            Dim sOptType As String
            Dim sStrike As String
            Dim objRAD As RAD
            Dim sRATIO As String
            Dim objExp As HedgedExp
            Dim arr As New SortedList

            ' Starts at zero and changes only for contracts found in the details table, so a
            ' missing contract reuses the previous row's rate, or zero if none came before; the
            ' final value is used for all pooled expiries.
            Dim nAddExpMgn As Single = 0

            Dim idx As Integer
            For idx = 0 To dt.Rows.Count - 1
                sContract = dt.Rows(idx).Item("Contract").ToString
                sOptType = dt.Rows(idx).Item("OptType").ToString
                sExpiry = dt.Rows(idx).Item("Expiry").ToString
                sStrike = dt.Rows(idx).Item("StrikePrice").ToString
                nQty = dt.Rows(idx)("Qty")

                Dim objContract As ContractDetails
                If g_htContractDetails.ContainsKey(sContract) Then
                    objContract = g_htContractDetails(sContract)
                    nAddExpMgn = objContract.AddExpMgn
                End If

                If sOptType = "C" Or sOptType = "P" Then
                    If nQty < 0 Then
                        Dim objOptContract As ContractDetails = g_htContractDetails(sContract)
                        If bLastRate4Exp = True Then
                            nExpLoss += -1 * nQty * Conv2Sng(dt.Rows(idx).Item("LastRate")) * nAddExpMgn
                        Else
                            nExpLoss += -1 * nQty * objOptContract.Price * nAddExpMgn
                        End If
                    End If
                Else
                    If nQty > 0 Then
                        nBuy = nBuy + nQty
                    Else
                        nSell = nSell + nQty
                    End If

                    If sOptType = "B" Then
                        sRATIO = sContract & sExpiry & "B0"
                    ElseIf sOptType = "DG" Then
                        sRATIO = sContract & sExpiry & "DG0"
                    Else
                        sRATIO = sContract & sExpiry & "F0"
                    End If
                    objRAD = g_htRiskArrays(sRATIO)

                    If arr.ContainsKey(sExpiry) Then
                        objExp = arr(sExpiry)
                        objExp.OrgQty = objExp.OrgQty + nQty
                        objExp.Qty = objExp.OrgQty
                        If bLastRate4Exp = True Then
                            objExp.OrgPrice = Conv2Sng(dt.Rows(idx).Item("LastRate"))
                        Else
                            objExp.OrgPrice = objRAD.Price
                        End If
                        arr(sExpiry) = objExp
                    Else
                        Dim objNewExp As New HedgedExp
                        objNewExp.OrgQty = nQty
                        objNewExp.Qty = nQty
                        If bLastRate4Exp = True Then
                            objNewExp.OrgPrice = Conv2Sng(dt.Rows(idx).Item("LastRate"))
                        Else
                            objNewExp.OrgPrice = objRAD.Price
                        End If
                        arr.Add(sExpiry, objNewExp)
                    End If
                End If
            Next

            ' Netting is identical to CalcExp, so the +10, -4, -8 example yields the same open and
            ' hedged quantities, scaled by the additional rate.
            If arr.Count > 0 Then
                Dim objHE As New HedgedExp
                Dim bFirstBuyExpired As Boolean
                For idx = 0 To arr.Count - 1
                    objHE = arr.GetByIndex(idx)
                    Dim bHeadged As Boolean
                    Dim nDeff As Integer
                    For idx2 = idx + 1 To arr.Count - 1
                        Dim objHE2 As HedgedExp = arr.GetByIndex(idx2)
                        bHeadged = (objHE.Qty > 0 And objHE2.Qty < 0) Or
                                  (objHE.Qty < 0 And objHE2.Qty > 0)

                        If bHeadged Then
                            nDeff = Min(Abs(objHE.Qty), Abs(objHE2.Qty))

                            If objHE.Qty > 0 Then
                                objHE.Qty = objHE.Qty - nDeff
                            Else
                                objHE.Qty = objHE.Qty + nDeff
                            End If
                            If objHE2.Qty > 0 Then
                                objHE2.Qty = objHE2.Qty - nDeff
                            Else
                                objHE2.Qty = objHE2.Qty + nDeff
                            End If
                            objHE.HedgedQty = objHE.HedgedQty + nDeff
                            objHE2.HedgedQty = objHE2.HedgedQty + nDeff
                        End If
                        objHE2.OpenQty = objHE2.Qty
                        arr(arr.GetKey(idx2)) = objHE2
                        If objHE.Qty = 0 Then Exit For
                    Next
                    objHE.OpenQty = objHE.Qty
                    arr(arr.GetKey(idx)) = objHE
                Next
                objHE = arr.GetByIndex(0)
                bFirstBuyExpired = (objHE.OrgQty > 0)
                For idx = 0 To arr.Count - 1
                    objHE = arr.GetByIndex(idx)
                    nExpLoss += Abs(objHE.OpenQty) * objHE.OrgPrice * nAddExpMgn

                    If (idx >= 1 AndAlso bFirstBuyExpired AndAlso objHE.OrgQty < 0) _
                        OrElse (Not bFirstBuyExpired AndAlso objHE.OrgQty > 0) Then
                        nExpLoss += Abs(objHE.HedgedQty) * objHE.OrgPrice * nAddExpMgn / 3
                    End If
                Next
            End If
            ' Logs the rounded result with the last additional rate used.
            m_sbLog.Append(CStr(Math.Round(nExpLoss, 4)) + "," + CStr(nAddExpMgn) + vbNewLine)
            Return Math.Round(nExpLoss, 4)
        Catch ex As Exception
            ErrorLog(ex)
            Throw
        End Try

    End Function
#End Region
End Module
