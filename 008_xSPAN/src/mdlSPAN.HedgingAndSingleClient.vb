' Nets position quantities across expiries into hedged and open parts, looks up and caches MCX
' market-lot multipliers, and turns a client's position rows into one margin row per client and
' contract. The hedging functions bucket rows by expiry in a sorted list. They offset
' opposite-signed expiries from earliest to latest, return the offset amounts as copies of source
' rows, and add the leftover to a ByRef total. The CalcSpanExpSingleClient family expects rows
' ordered by client and contract and collects each run of equal pairs into a scratch table. It
' passes each run to the SPAN, exposure or commodity margin routines and writes the results into
' an empty table shaped like a margin table in the database. Failures are logged and yield an
' empty clone, zero or Nothing instead of an exception.
Imports ClassLibrary
Imports ClassLibrary.clsCommFn
Imports ClassLibrary.clsADO
Imports System.Data.SqlClient
Imports ClassLibrary.clsXML
Imports xHawkEyeStructures

Partial Public Module mdlSPAN

    ''' <summary>
    ''' Offsets long against short quantities between different expiries of the rows in dt, leaving
    ''' out any expiry that carries a tender margin. Returns a table with dt's schema and one row
    ''' per expiry that took part in an offset, its Qty set to the signed hedged amount. Unmatched
    ''' quantity per expiry is added, with its sign, to iOpenQty, which is added to rather than
    ''' reset. Example: expiries A +5, B -3, C -4 yield rows A 5, B -3, C -2 and add -2 to iOpenQty.
    ''' </summary>
    Private Function GetHedgedContracts(ByVal dt As DataTable, ByRef iOpenQty As Single) As DataTable
        Try
            Dim iLongQty As Integer, iShortQty As Integer
            ' Holds the first source row seen for each expiry; it is the template copied into the
            ' output for that expiry.
            Dim htExpRow As New Hashtable

            ' Keyed by expiry string; because dates are rewritten as yyyyMMdd, the SortedList
            ' orders date expiries chronologically, which sets the earliest-first order of
            ' netting. Expiry text that is not a date keeps its own text and sorts as a string.
            Dim htHedgedExp As New SortedList
            For i As Integer = 0 To dt.Rows.Count - 1
                Dim dr As DataRow = dt.Rows(i)
                Dim iQty As Integer = Conv2Int(dr("Qty"))
                Dim sExpiry As String = dr("Expiry").ToString()
                ' Normalises date expiries so rows whose Expiry differs only in time or format
                ' fall into the same bucket.
                If IsDate(dr("Expiry")) Then
                    Dim dtE As DateTime = CDate(dr("Expiry"))
                    sExpiry = dtE.ToString("yyyyMMdd")
                End If
                Dim sOptTYpe As String = ClassLibrary.mdlCommon.Conv2Str(dr("OptType"))
                If iQty > 0 Then
                    If sOptTYpe = "P" Then
                        iShortQty += iQty
                    Else
                        iLongQty += iQty
                    End If
                Else
                    If sOptTYpe = "P" Then
                        iLongQty += iQty
                    Else
                        iShortQty += iQty
                    End If
                End If

                Dim sContract As String = dr("Contract").ToString().Trim()

                Dim sKey As String = sContract & "_" & sExpiry

                ' TenderMgn is only assigned when the contract-details cache has an entry under
                ' Contract_Expiry.
                Dim TenderMgn As Single
                If g_htContractDetails.ContainsKey(sKey) Then
                    Dim ContractDetail As ContractDetails = g_htContractDetails(sKey)
                    TenderMgn = ContractDetail.TenderMgn

                End If

                ' Repeated expiries add their quantity into the bucket and reset Qty to the new
                ' total; the bucket's TenderMgn stays as taken from the first row of that expiry.
                If htHedgedExp.ContainsKey(sExpiry) Then
                    Dim curHedgedExp As HedgedExp = htHedgedExp(sExpiry)
                    curHedgedExp.OrgQty += iQty
                    curHedgedExp.Qty = curHedgedExp.OrgQty
                    htHedgedExp(sExpiry) = curHedgedExp
                Else
                    Dim HedgedExpDetails As New HedgedExp
                    HedgedExpDetails.OrgQty = iQty
                    HedgedExpDetails.Qty = iQty
                    HedgedExpDetails.TenderMgn = TenderMgn
                    htHedgedExp.Add(sExpiry, HedgedExpDetails)
                    htExpRow.Add(sExpiry, dr)
                End If
            Next
            ' With no rows this block is skipped and the empty clone at the end is returned.
            If htHedgedExp.Count > 0 Then
                Dim curHedgedExp As New HedgedExp
                For i As Integer = 0 To htHedgedExp.Count - 1
                    curHedgedExp = htHedgedExp.GetByIndex(i)
                    ' Expiries carrying a tender margin are neither netted from nor netted
                    ' against, so their whole quantity ends up open.
                    If curHedgedExp.TenderMgn = 0 Then
                        For ii As Integer = i + 1 To htHedgedExp.Count - 1
                            Dim next_Hedgedexp As HedgedExp = htHedgedExp.GetByIndex(ii)
                            If next_Hedgedexp.TenderMgn = 0 Then
                                Dim tobehedged As Boolean
                                ' Only opposite signs offset; a zero quantity on either side
                                ' matches neither test.
                                tobehedged = (curHedgedExp.Qty > 0 And next_Hedgedexp.Qty < 0) Or (curHedgedExp.Qty < 0 And next_Hedgedexp.Qty > 0)
                                If tobehedged Then
                                    ' The offset is the smaller absolute quantity, and both sides
                                    ' move toward zero by it, e.g. +5 against -3 offsets 3,
                                    ' leaving +2 and 0.
                                    Dim iHedgedQty As Single = Math.Min(Math.Abs(curHedgedExp.Qty), Math.Abs(next_Hedgedexp.Qty))
                                    If curHedgedExp.Qty > 0 Then
                                        curHedgedExp.Qty -= iHedgedQty
                                    Else
                                        curHedgedExp.Qty += iHedgedQty
                                    End If

                                    If next_Hedgedexp.Qty > 0 Then
                                        next_Hedgedexp.Qty -= iHedgedQty
                                    Else
                                        next_Hedgedexp.Qty += iHedgedQty
                                    End If

                                    ' HedgedQty carries the sign of the expiry's original net
                                    ' quantity, so output rows keep their long or short direction.
                                    If curHedgedExp.OrgQty > 0 Then
                                        curHedgedExp.HedgedQty = curHedgedExp.HedgedQty + iHedgedQty
                                    Else
                                        curHedgedExp.HedgedQty = curHedgedExp.HedgedQty - iHedgedQty
                                    End If

                                    If next_Hedgedexp.OrgQty > 0 Then
                                        next_Hedgedexp.HedgedQty = next_Hedgedexp.HedgedQty + iHedgedQty
                                    Else
                                        next_Hedgedexp.HedgedQty = next_Hedgedexp.HedgedQty - iHedgedQty
                                    End If
                                End If

                                ' Each later expiry is stored back after every comparison, so when
                                ' the outer loop reaches it, GetByIndex returns the already
                                ' reduced quantity.
                                next_Hedgedexp.OpenQty = next_Hedgedexp.Qty
                                htHedgedExp(htHedgedExp.GetKey(ii)) = next_Hedgedexp

                                ' Stops scanning later expiries once the current one is fully
                                ' offset.
                                If curHedgedExp.Qty = 0 Then Exit For
                            End If
                        Next
                    End If
                    ' Whatever remains after scanning the later expiries is the current expiry's
                    ' open quantity.
                    curHedgedExp.OpenQty = curHedgedExp.Qty
                    htHedgedExp(htHedgedExp.GetKey(i)) = curHedgedExp
                Next


                ' Now loop thru all exp which are either +ve OR -ve (not both as this is the requirement)

                Dim dtL As DataTable = dt.Clone()
                For i As Integer = 0 To htHedgedExp.Count - 1
                    Dim Hedgedexp1 As HedgedExp = htHedgedExp.GetByIndex(i)
                    ' Only expiries that took part in an offset produce an output row; fully open
                    ' ones add only to iOpenQty.
                    If Hedgedexp1.HedgedQty <> 0 Then
                        Dim drL As DataRow
                        drL = dtL.NewRow()
                        ' Copies every column of the expiry's first source row by position,
                        ' relying on dtL being a clone of dt with the same column order.
                        Dim drSrc As DataRow = CType(htExpRow(htHedgedExp.GetKey(i)), DataRow)
                        For ii As Integer = 0 To dt.Columns.Count - 1
                            drL(ii) = drSrc(ii)
                        Next
                        ' Replaces the quantity with the signed hedged amount, not the original
                        ' net.
                        drL("Qty") = Hedgedexp1.HedgedQty
                        dtL.Rows.Add(drL)
                    End If
                    If Hedgedexp1.OpenQty <> 0 Then iOpenQty += Hedgedexp1.OpenQty
                Next
                Return dtL
            End If
        Catch ex As Exception
            ErrorLog(ex)
        End Try
        ' Reached when dt has no rows or an error was logged; returns an empty table with dt's
        ' schema.
        Return dt.Clone()
    End Function


    ''' <summary>
    ''' Reads the market-lot multiplier for a contract, exchange and exchange type straight from
    ''' scripmastermcx as mktlot times Priceunit times General_Numerator divided by
    ''' General_Denominator, with no caching. Returns 0 when the query fails or its value converts
    ''' to 0.
    ''' </summary>
    Public Function GetMktLot1(ByVal sCont As String, ByVal sExch As String, ByVal sExchType As String) As Integer
        Dim iMktLot As Integer
        Try
            Dim adoTmp As New clsADO
            ' Single quotes in each argument are doubled so they stay inside the SQL string
            ' literals.
            Dim sSQL As String = "SELECT mktlot * Priceunit * General_Numerator/ General_Denominator  " & _
                " FROM scripmastermcx WITH (NOLOCK)  " & _
                " WHERE [name]='" & Replace(sCont, "'", "''") & "' and Exch='" & Replace(sExch, "'", "''") & _
                "' and Exchtype='" & Replace(sExchType, "'", "''") & "'"
            iMktLot = Conv2Int(adoTmp.ExecuteScalarQuery(sSQL, g_sSpanConnStr))
        Catch ex As Exception
            ErrorLog(ex)
        End Try
        Return iMktLot
    End Function
    ''' <summary>
    ''' Returns the same multiplier as GetMktLot1, served from g_ht_MCXContracts when a non-zero
    ''' value is cached under Contract_Exch_ExchType; otherwise it queries the database and stores
    ''' the result under that key.
    ''' </summary>
    Public Function GetMktLot(ByVal sCont As String, ByVal sExch As String, ByVal sExchType As String) As Integer
        Dim iMktLot As Integer
        Try
            Dim sKey As String = sCont & "_" & sExch & "_" & sExchType
            iMktLot = Conv2Int(g_ht_MCXContracts(sKey))
            ' A cached zero counts as a miss, so contracts whose multiplier is zero are queried
            ' again on every call.
            If iMktLot = 0 Then
                Dim adoTmp As New clsADO
                Dim sSQL As String = "SELECT mktlot * Priceunit * General_Numerator/ General_Denominator  " & _
                    " FROM scripmastermcx WITH (NOLOCK)  " & _
                    " WHERE [name]='" & Replace(sCont, "'", "''") & "' and Exch='" & Replace(sExch, "'", "''") & _
                    "' and Exchtype='" & Replace(sExchType, "'", "''") & "'"
                iMktLot = Conv2Int(adoTmp.ExecuteScalarQuery(sSQL, g_sSpanConnStr))
                ' Stores the value even when it is zero.
                g_ht_MCXContracts(sKey) = iMktLot
            End If
        Catch ex As Exception
            ErrorLog(ex)
        End Try
        Return iMktLot
    End Function


    ''' <summary>
    ''' Runs the same bucketing, earliest-first offsetting and output as GetHedgedContracts, but
    ''' every expiry takes part regardless of tender margin, and quantities, including iOpenQty, are
    ''' Integer.
    ''' </summary>
    Private Function GetHedgedContractsold(ByVal dt As DataTable, ByRef iOpenQty As Integer) As DataTable
        Try

            Dim iLongQty As Integer, iShortQty As Integer
            Dim htExpRow As New Hashtable

            Dim htHedgedExp As New SortedList
            For i As Integer = 0 To dt.Rows.Count - 1
                Dim dr As DataRow = dt.Rows(i)
                Dim iQty As Integer = Conv2Int(dr("Qty"))
                Dim sExpiry As String = dr("Expiry").ToString()
                If IsDate(dr("Expiry")) Then
                    Dim dtE As DateTime = CDate(dr("Expiry"))
                    sExpiry = dtE.ToString("yyyyMMdd")
                End If

                If iQty > 0 Then
                    iLongQty += iQty
                Else
                    iShortQty += iQty
                End If

                If htHedgedExp.ContainsKey(sExpiry) Then
                    Dim curHedgedExp As HedgedExp = htHedgedExp(sExpiry)
                    curHedgedExp.OrgQty += iQty
                    curHedgedExp.Qty = curHedgedExp.OrgQty
                    htHedgedExp(sExpiry) = curHedgedExp
                Else
                    Dim HedgedExpDetails As New HedgedExp
                    HedgedExpDetails.OrgQty = iQty
                    HedgedExpDetails.Qty = iQty
                    htHedgedExp.Add(sExpiry, HedgedExpDetails)
                    htExpRow.Add(sExpiry, dr)
                End If
            Next
            If htHedgedExp.Count > 0 Then
                ' Lets hedge all expiries first

                Dim curHedgedExp As New HedgedExp
                ' Each expiry in ascending key order is offset against each later expiry until its
                ' own quantity reaches zero.
                For i As Integer = 0 To htHedgedExp.Count - 1
                    curHedgedExp = htHedgedExp.GetByIndex(i)
                    For ii As Integer = i + 1 To htHedgedExp.Count - 1
                        Dim next_Hedgedexp As HedgedExp = htHedgedExp.GetByIndex(ii)
                        Dim tobehedged As Boolean
                        tobehedged = (curHedgedExp.Qty > 0 And next_Hedgedexp.Qty < 0) Or (curHedgedExp.Qty < 0 And next_Hedgedexp.Qty > 0)
                        If tobehedged Then
                            Dim iHedgedQty As Integer = Math.Min(Math.Abs(curHedgedExp.Qty), Math.Abs(next_Hedgedexp.Qty))
                            If curHedgedExp.Qty > 0 Then
                                curHedgedExp.Qty -= iHedgedQty
                            Else
                                curHedgedExp.Qty += iHedgedQty
                            End If

                            If next_Hedgedexp.Qty > 0 Then
                                next_Hedgedexp.Qty -= iHedgedQty
                            Else
                                next_Hedgedexp.Qty += iHedgedQty
                            End If

                            If curHedgedExp.OrgQty > 0 Then
                                curHedgedExp.HedgedQty = curHedgedExp.HedgedQty + iHedgedQty
                            Else
                                curHedgedExp.HedgedQty = curHedgedExp.HedgedQty - iHedgedQty
                            End If

                            If next_Hedgedexp.OrgQty > 0 Then
                                next_Hedgedexp.HedgedQty = next_Hedgedexp.HedgedQty + iHedgedQty
                            Else
                                next_Hedgedexp.HedgedQty = next_Hedgedexp.HedgedQty - iHedgedQty
                            End If

                        End If

                        ' Stored after every comparison so later outer iterations read the reduced
                        ' quantity.
                        next_Hedgedexp.OpenQty = next_Hedgedexp.Qty
                        htHedgedExp(htHedgedExp.GetKey(ii)) = next_Hedgedexp

                        If curHedgedExp.Qty = 0 Then Exit For
                    Next
                    curHedgedExp.OpenQty = curHedgedExp.Qty
                    htHedgedExp(htHedgedExp.GetKey(i)) = curHedgedExp
                Next


                ' Now loop thru all exp which are either +ve OR -ve (not both as this is the requirement)

                Dim dtL As DataTable = dt.Clone()
                For i As Integer = 0 To htHedgedExp.Count - 1
                    Dim Hedgedexp1 As HedgedExp = htHedgedExp.GetByIndex(i)
                    If Hedgedexp1.HedgedQty <> 0 Then
                        Dim drL As DataRow
                        drL = dtL.NewRow()
                        Dim drSrc As DataRow = CType(htExpRow(htHedgedExp.GetKey(i)), DataRow)
                        For ii As Integer = 0 To dt.Columns.Count - 1
                            drL(ii) = drSrc(ii)
                        Next
                        drL("Qty") = Hedgedexp1.HedgedQty
                        dtL.Rows.Add(drL)
                    End If
                    If Hedgedexp1.OpenQty <> 0 Then iOpenQty += Hedgedexp1.OpenQty
                Next
                Return dtL
            End If
        Catch ex As Exception
            ErrorLog(ex)
        End Try
        Return dt.Clone()
    End Function

    ''' <summary>
    ''' Produces one SPANExpMgn row per consecutive run of dtSE rows sharing ClientCode and
    ''' contract. SPAN margin comes from CalcSPAN in mode F, exposure from CalcExp and additional
    ''' exposure from CalcAddExpMgn. dtSE must be ordered by client and contract; a pair that
    ''' reappears after another pair yields a second row. Returns Nothing on any error.
    ''' </summary>
    Public Function CalcSpanExpSingleClient(ByVal dtSE As DataTable, ByVal sScripCol As String, ByVal sClCdCol As String, Optional ByVal bCalcSPAN As Boolean = True, Optional ByVal bLastRate4Exp As Boolean = False) As DataTable
        Try
            Dim adoTmp As New clsADO
            ' WHERE 1=0 returns no rows, giving an empty table with the column layout of
            ' spanexposuremgn to hold the results.
            Dim dtMarginData As DataTable = adoTmp.GetDataTable( _
                                                                    "SELECT clientcode, scripname, spanmgn, exposuremgn, addexpmgn" & _
                                                                    " FROM spanexposuremgn WITH (NOLOCK)" & _
                                                                    " WHERE 1=0", g_sSpanConnStr _
                                                                     )
            dtMarginData.TableName = "SPANExpMgn"

            Dim dtCont As DataTable
            ' Scratch table reused for each group and cleared before the next group starts.
            dtCont = CreateDT()
            Dim sPrevClCd As String = "", sPrevScrip As String = ""
            For i As Integer = 0 To dtSE.Rows.Count - 1
                Dim dr As DataRow = dtSE.Rows(i)
                Dim sContract As String = dr("contract").ToString()
                ' MINIFTY rows are grouped under NIFTY, so both land in one margin calculation and
                ' one output row.
                If sContract = "MINIFTY" Then
                    sContract = "NIFTY"
                End If
                ' A matching client and contract extends the current group; any change triggers
                ' the calculation for the group built so far.
                If sPrevClCd = dr("ClientCode").ToString() And sPrevScrip = sContract Then
                    Dim drCont As DataRow
                    drCont = dtCont.Rows.Add()
                    PopulateDR(drCont, dr)
                Else
                    ' Calc SPAN & Exp for previous contract
                    If dtCont.Rows.Count > 0 Then
                        ' The result row takes the previous group's client and contract, since the
                        ' current row already belongs to the next group.
                        Dim drNew As DataRow
                        drNew = dtMarginData.Rows.Add()
                        drNew("ClientCode") = sPrevClCd
                        drNew("ScripName") = sPrevScrip

                        If bCalcSPAN Then
                            ' With bCalcSPAN False only SPAN is zeroed; exposure and additional
                            ' exposure are still calculated, with bLastRate4Exp passed through.
                            drNew("SpanMgn") = CalcSPAN(dtCont, "F", False)
                        Else
                            drNew("SpanMgn") = 0
                        End If
                        drNew("ExposureMgn") = CalcExp(dtCont, bLastRate4Exp)
                        drNew("AddExpMgn") = CalcAddExpMgn(dtCont, bLastRate4Exp)
                    End If
                    ' Starts the new group with the current row after the old one has been
                    ' flushed.
                    sPrevClCd = dr("ClientCode").ToString()
                    sPrevScrip = sContract
                    dtCont.Clear()
                    Dim drCont As DataRow
                    drCont = dtCont.Rows.Add()
                    PopulateDR(drCont, dr)


                End If
            Next
            ' The last group has no following change of key, so it is flushed here after the loop.
            If dtCont.Rows.Count > 0 Then
                Dim drNew As DataRow
                drNew = dtMarginData.Rows.Add()
                drNew("ClientCode") = sPrevClCd
                drNew("ScripName") = sPrevScrip

                If bCalcSPAN Then
                    drNew("SpanMgn") = CalcSPAN(dtCont, "F", False)
                Else
                    drNew("SpanMgn") = 0
                End If
                drNew("ExposureMgn") = CalcExp(dtCont, bLastRate4Exp)
                drNew("AddExpMgn") = CalcAddExpMgn(dtCont, bLastRate4Exp)
                ' Marks all added result rows unchanged; it runs only when at least one group
                ' existed.
                dtMarginData.AcceptChanges()
            End If
            Return dtMarginData
        Catch ex As Exception
            ErrorLog(ex)
        End Try
        Return Nothing
    End Function
    ''' <summary>
    ''' Applies the same consecutive-run grouping for MCX, but takes the contract from Underlying
    ''' when that column exists, otherwise from contract, trimmed. Each group's margins come from
    ''' CalcMCXSPANNew in mode M. SPAN, tender, additional, special, ELM and delivery margins go
    ''' into a table shaped like spanexposuremgnMCX, and exposure is always set to 0.
    ''' </summary>
    Public Function CalcSpanExpSingleClientComm(ByVal dtSE As DataTable, ByVal sScripCol As String, ByVal sClCdCol As String, Optional ByVal bCalcSPAN As Boolean = True, Optional ByVal bLastRate4Exp As Boolean = False) As DataTable
        Try

            Dim adoTmp As New clsADO
            Dim dtMarginData As DataTable = adoTmp.GetDataTable( _
                "SELECT clientcode, scripname, spanmgn, TendMgn, AddMgn, SpecialMgn, exposuremgn, ELMMgn, DeliveryMgn" & _
                " FROM spanexposuremgnMCX WITH (NOLOCK)" & _
                " WHERE 1=0", g_sSpanConnStr _
                 )
            dtMarginData.TableName = "SPANExpMgn"

            Dim dtCont As DataTable
            dtCont = CreateDT()
            Dim sPrevClCd As String = "", sPrevScrip As String = ""
            For i As Integer = 0 To dtSE.Rows.Count - 1
                Dim dr As DataRow = dtSE.Rows(i)
                Dim sContract As String = ""

                ' If dtSE has neither column, the contract stays empty and rows group by client
                ' alone.
                If (dtSE.Columns.IndexOf("Underlying") <> -1) Then
                    sContract = dr("Underlying").ToString.Trim
                ElseIf (dtSE.Columns.IndexOf("contract") <> -1) Then
                    sContract = dr("contract").ToString.Trim
                End If

                If sContract = "MINIFTY" Then
                    sContract = "NIFTY"
                End If
                If sPrevClCd = dr("ClientCode").ToString() And sPrevScrip = sContract Then
                    Dim drCont As DataRow
                    drCont = dtCont.Rows.Add()
                    PopulateDR(drCont, dr)
                Else
                    ' Calc SPAN & Exp for previous contract
                    If dtCont.Rows.Count > 0 Then
                        Dim drNew As DataRow
                        drNew = dtMarginData.Rows.Add()
                        drNew("ClientCode") = sPrevClCd
                        drNew("ScripName") = sPrevScrip
                        Dim drC As DataRow = dtCont.Rows(0)
                        If bCalcSPAN Then
                            Dim objMargin As New FNOMargin
                            ' One call yields all six margin components written for the group.
                            objMargin = CalcMCXSPANNew(dtCont, "M")
                            drNew("SpanMgn") = objMargin.SPANMgn
                            drNew("TendMgn") = objMargin.TenderMgn
                            drNew("AddMgn") = objMargin.AddMgn
                            drNew("SpecialMgn") = objMargin.SpecialMgn
                            drNew("ELMMgn") = objMargin.ELMMgn
                            drNew("DeliveryMgn") = objMargin.DeliveryMgn


                        Else
                            ' Without the SPAN calculation only SpanMgn is set; the other margin
                            ' columns of the row are left unassigned.
                            drNew("SpanMgn") = 0

                        End If
                        ' Exposure is not calculated in this variant.
                        drNew("ExposureMgn") = 0
                    End If
                    sPrevClCd = dr("ClientCode").ToString()
                    sPrevScrip = sContract
                    dtCont.Clear()
                    Dim drCont As DataRow
                    drCont = dtCont.Rows.Add()
                    PopulateDR(drCont, dr)


                End If
            Next
            ' Flushes the final group, as in CalcSpanExpSingleClient.
            If dtCont.Rows.Count > 0 Then
                Dim drNew As DataRow
                drNew = dtMarginData.Rows.Add()
                drNew("ClientCode") = sPrevClCd
                drNew("ScripName") = sPrevScrip

                If bCalcSPAN Then

                    Dim objMargin As New FNOMargin
                    objMargin = CalcMCXSPANNew(dtCont, "M")
                    drNew("SpanMgn") = objMargin.SPANMgn
                    drNew("TendMgn") = objMargin.TenderMgn
                    drNew("AddMgn") = objMargin.AddMgn
                    drNew("SpecialMgn") = objMargin.SpecialMgn
                    drNew("ELMMgn") = objMargin.ELMMgn
                    drNew("DeliveryMgn") = objMargin.DeliveryMgn

                Else
                    drNew("SpanMgn") = 0
                End If
                drNew("ExposureMgn") = 0
                dtMarginData.AcceptChanges()
            End If
            Return dtMarginData
        Catch ex As Exception
            ErrorLog(ex)
        End Try
        Return Nothing
    End Function
    ''' <summary>
    ''' Applies the same consecutive client and contract grouping for NCDEX and computes SPAN
    ''' through CalcSPAN in mode NX. Exposure, tender, additional and special margins come from
    ''' CalcExpComm in mode NX, which runs even when bCalcSPAN is False.
    ''' </summary>
    Public Function CalcSpanExpSingleClientNCDEXComm(ByVal dtSE As DataTable, ByVal sScripCol As String, ByVal sClCdCol As String, Optional ByVal bCalcSPAN As Boolean = True, Optional ByVal bLastRate4Exp As Boolean = False) As DataTable
        Try

            Dim adoTmp As New clsADO
            ' Empty result table shaped by spanexposuremgn, including the commodity margin
            ' columns.
            Dim dtMarginData As DataTable = adoTmp.GetDataTable( _
                "SELECT clientcode, scripname, spanmgn, exposuremgn, TenderMgn, AddMgn, SpecialMgn" & _
                " FROM spanexposuremgn WITH (NOLOCK)" & _
                " WHERE 1=0", g_sSpanConnStr _
                 )
            dtMarginData.TableName = "SPANExpMgn"

            Dim dtCont As DataTable
            dtCont = CreateDT()
            Dim sPrevClCd As String = "", sPrevScrip As String = ""
            For i As Integer = 0 To dtSE.Rows.Count - 1
                Dim dr As DataRow = dtSE.Rows(i)
                Dim sContract As String = dr("contract").ToString()
                If sContract = "MINIFTY" Then
                    sContract = "NIFTY"
                End If

                If sPrevClCd = dr("ClientCode").ToString() And sPrevScrip = sContract Then
                    Dim drCont As DataRow
                    drCont = dtCont.Rows.Add()
                    PopulateDR(drCont, dr)
                Else
                    ' Calc SPAN & Exp for previous contract
                    If dtCont.Rows.Count > 0 Then
                        Dim drNew As DataRow
                        drNew = dtMarginData.Rows.Add()
                        drNew("ClientCode") = sPrevClCd
                        drNew("ScripName") = sPrevScrip

                        If bCalcSPAN Then
                            drNew("SpanMgn") = CalcSPAN(dtCont, "NX", False)
                        Else
                            drNew("SpanMgn") = 0
                        End If
                        Dim objMargin As New FNOMargin
                        ' One call supplies exposure, tender, additional and special margins for
                        ' the group.
                        objMargin = CalcExpComm(dtCont, "NX", bLastRate4Exp)
                        drNew("ExposureMgn") = objMargin.ExpMgn
                        drNew("TenderMgn") = objMargin.TenderMgn
                        drNew("AddMgn") = objMargin.AddMgn
                        drNew("SpecialMgn") = objMargin.SpecialMgn
                    End If
                    sPrevClCd = dr("ClientCode").ToString()
                    sPrevScrip = sContract
                    dtCont.Clear()
                    Dim drCont As DataRow
                    drCont = dtCont.Rows.Add()
                    PopulateDR(drCont, dr)

                End If
            Next
            ' The last group is flushed after the loop, since no later row ends it.
            If dtCont.Rows.Count > 0 Then
                Dim drNew As DataRow
                drNew = dtMarginData.Rows.Add()
                drNew("ClientCode") = sPrevClCd
                drNew("ScripName") = sPrevScrip

                If bCalcSPAN Then
                    drNew("SpanMgn") = CalcSPAN(dtCont, "NX", False)
                Else
                    drNew("SpanMgn") = 0
                End If
                Dim objMargin As New FNOMargin
                objMargin = CalcExpComm(dtCont, "NX", bLastRate4Exp)
                drNew("ExposureMgn") = objMargin.ExpMgn
                drNew("TenderMgn") = objMargin.TenderMgn
                drNew("AddMgn") = objMargin.AddMgn
                drNew("SpecialMgn") = objMargin.SpecialMgn
                dtMarginData.AcceptChanges()
            End If
            Return dtMarginData
        Catch ex As Exception
            ErrorLog(ex)
        End Try
        Return Nothing
    End Function

End Module
