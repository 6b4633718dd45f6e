' Computes a SPAN-style margin for the positions in a DataTable. Each row with a nonzero quantity
' becomes a lookup key, whose layout depends on sType, and the key fetches a RAD record from the
' shared g_htRiskArrays. The loop adds each RAD's risk array, delta, option premium and ANOV into
' running totals and counts long and short option lots. After the loop, the segment decides which
' spread routine runs. The pure-long-option cap and the short option minimum from
' g_htContractDetails are then applied in that order, and NCDEX totals are scaled by the market
' lot.
Option Strict Off
Option Explicit On

Imports xHawkEyeStructures.Custom

Imports ClassLibrary.mdlCommon
Imports ClassLibrary.clsCommon

Imports xSPAN.mdlMain
Imports xSPAN.mdlEnums
Imports xSPAN.mdlStructure

Imports C1.Win.C1FlexGrid
Imports System.IO.MemoryMappedFiles

Partial Public Module mdlSPAN
    ''' <summary>
    ''' Sums a scenario-weighted risk array over all rows, then applies the spread charge, the net
    ''' option value and the short option minimum. Logs a diagnostic dump and rethrows when any step throws.
    ''' </summary>
    Public Function CalcSPANNEW(ByVal dt As DataTable, ByVal seg As ExchSegment, ByVal Optional bHedge As Boolean = False, ByVal Optional sType As String = "") As Double
        ' These are declared outside the Try so the Catch block can report iLine as a progress
        ' marker and iRow as the row being read when the failure happened.
        Dim stRAD As RAD
        Dim iLine As Integer = 0
        Dim iRow As Integer
        Dim sb As Text.StringBuilder
        Dim iColInd As Integer
        Dim iRowInd As Integer
        Try
            iLine = 1
            Dim htDelta As New SortedDictionary(Of String, Double)
            Dim dAvlNetOpt As Double
            Dim sUnd As String = ""
            Dim sOptType As String
            Dim sExpiry As String
            Dim sStrikePrice As String
            Dim sKey As String
            Dim dDelta As Single
            Dim iQty As Integer
            Dim dSPAN, dSPANMgn As Double
            Dim dSOM As Double
            Dim iLngOptQty As Integer
            Dim iShOptQty As Integer
            Dim sCurUnd As String
            Dim iMktLot As Integer
            Dim dInterMonSpread As Double
            ' The array has 16 slots, indices 0 to 15, so every RAD.RA read below must have at
            ' most 16 entries.
            Dim dRiskArray() As Double = New Double(15) {}
            Dim sngOptPrem As Single = 0
            Dim bPure As Boolean = True
            Dim sngTotalPrem As Single = 0
            Dim iTotalQty As Integer
            Dim iRA As Integer
            Dim bOpt As Boolean
            Dim dtExp As Date
            Dim sngRA() As Single

            Dim stTempRad As RAD
            Dim sKey1 As String

            For iRow = 0 To dt.Rows.Count - 1
                ' CInt throws on DBNull or non-numeric quantities, which sends control to the
                ' Catch dump.
                iQty = CInt(dt.Rows(iRow)("Qty"))
                iLine = 2
                ' For NCDEX, shorts are made positive and add to the risk array like longs;
                ' iTotalQty sums these absolute lots for the per-lot margin passed to the NCDEX
                ' spread.
                If seg = ExchSegment.NCDEX Then
                    iQty = Math.Abs(iQty)
                    iTotalQty += iQty
                End If
                If Not iQty = 0 Then
                    sUnd = dt.Rows(iRow)("Contract").ToString.Trim
                    iLine = 3
                    sOptType = dt.Rows(iRow)("OptType").ToString
                    iLine = 4
                    sExpiry = dt.Rows(iRow)("Expiry").ToString
                    iLine = 5
                    ' Parseable expiries are normalized to yyyyMMdd, for example 28-Mar-2024
                    ' becomes "20240328"; other values keep their raw text.
                    If IsDate(dt.Rows(iRow)("Expiry")) Then
                        dtExp = CDate(dt.Rows(iRow)("Expiry"))
                        sExpiry = dtExp.ToString("yyyyMMdd")
                    End If
                    ' Futures always use strike "0". For options, "#" gives a rounded strike with
                    ' no decimals, so 17500.0 gives "17500", while a zero strike formats as "" and
                    ' is replaced by "0".
                    If sOptType = "F" Then
                        sStrikePrice = "0"
                    Else
                        sStrikePrice = Conv2Str(IIf(Conv2Sng(dt.Rows(iRow)("StrikePrice")).ToString("#") = "", "0", Conv2Sng(dt.Rows(iRow)("StrikePrice")).ToString("#")))
                    End If
                    If sStrikePrice = "" Then
                        sStrikePrice = "0"
                        iLine = 6
                    End If
                    If sUnd <> "" AndAlso sOptType <> "" AndAlso sExpiry <> "" AndAlso iQty <> 0 Then
                        ' The default key is underlying, expiry, option type and strike, so "ABC",
                        ' "20240328", "C", "100" gives "ABC20240328C100".
                        sKey = sUnd & sExpiry & sOptType & sStrikePrice
                        ' The C family inserts "SC" and a two-decimal strike unless the strike is
                        ' zero, giving "ABC20240328SCC100.00". X adds "TX", BU adds "BU", DG drops
                        ' type and strike, and the F family on options adds "SN" with two
                        ' decimals; futures under F keep the default key.
                        If sType = "C" OrElse sType = "CTM" OrElse sType = "CDW" Then
                            sKey = sUnd & sExpiry & "SC" & sOptType
                            If Conv2Sng(sStrikePrice) = 0 Then
                                sKey &= sStrikePrice
                            Else
                                sKey &= Conv2Sng(sStrikePrice).ToString("#0.00")
                            End If
                        ElseIf sType = "X" OrElse sType = "XTM" OrElse sType = "XDW" Then
                            sKey = sUnd & sExpiry & "TX" & sOptType & sStrikePrice
                        ElseIf sType = "BU" Then
                            sKey = sUnd & sExpiry & "BU" & sOptType & sStrikePrice
                        ElseIf sType = "B" Then
                            sKey = sUnd & sExpiry & sOptType & sStrikePrice
                        ElseIf sType = "DG" Then
                            sKey = sUnd & sExpiry & "DG0"
                        ElseIf (sType = "F" AndAlso sOptType <> "F") OrElse (sType = "FTM" AndAlso sOptType <> "F") OrElse (sType = "FDW" AndAlso sOptType <> "F") Then
                            sKey = sUnd & sExpiry & "SN" & sOptType & Conv2Sng(sStrikePrice).ToString("#0.00")
                        End If
                        AddLog(seg, sType, "sKey:" & sKey, False, False, "CalcSPANNEW", True)
                        stRAD = CType(g_htRiskArrays(sKey), RAD)
                        iLine = 8
                        ' Only option rows add to sngOptPrem, so it holds the quantity-weighted
                        ' premium.
                        If sOptType = "C" OrElse sOptType = "P" Then sngOptPrem += iQty * stRAD.Price
                        AddLog(seg, sType, "iQty:" & iQty & ",stRAD.Price:" & stRAD.Price, False, False, "CalcSPANNEW", False)
                        ' A row whose RAD has no risk array adds only premium and nothing below.
                        If Not stRAD.RA Is Nothing Then
                            ' For types outside the listed group, sKey1 is the futures key for the
                            ' same underlying and expiry. When that record has AddPreExpiryMargin
                            ' above zero, the quantity becomes positive for this row's risk array,
                            ' delta, ANOV and long/short counts.
                            sKey1 = sUnd & sExpiry & "F0"
                            If sType = "C" OrElse sType = "CTM" OrElse sType = "CDW" OrElse sType = "X" OrElse sType = "XTM" OrElse sType = "XDW" OrElse sType = "BU" OrElse sType = "F" OrElse sType = "DG" Then sKey1 = sKey
                            AddLog(seg, sType, "sKey1:" & sKey1, False, False, "CalcSPANNEW", False)
                            If g_htRiskArrays.Contains(sKey1) Then
                                stTempRad = CType(g_htRiskArrays(sKey1), RAD)
                                If stTempRad.AddPreExpiryMargin > 0 Then iQty = Math.Abs(iQty)
                            End If
                            sngRA = stRAD.RA
                            iLine = 9
                            ' Each scenario value is rounded to 2 decimals before weighting, so
                            ' qty -2 with 10.456 adds -20.92.
                            For iRA = 0 To sngRA.Length - 1
                                dRiskArray(iRA) += iQty * Math.Round(sngRA(iRA), 2)
                            Next
                            iLine = 10
                            dDelta = iQty * stRAD.Delta
                            ' Option deltas are filed under the underlying's expiry from
                            ' GetUndExp, so options and futures of one month net in htDelta;
                            ' yyyyMMdd keys sort in date order in the SortedDictionary.
                            If sOptType = "C" OrElse sOptType = "P" Then sExpiry = GetUndExp(sUnd, sExpiry)
                            If htDelta.ContainsKey(sExpiry) Then
                                htDelta(sExpiry) += dDelta
                            Else
                                htDelta.Add(sExpiry, dDelta)
                            End If
                            iLine = 11
                            If sOptType = "C" Or sOptType = "P" Then
                                AddLog(seg, sType, "dAvlNetOpt:" & dAvlNetOpt, False, False, "CalcSPANNEW", False)
                                ' The sign flip makes long options reduce the total: qty 3 with
                                ' ANOV 5.25 adds -15.75, while shorts add a positive amount.
                                dAvlNetOpt += Math.Round(stRAD.ANOV, 2) * iQty * -1
                                AddLog(seg, sType, "stRAD.ANOV:" & stRAD.ANOV & ",iQty:" & iQty, False, False, "CalcSPANNEW", False)
                                AddLog(seg, sType, "dAvlNetOpt:" & dAvlNetOpt, False, False, "CalcSPANNEW", False)
                                ' bOpt becomes true once any short option is seen and enables the
                                ' short option minimum below.
                                If iQty < 0 AndAlso Not bOpt Then bOpt = True
                                If iQty < 0 Then
                                    iShOptQty += iQty
                                Else
                                    iLngOptQty += iQty
                                End If
                            Else
                                bPure = False
                            End If
                            iLine = 12
                            ' bPure stays true only while every row with a risk array is an option
                            ' and the running short and long counts never both hold lots.
                            If iShOptQty < 0 And iLngOptQty > 0 Then bPure = False
                        End If
                    End If
                End If
            Next

            ' The 0.001 nudge steers Math.Round's default banker's rounding, so 2.5 rounds to 3
            ' rather than 2.
            dSPANMgn = Math.Round(GetMax(dRiskArray) + 0.001, 0)
            iLine = 13
            AddLog(seg, sType, "dSPANMgn:" & dSPANMgn, False, False, "CalcSPANNEW", True)
            ' A hedge clears only the scanning part; the spread, ANOV and minimum still apply.
            If bHedge Then dSPANMgn = 0
            If seg = ExchSegment.NCDEX Then
                ' The spread is computed only for more than one row, and NCDEX receives margin per
                ' absolute lot, for example 9000 over 30 lots.
                If dt.Rows.Count > 1 Then dInterMonSpread = Math.Round(CalcIMSpreadNCDEX(dt, Divide(dSPANMgn, iTotalQty)) + 0.001, 0)
            ElseIf seg = ExchSegment.NSECD OrElse seg = ExchSegment.BSECD OrElse seg = ExchSegment.MCXSX Then
                If dt.Rows.Count > 1 Then dInterMonSpread = Math.Round(CalcIMSpreadCurr(dt, sType, False) + 0.001, 0)
            Else
                ' Other segments use the underlying of the last row processed together with the
                ' delta-by-expiry map.
                dInterMonSpread = Math.Round(CalcInterMonSpreadNEW(sUnd, htDelta, sType) + 0.001, 0)
                AddLog(seg, sType, "dInterMonSpread:" & dInterMonSpread, False, False, "CalcSPANNEW", False)
            End If
            iLine = 14
            AddLog(seg, sType, "bPure:" & bPure.ToString & ",dSPANMgn:" & dSPANMgn & ",dInterMonSpread:" & dInterMonSpread & ",dAvlNetOpt:" & dAvlNetOpt, False, False, "CalcSPANNEW", True)
            ' For pure long options, margin is capped at their net value: scan 800 with spread 0
            ' and ANOV -500 makes dSPANMgn 500, and the final total 500 + 0 - 500 is 0.
            If bPure AndAlso dSPANMgn + dInterMonSpread > -1 * dAvlNetOpt AndAlso dAvlNetOpt < 0 Then
                dSPANMgn = -1 * dAvlNetOpt
                dInterMonSpread = 0
            End If
            AddLog(seg, sType, "dSPANMgn:" & dSPANMgn, False, False, "CalcSPANNEW", False)
            iLine = 15
            sCurUnd = sUnd
            ' MINIFTY and DEFTY look up NIFTY's contract details.
            If sCurUnd = "MINIFTY" OrElse sCurUnd = "DEFTY" Then sCurUnd = "NIFTY"
            If bOpt AndAlso g_htContractDetails.ContainsKey(sCurUnd) Then
                ' The minimum is SOM per lot times short lots, so SOM 50 with iShOptQty -4 gives
                ' 200.
                dSOM = CType(g_htContractDetails(sCurUnd), ContractDetails).SOM * iShOptQty * -1
                AddLog(seg, sType, "dSOM:" & dSOM, False, False, "CalcSPANNEW", False)
                AddLog(seg, sType, "SOM:" & CType(g_htContractDetails(sCurUnd), ContractDetails).SOM & ",iShOptQty:" & iShOptQty, False, False, "CalcSPANNEW", False)
            End If
            iLine = 16
            AddLog(seg, sType, "dSPANMgn:" & dSPANMgn & ",dInterMonSpread:" & dInterMonSpread & ",dSOM:" & dSOM, False, False, "CalcSPANNEW", False)
            ' The minimum replaces the sum when larger: 150 plus 20 below 200 gives 200 with no
            ' spread.
            If dSPANMgn + dInterMonSpread < dSOM Then
                dSPANMgn = dSOM
                dInterMonSpread = 0
            End If
            AddLog(seg, sType, "dSPANMgn:" & dSPANMgn & ",dInterMonSpread:" & dInterMonSpread & ",dSOM:" & dSOM, False, False, "CalcSPANNEW", True)
            iMktLot = 1
            If seg = ExchSegment.NCDEX Then
                ' NCDEX results are per unit, so the total is multiplied by the lot from GetMktLot
                ' after removing "_6" from the underlying.
                iMktLot = GetMktLot(Replace(sUnd, "_6", ""), "N", "M")
                dSPAN = (dSPANMgn + dInterMonSpread + dAvlNetOpt) * iMktLot
            Else
                AddLog(seg, sType, "dSPANMgn:" & dSPANMgn & ",dInterMonSpread:" & dInterMonSpread & ",dAvlNetOpt:" & dAvlNetOpt, False, False, "CalcSPANNEW", False)
                dSPAN = dSPANMgn + dInterMonSpread + dAvlNetOpt
                AddLog(seg, sType, "dSPAN:" & dSPAN, False, False, "CalcSPANNEW", True)
                If sngOptPrem > 0 AndAlso seg = ExchSegment.MCX Then
                    iMktLot = GetMktLot(Replace(sUnd, "_4", ""), "M", "M")
                    AddLog(seg, sType, "sngOptPrem:" & sngOptPrem & ",iMktLot:" & iMktLot, False, False, "CalcSPANNEW", False)
                    sngOptPrem *= iMktLot
                    AddLog(seg, sType, "sngOptPrem:" & sngOptPrem, False, False, "CalcSPANNEW", True)
                End If
            End If
            iLine = 17
            AddLog(seg, sType, "dSPANMgn:" & dSPANMgn & ",dInterMonSpread:" & dInterMonSpread & ",dAvlNetOpt:" & dAvlNetOpt, False, False, "CalcSPANNEW", True)
            Return dSPAN
        Catch ex As Exception
            ' Without a table, only ex.ToString is logged. Otherwise index -1 writes the
            ' column-name header, each later index writes one comma-separated row, and the
            ' progress markers come last. Throw then rethrows with the original stack trace.
            Dim sDump As String = ex.ToString
            If dt IsNot Nothing Then
                sb = New Text.StringBuilder
                sb.Append(Now.ToString("dd-MMM-yy HH:mm:ss.fff")).Append(" ").AppendLine(ex.Message)
                For iRowInd = -1 To dt.Rows.Count - 1
                    If iRowInd < 0 Then
                        For iColInd = 0 To dt.Columns.Count - 1
                            sb.Append(dt.Columns(iColInd).ColumnName).Append(",")
                        Next
                    Else
                        For iColInd = 0 To dt.Columns.Count - 1
                            sb.Append(Conv2Str(dt.Rows(iRowInd)(iColInd))).Append(",")
                        Next
                    End If
                    sb.AppendLine()
                Next
                sb.Append("iLine at this time is ").Append(iLine).Append("; iRow at this time is ").Append(iRow)
                sDump = sb.ToString
            End If
            AddLog(seg, sType, sDump, False, False, "CalcSPANNEW", True)
            Throw
        End Try
    End Function

End Module
