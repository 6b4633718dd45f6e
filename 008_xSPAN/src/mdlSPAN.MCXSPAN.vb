' Computes an MCX SPAN margin for a table of positions, one contract at a time. Each contract's
' rows are sorted by Expiry and priced twice with CalcSPANNEW: once in full, and once on the
' subset that GetHedgedContractsNEW returns. The SPAN for that subset is added to the total at
' once, and the remainder is stored in a SortedList of UnHedgedCalc records, with quantities
' scaled to the lot size of the first contract handled. A pairwise pass then offsets
' opposite-signed scaled quantities across contracts, and each record's remainder is charged at
' 25% on its offset share and in full on its open share. CalcMCXSPANNew repeats this with logging
' and returns the margin inside the FNOMargin built by CalcMCXAddSpeclTendMgn.
Imports xHawkEyeStructures.Custom
Imports System.Data.SqlClient
Imports System.Data.OleDb
Imports ClassLibrary.mdlCommon

Partial Public Module mdlSPAN

    Public Function CalcMCXSPAN1(dt As DataTable) As Double
        ' Starts at zero. If an exception is raised, it is logged and the amount accumulated up to
        ' that point is returned.
        CalcMCXSPAN1 = 0
        Try
            ' Passing True to ToTable keeps only distinct Contract values, so each contract is
            ' priced once.
            Dim dtNEW As DataTable = dt.DefaultView.ToTable(True, "Contract")
            Dim colNEW As New SortedList
            Dim udt As UnHedgedCalc
            Dim nFut As Integer = -1
            Dim strKey As String
            Dim dblSPAN As Double
            Dim dblSPANHedged As Double
            For i As Integer = 0 To dtNEW.Rows.Count - 1
                strKey = dtNEW.Rows(i)("Contract").ToString.Trim
                ' The contract name is placed inside quotes in the row filter, and the rows are
                ' ordered by Expiry before pricing.
                Dim tempdt As DataTable = New DataView(dt, "Contract='" & strKey & "'", "Expiry", DataViewRowState.CurrentRows).ToTable
                dblSPAN = CalcSPANNEW(tempdt, ExchSegment.MCX, False, "")
                dblSPANHedged = 0
                Dim sngHedgedQty As Single = 0
                ' The quantity used below is whatever value this call leaves in sngHedgedQty.
                Dim dtHedged As DataTable = GetHedgedContractsNEW(tempdt, sngHedgedQty)
                If dtHedged IsNot Nothing AndAlso dtHedged.Rows.Count > 0 Then
                    dblSPANHedged = CalcSPANNEW(dtHedged, ExchSegment.MCX, False, "")
                End If
                ' SPAN on the hedged rows is charged in full here, and only the remainder goes
                ' through the offsetting below.
                CalcMCXSPAN1 += dblSPANHedged
                ' Keys come from distinct raw names but are trimmed, so a repeat is possible only
                ' when two names differ only by surrounding spaces.
                If colNEW.Contains(strKey) Then
                    Stop
                Else
                    udt = New UnHedgedCalc
                    udt.Contract = strKey
                    udt.Qty = sngHedgedQty
                    Dim nOth As Integer
                    Dim strActKey As String = ""
                    ' The first contract sets the reference lot, nFut, and keeps its own quantity.
                    ' Later contracts are scaled by lot ratio. For example, quantity 10 with lot
                    ' 100 against a reference lot of 10 gives 10 * 100 / 10 = 100.
                    If nFut = -1 Then
                        ' The "_4" suffix is removed before the lot-size lookup.
                        strActKey = Replace(strKey, "_4", "")
                        nFut = GetMktLot(strActKey, "M", "M")
                        udt.EquivQty = sngHedgedQty
                    Else
                        strActKey = Replace(strKey, "_4", "")
                        nOth = GetMktLot(strActKey, "M", "M")
                        udt.EquivQty = sngHedgedQty * nOth / nFut
                    End If
                    ' The SPAN not covered by the hedged rows is what the netting below discounts
                    ' or charges.
                    udt.SPANMgn = dblSPAN - dblSPANHedged
                    colNEW.Add(strKey, udt)
                End If
            Next
            If colNEW.Count > 0 Then
                Dim R1 As UnHedgedCalc = New UnHedgedCalc
                Dim R2 As UnHedgedCalc
                Dim bHedgeDone As Boolean
                ' Each record is paired with every later record in key order, and a record's
                ' quantity left over from earlier pairs carries into later ones.
                For i As Integer = 0 To colNEW.Count - 1
                    R1 = DirectCast(colNEW.GetByIndex(i), UnHedgedCalc)
                    For j As Integer = i + 1 To colNEW.Count - 1
                        R2 = DirectCast(colNEW.GetByIndex(j), UnHedgedCalc)
                        'R1 & R2 will have opposite sign if Hedged Qty > 0
                        If R1.EquivQty > 0 And R2.EquivQty < 0 Or R1.EquivQty < 0 And R2.EquivQty > 0 Then
                            bHedgeDone = True
                        Else
                            bHedgeDone = False
                        End If
                        If bHedgeDone Then
                            ' The overlap is the smaller magnitude. Each quantity moves toward
                            ' zero by that amount.
                            Dim sngHedged As Single = Math.Min(Math.Abs(R1.EquivQty), Math.Abs(R2.EquivQty))
                            If R1.EquivQty > 0 Then
                                R1.EquivQty -= sngHedged
                            Else
                                R1.EquivQty += sngHedged
                            End If
                            If R2.EquivQty > 0 Then
                                R2.EquivQty -= sngHedged
                            Else
                                R2.EquivQty += sngHedged
                            End If
                            ' The sign of QtyHedged follows the quantity after the reduction.
                            ' Example: R1 = 5 and R2 = -3 give an overlap of 3. R1 becomes 2, so
                            ' its QtyHedged becomes +3. R2 becomes 0, which takes the Else branch,
                            ' so its QtyHedged becomes -3.
                            If R1.EquivQty > 0 Then
                                R1.QtyHedged += sngHedged
                            Else
                                R1.QtyHedged -= sngHedged
                            End If
                            If R2.EquivQty > 0 Then
                                R2.QtyHedged += sngHedged
                            Else
                                R2.QtyHedged -= sngHedged
                            End If

                        End If
                        ' QtyOpen is refreshed for every later record visited, whether or not an
                        ' offset occurred, and the record is stored back under its key.
                        R2.QtyOpen = R2.EquivQty
                        colNEW.Item(colNEW.GetKey(j)) = R2
                        ' Once R1 is fully offset, no later record can reduce it further.
                        If R1.EquivQty = 0 Then
                            Exit For
                        End If
                    Next
                    ' Whatever R1 still holds after all pairings is its open quantity.
                    R1.QtyOpen = R1.EquivQty
                    colNEW.Item(colNEW.GetKey(i)) = R1
                Next
                For i As Integer = 0 To colNEW.Count - 1
                    R1 = DirectCast(colNEW.GetByIndex(i), UnHedgedCalc)
                    ' Qty is rebuilt from the hedged and open parts so that the two ratios below
                    ' split SPANMgn by share.
                    R1.Qty = R1.QtyHedged + R1.QtyOpen
                    ' Records whose parts net to zero add nothing in this function.
                    If R1.Qty <> 0 Then
                        ' Example: SPANMgn 1000, QtyHedged 3 and QtyOpen 2 give Qty 5, so 1000 * 3
                        ' / 5 * 0.25 + 1000 * 2 / 5 = 150 + 400 = 550.
                        CalcMCXSPAN1 += R1.SPANMgn * R1.QtyHedged / R1.Qty * 0.25 + R1.SPANMgn * R1.QtyOpen / R1.Qty
                    End If
                Next
            End If
        Catch ex As Exception
            ErrorLog(ex)
        End Try
    End Function

    Public Function CalcMCXSPANNew(dt As DataTable, ByVal sType As String) As FNOMargin
        ' If an exception is raised before the last assignments, this empty FNOMargin is returned.
        CalcMCXSPANNew = New FNOMargin
        Dim dblMargin As Double = 0
        Try
            Dim dtNEW As DataTable = dt.DefaultView.ToTable(True, "Contract")
            Dim colNEW As New SortedList
            Dim udt As UnHedgedCalc
            Dim nFut As Integer = -1
            Dim strKey As String
            Dim dblSPAN As Double
            Dim dblSPANHedged As Double
            For i As Integer = 0 To dtNEW.Rows.Count - 1
                strKey = dtNEW.Rows(i)("Contract").ToString.Trim
                Dim tempdt As DataTable = New DataView(dt, "Contract='" & strKey & "'", "Expiry", DataViewRowState.CurrentRows).ToTable
                ' Called with "MC" as the last argument, unlike CalcMCXSPAN1, which passes an
                ' empty string.
                dblSPAN = CalcSPANNEW(tempdt, ExchSegment.MCX, False, "MC")
                AddLog(ExchSegment.MCX, sType, "sCont:" & strKey & ",SPANFULL:" & dblSPAN, False, False, "CalcMCXSPANNew", True)

                dblSPANHedged = 0
                Dim sngHedgedQty As Single = 0

                Dim dtHedged As DataTable = GetHedgedContractsNEW(tempdt, sngHedgedQty)
                If dtHedged IsNot Nothing AndAlso dtHedged.Rows.Count > 0 Then
                    ' The hedged subset is priced with the third argument set to True, while the
                    ' full SPAN above uses False.
                    dblSPANHedged = CalcSPANNEW(dtHedged, ExchSegment.MCX, True, "MC")
                End If
                AddLog(ExchSegment.MCX, sType, "dblSPANHedged:" & dblSPANHedged, False, False, "CalcMCXSPANNew", True)
                ' dblMargin plays the role of the running total that CalcMCXSPAN1 keeps in its
                ' return value.
                dblMargin += dblSPANHedged
                AddLog(ExchSegment.MCX, sType, "dblSPAN:" & dblMargin, False, False, "CalcMCXSPANNew", True)
                If colNEW.Contains(strKey) Then
                    Stop
                Else
                    udt = New UnHedgedCalc
                    udt.Contract = strKey
                    udt.Qty = sngHedgedQty

                    Dim nOth As Integer
                    Dim strActKey As String = ""
                    If nFut = -1 Then
                        strActKey = Replace(strKey, "_4", "")
                        nFut = GetMktLot(strActKey, "M", "M")
                        udt.EquivQty = sngHedgedQty
                    Else
                        strActKey = Replace(strKey, "_4", "")
                        nOth = GetMktLot(strActKey, "M", "M")
                        ' The scaling matches CalcMCXSPAN1: quantity times this contract's lot
                        ' divided by the first contract's lot.
                        udt.EquivQty = sngHedgedQty * nOth / nFut
                    End If
                    udt.SPANMgn = dblSPAN - dblSPANHedged
                    colNEW.Add(strKey, udt)
                End If
            Next
            If colNEW.Count > 0 Then
                Dim R1 As UnHedgedCalc = New UnHedgedCalc
                Dim R2 As UnHedgedCalc
                Dim bHedgeDone As Boolean
                For i As Integer = 0 To colNEW.Count - 1
                    R1 = DirectCast(colNEW.GetByIndex(i), UnHedgedCalc)
                    For j As Integer = i + 1 To colNEW.Count - 1
                        R2 = DirectCast(colNEW.GetByIndex(j), UnHedgedCalc)
                        'R1 & R2 will have opposite sign if Hedged Qty > 0
                        If R1.EquivQty > 0 And R2.EquivQty < 0 Or R1.EquivQty < 0 And R2.EquivQty > 0 Then
                            bHedgeDone = True
                        Else
                            bHedgeDone = False
                        End If
                        If bHedgeDone Then
                            Dim sngHedged As Single = Math.Min(Math.Abs(R1.EquivQty), Math.Abs(R2.EquivQty))
                            If R1.EquivQty > 0 Then
                                R1.EquivQty -= sngHedged
                            Else
                                R1.EquivQty += sngHedged
                            End If
                            If R2.EquivQty > 0 Then
                                R2.EquivQty -= sngHedged
                            Else
                                R2.EquivQty += sngHedged
                            End If
                            If R1.EquivQty > 0 Then
                                R1.QtyHedged += sngHedged
                            Else
                                R1.QtyHedged -= sngHedged
                            End If
                            If R2.EquivQty > 0 Then
                                R2.QtyHedged += sngHedged
                            Else
                                R2.QtyHedged -= sngHedged
                            End If

                        End If
                        R2.QtyOpen = R2.EquivQty
                        colNEW.Item(colNEW.GetKey(j)) = R2
                        If R1.EquivQty = 0 Then
                            Exit For
                        End If
                    Next
                    R1.QtyOpen = R1.EquivQty
                    colNEW.Item(colNEW.GetKey(i)) = R1
                Next
                ' The rate applied to offset quantities is the same 0.25 that CalcMCXSPAN1 writes
                ' inline.
                Dim g_MCXSpdBenefit As Single = 0.25
                ' Reading the first entry and storing it back leaves the list's values unchanged.
                Dim futLowest As UnHedgedCalc = DirectCast(colNEW.GetByIndex(0), UnHedgedCalc)
                colNEW.Item(colNEW.GetKey(0)) = futLowest

                For i As Integer = 0 To colNEW.Count - 1
                    R1 = DirectCast(colNEW.GetByIndex(i), UnHedgedCalc)
                    R1.Qty = R1.QtyHedged + R1.QtyOpen
                    If R1.Qty <> 0 Then
                        AddLog(ExchSegment.MCX, sType, ".dblSPAN:" & dblMargin, False, False, "CalcMCXSPANNew", False)
                        ' The formula is the same as in CalcMCXSPAN1. The logs before and after
                        ' record the total around each addition.
                        dblMargin += R1.SPANMgn * R1.QtyHedged / R1.Qty * g_MCXSpdBenefit + R1.SPANMgn * R1.QtyOpen / R1.Qty
                        AddLog(ExchSegment.MCX, sType, ".SPANMgn:" & R1.SPANMgn & ".QtyHedged:" & R1.QtyHedged & ".Qty:" & R1.Qty & ".g_MCXSpdBenefit:" & g_MCXSpdBenefit & _
                            ".SPANMgn:" & R1.SPANMgn & ".QtyOpen:" & R1.QtyOpen & ".Qty:" & R1.Qty, False, False, "CalcInterMonSpreadNEW", False)
                        AddLog(ExchSegment.MCX, sType, ".dblSPAN:" & dblMargin, False, False, "CalcMCXSPANNew", False)
                    Else
                        AddLog(ExchSegment.MCX, sType, ".dblSPAN:" & dblMargin, False, False, "CalcMCXSPANNew", False)
                        dblMargin += R1.SPANMgn
                        AddLog(ExchSegment.MCX, sType, ".SPANMgn:" & R1.SPANMgn, False, False, "CalcMCXSPANNew", False)
                    End If
                Next
            End If


            ' The result object comes from the full, unfiltered table, and its SPANMgn is then
            ' replaced by the accumulated margin.
            CalcMCXSPANNew = CalcMCXAddSpeclTendMgn(dt, False)
            CalcMCXSPANNew.SPANMgn = dblMargin
            AddLog(ExchSegment.MCX, sType, ".dblSPAN:" & dblMargin, False, False, "CalcMCXSPANNew", True)
        Catch ex As Exception
            ErrorLog(ex)
        End Try
    End Function
End Module
