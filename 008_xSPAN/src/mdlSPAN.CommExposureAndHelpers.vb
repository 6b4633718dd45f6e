' Computes exposure-style margins and related figures for commodity and currency portfolios.
' CalcExpComm sorts a portfolio table and groups its rows by expiry. It reads per-contract rates
' from the shared g_htRiskArrays table and sums absolute quantity × price × rate into an
' FNOMargin. CalcSpanExp and CalcSpanExpSingleClientCurr read position rows and gather each
' consecutive run of one client and contract into a CreateDT-shaped table, then record a SPAN and
' an exposure amount per run. CalcInterMonSpread reads the g_htUnderlyingDetails table that
' Underlying2Memory fills, and uses a multiplier of 1 when a key is absent. CalcFNOM2M queries
' daily positions to value a rate move.
Imports ClassLibrary
Imports System.IO.Compression
Imports ClassLibrary.mdlCommon
Imports System.Text
Imports xHawkEyeStructures.Custom

Partial Public Module mdlSPAN

    ''' <summary>
    ''' Calculates and returns various Exposure Margins for Custom/Sorted Portfolio
    ''' </summary>
    Private Function CalcExpComm(ByVal dt As DataTable, ByVal sType As String, Optional ByVal bLastRate4Exp As Boolean = False) As FNOMargin
        Try
            ' Setting the sort also changes the caller's DefaultView, because the table is passed
            ' by reference. Rows are then processed in ascending OptType order from the sorted
            ' copy.
            dt.DefaultView.Sort = String.Format("{0} {1}", "OptType", "ASC")
            dt = dt.DefaultView.ToTable
            ' Holds one HedgedExp per distinct expiry string. SortedList orders its keys with the
            ' default string comparer, so later index-based loops follow the expiry text order,
            ' not necessarily calendar order.
            Dim htExp As New SortedList
            Dim dblExpMarginShort As Double = 0
            Dim dblExpMarginLong As Double = 0
            Dim dblTenderMarginShort As Double = 0
            Dim dblTenderMarginLong As Double = 0
            Dim dblAddlMarginShort As Double = 0
            Dim dblAddlMarginLong As Double = 0
            Dim dblSplMarginShort As Double = 0
            Dim dblSplMarginLong As Double = 0
            Dim dblDeliveryMarginLong As Double = 0
            Dim dblDeliveryMarginShort As Double = 0
            Dim dblConcentrationMarginShort As Double = 0
            Dim dblConcentrationMarginLong As Double = 0

            Dim dblForwardIncrementalMarginShort As Double = 0
            Dim dblForwardIncrementalMarginLong As Double = 0
            Dim dblForwardInitialMarginShort As Double = 0
            Dim dblForwardInitialMarginLong As Double = 0
            Dim dblUnidirectionalMarginShort As Double = 0
            Dim dblUnidirectionalMarginLong As Double = 0
            Dim dblLongQty As Integer
            Dim dblShortQty As Integer
            Dim strContract As String
            Dim strExpiry As String
            Dim intQty As Integer
            Dim strKey As String
            Dim dblLongQtyExp As Double
            Dim dblShortQtyExp As Double
            ' Declared outside the row loop, so after the loop it holds the rate from the last row
            ' processed. That single value is the rate applied to every expiry in the exposure
            ' total.
            Dim sngExpMarginLong As Single
            For iCtr As Integer = 0 To dt.Rows.Count - 1
                Dim dr = dt.Rows(iCtr)
                Dim sngAddLMarginLong As Single = 0
                Dim sngAddLMarginShort As Single = 0
                Dim sngPriceLong As Single = 0
                Dim sngSpCashMarginLong As Single = 0
                Dim sngSpCashMarginShort As Single = 0
                Dim sngTenderMarginLong As Single = 0
                Dim _drBE As RAD
                Dim _hspLong As HedgedExp
                Dim _dblDeliveryMarginLong As Double = 0
                Dim _dblDeliveryMarginShort As Double = 0
                Dim _dblConcentrationMarginLong As Double = 0
                Dim _dblForwardIncrementalMarginLong As Double = 0
                Dim _dblForwardInitialMarginLong As Double = 0
                Dim _dblUnidirectionalMarginLong As Double = 0

                strContract = dr.Item("Contract").ToString
                strExpiry = dr.Item("Expiry").ToString
                intQty = CInt(dr.Item("Qty"))
                ' Builds the risk-array key. For contract "ABC", expiry "X" and type "NX", the key
                ' is "ABCXNX0". Any type other than NX or DG keeps the underscore form "ABC_X" +
                ' type + "0".
                strKey = String.Concat(strContract, "_", strExpiry, sType, "0")
                If sType = "NX" Then
                    strKey = strContract & strExpiry & sType & "0"
                ElseIf sType = "DG" Then
                    strKey = strContract & strExpiry & sType & "0"
                End If

                ' When the key is missing, every rate and the price stay 0 and only the exposure
                ' rate falls back to 0.03. In that case, with bLastRate4Exp False, OrgPrice is 0
                ' and the expiry adds nothing to any total.
                If g_htRiskArrays.ContainsKey(strKey) Then
                    _drBE = DirectCast(g_htRiskArrays.Item(strKey), RAD)
                    sngExpMarginLong = _drBE.NCDEXExpMgn
                    sngAddLMarginLong = _drBE.AddLong
                    sngAddLMarginShort = _drBE.AddShort
                    sngTenderMarginLong = _drBE.TenderMgn
                    sngPriceLong = _drBE.Price
                    sngSpCashMarginLong = _drBE.SpCashMarginLong
                    sngSpCashMarginShort = _drBE.SpCashMarginShort
                    _dblDeliveryMarginLong = _drBE.DeliveryLongMgn
                    _dblDeliveryMarginShort = _drBE.DeliveryShortMgn
                    _dblConcentrationMarginLong = _drBE.Concentrationmgn
                    _dblForwardIncrementalMarginLong = _drBE.ForwardIncrementalmgn
                    _dblForwardInitialMarginLong = _drBE.ForwardInitialmgn
                    _dblUnidirectionalMarginLong = _drBE.Unidirectionalmgn
                Else
                    sngExpMarginLong = 0.03
                End If

                ' A positive quantity counts as long and anything else as short. A zero quantity
                ' goes to the short branch but changes nothing.
                If intQty > 0 Then
                    dblLongQty = dblLongQty + intQty
                Else
                    dblShortQty = dblShortQty + intQty
                End If
                ' When rows share an expiry, their quantities are summed and the price is
                ' overwritten by the latest row's. The rate fields keep the values set when the
                ' first row of that expiry created the entry.
                If htExp.ContainsKey(strExpiry) Then
                    _hspLong = DirectCast(htExp.Item(strExpiry), HedgedExp)
                    _hspLong.OrgQty = _hspLong.OrgQty + intQty
                    _hspLong.Qty = _hspLong.OrgQty
                    If bLastRate4Exp Then
                        _hspLong.OrgPrice = Conv2Sng(dr.Item("LastRate"))
                    Else
                        _hspLong.OrgPrice = sngPriceLong
                    End If

                    ' The modified entry is stored back into the list so the change holds even if
                    ' HedgedExp is a structure copied out by DirectCast.
                    htExp.Item(strExpiry) = _hspLong
                Else
                    Dim hspLong As New HedgedExp
                    hspLong.OrgQty = intQty
                    hspLong.Qty = intQty
                    If bLastRate4Exp Then
                        hspLong.OrgPrice = Conv2Sng(dr.Item("LastRate"))
                    Else
                        hspLong.OrgPrice = sngPriceLong
                    End If

                    hspLong.TenderMgn = sngTenderMarginLong
                    hspLong.AddlLongMgn = sngAddLMarginLong
                    hspLong.AddlShortMgn = sngAddLMarginShort
                    hspLong.SplLongMgn = sngSpCashMarginLong
                    hspLong.SplShortMgn = sngSpCashMarginShort
                    hspLong.DeliveryLongMgn = _dblDeliveryMarginLong
                    hspLong.DeliveryShortMgn = _dblDeliveryMarginShort
                    hspLong.Concentrationmgn = _dblConcentrationMarginLong
                    hspLong.ForwardIncrementalmgn = _dblForwardIncrementalMarginLong
                    hspLong.ForwardInitialmgn = _dblForwardInitialMarginLong
                    hspLong.Unidirectionalmgn = _dblUnidirectionalMarginLong

                    htExp.Add(strExpiry, hspLong)
                End If

            Next

            If htExp.Count > 0 Then

                Dim hspLong As New HedgedExp
                ' Offsetting pass. Each expiry with zero tender margin is paired, in index order,
                ' with later zero-tender expiries of opposite sign. The smaller absolute quantity
                ' is removed from both, and the amount is added to HedgedQty on each side.
                For i As Integer = 0 To htExp.Count - 1

                    hspLong = DirectCast(htExp.GetByIndex(i), HedgedExp)

                    If hspLong.TenderMgn = 0 Then
                        For iCtr As Integer = i + 1 To htExp.Count - 1
                            Dim hspShort As HedgedExp = DirectCast(htExp.GetByIndex(iCtr), HedgedExp)
                            If hspShort.TenderMgn = 0 Then
                                ' Uses non-short-circuit And, so both comparisons are always
                                ' evaluated. A zero quantity on either side gives False, so that
                                ' pair is not offset.
                                Dim bOffSet As Boolean = (hspLong.Qty > 0 And hspShort.Qty < 0) OrElse (hspLong.Qty < 0 And hspShort.Qty > 0)
                                If bOffSet Then
                                    ' Example: the current entry holds +10 and a later one holds
                                    ' -4. lQty becomes 4, the current entry drops to +6, the later
                                    ' one reaches 0, and both HedgedQty values grow by 4.
                                    Dim lQty As Integer = CInt(Math.Min(Math.Abs(hspLong.Qty), Math.Abs(hspShort.Qty)))
                                    If hspLong.Qty > 0 Then
                                        hspLong.Qty = hspLong.Qty - lQty
                                    Else
                                        hspLong.Qty = hspLong.Qty + lQty
                                    End If
                                    If hspShort.Qty > 0 Then
                                        hspShort.Qty = hspShort.Qty - lQty
                                    Else
                                        hspShort.Qty = hspShort.Qty + lQty
                                    End If
                                    hspLong.HedgedQty = hspLong.HedgedQty + lQty
                                    hspShort.HedgedQty = hspShort.HedgedQty + lQty
                                End If

                                ' The later entry is written back after every comparison, so when
                                ' the outer loop reaches it, it starts from its reduced Qty.
                                hspShort.OpenQty = hspShort.Qty
                                htExp.Item(htExp.GetKey(iCtr)) = hspShort
                                ' Stops scanning further expiries once the current entry is fully
                                ' offset, because nothing is left to match.
                                If hspLong.Qty = 0 Then
                                    Exit For
                                End If
                            End If
                        Next
                    End If
                    ' Entries skipped because of a nonzero tender margin keep OpenQty equal to
                    ' their unchanged Qty.
                    hspLong.OpenQty = hspLong.Qty
                    htExp.Item(htExp.GetKey(i)) = hspLong
                Next

                hspLong = DirectCast(htExp.GetByIndex(0), HedgedExp)
                Dim bLongFirst As Boolean = hspLong.OrgQty > 0        'Checks whether the 1st entry is Long.

                Dim iStart As Integer
                Dim iEnd As Integer
                For iCtr As Integer = 0 To htExp.Count - 1
                    Dim hspLong1 = DirectCast(htExp.GetByIndex(iCtr), HedgedExp)

                    ' All amounts use OrgQty, the gross quantity before offsetting, so the hedging
                    ' pass above does not change them. Example: OrgQty -5, price 100 and rate 0.03
                    ' give 15.
                    dblExpMarginShort = dblExpMarginShort + (Math.Abs(hspLong1.OrgQty) * hspLong1.OrgPrice * sngExpMarginLong)
                    dblTenderMarginShort = dblTenderMarginShort + (Math.Abs(hspLong1.OrgQty) * hspLong1.OrgPrice * hspLong1.TenderMgn)
                    dblConcentrationMarginShort = dblConcentrationMarginShort + (Math.Abs(hspLong1.OrgQty) * hspLong1.OrgPrice * hspLong1.Concentrationmgn)
                    dblForwardIncrementalMarginShort = dblForwardIncrementalMarginShort + (Math.Abs(hspLong1.OrgQty) * hspLong1.OrgPrice * hspLong1.ForwardIncrementalmgn)
                    dblForwardInitialMarginShort = dblForwardInitialMarginShort + (Math.Abs(hspLong1.OrgQty) * hspLong1.OrgPrice * hspLong1.ForwardInitialmgn)
                    dblUnidirectionalMarginShort = dblUnidirectionalMarginShort + (Math.Abs(hspLong1.OrgQty) * hspLong1.OrgPrice * hspLong1.Unidirectionalmgn)
                    ' For NX, the side-specific additional and delivery rates apply. For other
                    ' types, the side-specific additional and special rates apply. The sign of
                    ' OrgQty picks the long or short rate.
                    If sType = "NX" Then
                        If hspLong1.OrgQty > 0 Then
                            dblAddlMarginShort = dblAddlMarginShort + (Math.Abs(hspLong1.OrgQty) * hspLong1.OrgPrice * hspLong1.AddlLongMgn)
                        Else
                            dblAddlMarginShort = dblAddlMarginShort + (Math.Abs(hspLong1.OrgQty) * hspLong1.OrgPrice * hspLong1.AddlShortMgn)
                        End If
                        If hspLong1.OrgQty > 0 Then
                            dblDeliveryMarginShort = dblDeliveryMarginShort + (Math.Abs(hspLong1.OrgQty) * hspLong1.OrgPrice * hspLong1.DeliveryLongMgn)
                        Else
                            dblDeliveryMarginShort = dblDeliveryMarginShort + (Math.Abs(hspLong1.OrgQty) * hspLong1.OrgPrice * hspLong1.DeliveryShortMgn)
                        End If
                    Else
                        If hspLong1.OrgQty > 0 Then
                            dblAddlMarginShort = dblAddlMarginShort + (Math.Abs(hspLong1.OrgQty) * hspLong1.OrgPrice * hspLong1.AddlLongMgn)
                            dblSplMarginShort = dblSplMarginShort + (Math.Abs(hspLong1.OrgQty) * hspLong1.OrgPrice * hspLong1.SplLongMgn)
                        Else
                            dblAddlMarginShort = dblAddlMarginShort + (Math.Abs(hspLong1.OrgQty) * hspLong1.OrgPrice * hspLong1.AddlShortMgn)
                            dblSplMarginShort = dblSplMarginShort + (Math.Abs(hspLong1.OrgQty) * hspLong1.OrgPrice * hspLong1.SplShortMgn)
                        End If
                    End If

                Next

            End If
            ' Appends the exposure total and the last exposure rate as comma-separated values to
            ' the module's log buffer m_sbLog.
            m_sbLog.Append("," & dblExpMarginShort & "," & sngExpMarginLong & vbCrLf)
            ' The result carries the exposure, tender, additional and special totals.
            Dim _fnom As New FNOMargin
            _fnom.ExpMgn = dblExpMarginShort
            _fnom.TenderMgn = dblTenderMarginShort
            _fnom.AddMgn = dblAddlMarginShort
            _fnom.SpecialMgn = dblSplMarginShort
            Return _fnom
        Catch ex As Exception
            ' After logging, control leaves the function without a Return, so the caller receives
            ' the default value of FNOMargin.
            Call ErrorLog(ex)
        End Try
    End Function

    ''' <summary>
    ''' Creates DataTable strucure which is required when inserting scrips into Custom/Sorted portfolio
    ''' </summary>
    Private Function CreateDT() As DataTable
        ' Supplies the Contract, OptType, Expiry, Qty and LastRate columns that CalcExpComm reads,
        ' plus client and exchange fields.
        Try
            Dim _dt As New DataTable
            _dt.Columns.Add("ClientCode", GetType(String))
            _dt.Columns.Add("Contract", GetType(String))
            _dt.Columns.Add("OptType", GetType(String))
            _dt.Columns.Add("Expiry", GetType(String))
            _dt.Columns.Add("StrikePrice", GetType(Single))
            _dt.Columns.Add("Qty", GetType(Int32))
            _dt.Columns.Add("LastRate", GetType(Single))
            _dt.Columns.Add("Exch", GetType(String))
            _dt.Columns.Add("ExchType", GetType(String))

            Return _dt
        Catch ex As Exception
            Call ErrorLog(ex)
        End Try
    End Function

    ''' <summary>
    ''' Creates DataTable strucure which is required when inserting scrips into Tur/Sorted portfolio
    ''' </summary>
    Private Function CreateDTTM() As DataTable
        ' Same layout as CreateDT, with a TMCode column added after ClientCode and no Exch or
        ' ExchType columns.
        Try
            Dim _dt As New DataTable
            _dt.Columns.Add("ClientCode", GetType(String))
            _dt.Columns.Add("TMCode", GetType(String))
            _dt.Columns.Add("Contract", GetType(String))
            _dt.Columns.Add("OptType", GetType(String))
            _dt.Columns.Add("Expiry", GetType(String))
            _dt.Columns.Add("StrikePrice", GetType(Single))
            _dt.Columns.Add("Qty", GetType(Int32))
            _dt.Columns.Add("LastRate", GetType(Single))

            Return _dt
        Catch ex As Exception
            Call ErrorLog(ex)
        End Try
    End Function

    ''' <summary>
    ''' Creates DataTable strucure which is required when inserting scrips into Dealer Position
    ''' </summary>
    Private Function CreateDTDW() As DataTable
        ' Same layout as CreateDTTM, with DealerCode in place of TMCode.
        Try
            Dim _dt As New DataTable
            _dt.Columns.Add("ClientCode", GetType(String))
            _dt.Columns.Add("DealerCode", GetType(String))
            _dt.Columns.Add("Contract", GetType(String))
            _dt.Columns.Add("OptType", GetType(String))
            _dt.Columns.Add("Expiry", GetType(String))
            _dt.Columns.Add("StrikePrice", GetType(Single))
            _dt.Columns.Add("Qty", GetType(Int32))
            _dt.Columns.Add("LastRate", GetType(Single))

            Return _dt
        Catch ex As Exception
            Call ErrorLog(ex)
        End Try
    End Function

    ''' <summary>
    ''' Calculates and returns the M2M between 2 rates for the specified contract & Expiry
    ''' </summary>
    Public Function CalcFNOM2M(ByVal sContract As String, ByVal iExpiry As Integer, ByVal sngLastRate As Single, ByVal sngPrevRate As Single) As DataTable
        ' Created before the Try, so a failed query returns an empty table rather than Nothing.
        Dim dtTemp As New DataTable
        Try
            Dim _clsADO As New clsADO
            ' The rate difference is rounded to 2 places and inlined as the multiplier. For
            ' example, rates 105.456 and 100 give Qty*5.46. Single quotes in the contract are
            ' doubled, and the expiry is converted from seconds since 1980 to dd-MMM-yy text for
            ' the comparison.
            Dim sSQL As String = "SELECT clientcode, scripname, expiry, Qty*" & Math.Round(sngLastRate - sngPrevRate, 2) & " M2M" & _
                                 " FROM (SELECT ClientCode, scripcodense ScripName, dbo.dton(Expiry) Expiry , sum(bod + CASE WHEN BuySell=0 THEN 0 ELSE ((BuySell+4)/BuySell-4) * TradeQty END)" & _
                                 " Qty FROM clientpositiondaily WHERE scripcodense='" & Replace(sContract, "'", "''") & "' and expiry='" & SecondsFrom1980ToDt(iExpiry).ToString("dd-MMM-yy") & "' GROUP BY clientcode, scripcodense, expiry) as t" & _
                                 " WHERE Qty<>0"

            dtTemp = _clsADO.GetDataTable(sSQL, g_sSpanConnStr)
        Catch ex As Exception
            Call ErrorLog(ex)
        End Try

        Return dtTemp
    End Function

    ''' <summary>
    ''' Calculates the Exposure Margin for all scrips order by the client
    ''' </summary>
    ''' <param name="Seg">Indicates the exchange for which this proc has to be called</param>
    Public Function CalcSpanExp(Optional bCalcSPAN As Boolean = True, Optional bLastRate4Exp As Boolean = False, Optional ByVal Seg As ExchSegment = ExchSegment.NCDEX) As DataTable
        Try
            Dim _clsADO As New clsADO
            ' The stored procedure receives the segment as an integer parameter and supplies the
            ' position rows grouped below.
            _clsADO.BuildNewSQLCommand("Proc_DataForSPANExp")
            _clsADO.AddParameterToSQLCommand(SqlDbType.Int, "@Seg", Seg, ParameterDirection.Input)
            Dim dtData As DataTable = _clsADO.GetDataTableFromSP(g_sSpanConnStr)
            ' The WHERE 1=0 query returns no rows and only gives dtExp the column layout that the
            ' XML save expects.
            Dim dtExp As DataTable = _clsADO.GetDataTable("SELECT clientcode, scripname, spanmgn, exposuremgn, TendMgn, AddMgn, SpecialMgn, ELMMgn, DeliveryMgn, Seg FROM spanexposuremgnNEW WITH (NOLOCK) WHERE 1=0", g_sSpanConnStr)   'Table is used just to create Column for XML call
            dtExp.TableName = "SPANExpMgn"
            Dim _dtCustom As DataTable = CreateDT()
            Dim strClientCode As String = ""
            Dim strContract As String = ""
            ' Grouping depends on row order. Only consecutive rows with the same client and
            ' contract form one group, so unsorted input produces several result rows for the same
            ' pair.
            For i As Integer = 0 To dtData.Rows.Count - 1
                Dim dr As DataRow = dtData.Rows(i)
                Dim strCurrContract As String = dr.Item("contract").ToString()
                ' MINIFTY rows are folded into NIFTY, so both fall into one group and are margined
                ' together.
                If strCurrContract = "MINIFTY" Then strCurrContract = "NIFTY"
                If strClientCode = dr.Item("ClientCode").ToString AndAlso strContract = strCurrContract Then
                    Dim drCustom As DataRow = _dtCustom.Rows.Add
                    PopulateDR(drCustom, dr)
                Else
                    ' A change of client or contract closes the previous group. That group is
                    ' margined before the working table is cleared and restarted with the current
                    ' row.
                    If _dtCustom.Rows.Count > 0 Then

                        Dim drExp As DataRow = dtExp.Rows.Add
                        drExp.Item("ClientCode") = strClientCode
                        drExp.Item("ScripName") = strContract
                        If bCalcSPAN Then
                            ' Only SpanMgn and ExposureMgn are filled. The other columns in the
                            ' result row remain DBNull.
                            drExp.Item("SpanMgn") = CalcSPAN(_dtCustom, "", False)
                        Else
                            drExp.Item("SpanMgn") = 0
                        End If
                        drExp.Item("ExposureMgn") = CalcExp(_dtCustom, bLastRate4Exp)
                    End If

                    strClientCode = dr.Item("ClientCode").ToString
                    strContract = strCurrContract
                    _dtCustom.Clear()
                    Dim drCustom As DataRow = _dtCustom.Rows.Add
                    PopulateDR(drCustom, dr)
                End If
            Next
            ' The last group never meets a changing row inside the loop, so it is flushed here.
            If _dtCustom.Rows.Count > 0 Then

                Dim drExp As DataRow = dtExp.Rows.Add
                drExp.Item("ClientCode") = strClientCode
                drExp.Item("ScripName") = strContract
                If bCalcSPAN Then
                    drExp.Item("SpanMgn") = CalcSPAN(_dtCustom, "", False)
                Else
                    drExp.Item("SpanMgn") = 0
                End If
                drExp.Item("ExposureMgn") = CalcExp(_dtCustom, bLastRate4Exp)
                dtExp.AcceptChanges()
            End If

            ' Saves all result rows through the named stored procedure before returning them. If
            ' anything in the method throws, the error is logged and Nothing is returned.
            mdlCommon.SaveThruXML(dtExp, "Proc_UpdateSPANExpMgnXML", "@SPANExpMgn")
            Return dtExp
        Catch ex As Exception
            Call ErrorLog(ex)
            Return Nothing
        End Try
    End Function

    ''' <summary>
    ''' The single Object parameter fits a timer or thread-pool callback signature. The state
    ''' argument is not read.
    ''' </summary>
    Public Sub Underlying2Memory(ByVal state As Object)
        Try
            ' Clears the shared table first, so entries for names no longer in the scrip master
            ' are dropped.
            g_htUnderlyingDetails.Clear()
            Dim _clsADO As New clsADO
            ' PDE and GND are computed in SQL as the ratio of each numerator column to its
            ' denominator column. Names are trimmed there, and expiry and lot size are selected as
            ' well.
            Dim sSQL As String = "select s.scripcode,rtrim(ltrim(name))  Name  , convert(varchar,dbo.ntod(s.expiry),113) Expiry, " & _
                " s.Price_Numerator / s.Price_Denominator PDE," & _
                "s.General_Numerator /s.General_Denominator GND  ,mktlot lot_Size from  scripmasterNCDEX s with(nolock)   "

            Dim _dt As DataTable = _clsADO.GetDataTable(sSQL, g_sSpanConnStr)
            If _dt IsNot Nothing AndAlso _dt.Rows.Count > 0 Then
                For i As Integer = 0 To _dt.Rows.Count - 1 Step 1
                    If g_htUnderlyingDetails.Contains(_dt.Rows(i).Item("name").ToString.ToUpper) = False Then
                        Dim _UD As New UnderlyingDetails
                        _UD.PDE = Conv2Sng(_dt.Rows(i).Item("PDE"))
                        _UD.GND = Conv2Sng(_dt.Rows(i).Item("GND"))
                        ' Keys are the upper-cased, trimmed name with "_NM" appended. When several
                        ' rows share a name, each later row replaces the earlier entry, so the
                        ' last row read wins.
                        If g_htUnderlyingDetails.Contains(_dt.Rows(i).Item("name").ToString.ToUpper.Trim & "_NM") = False Then
                            g_htUnderlyingDetails.Add(_dt.Rows(i).Item("name").ToString.ToUpper.Trim & "_NM", _UD)
                        Else
                            g_htUnderlyingDetails.Item(_dt.Rows(i).Item("name").ToString.ToUpper.Trim & "_NM") = _UD
                        End If
                    End If
                Next
            End If
        Catch ex As Exception
            ErrorLog(ex)
        End Try
    End Sub

    ''' <summary>
    ''' Calculate the Intramonth spreads with Active far the spot applicable
    ''' </summary>
    ''' <param name="sContract">Underlying Contract for which the spreads to be calcculated</param>
    ''' <param name="htExpiry">Hashtable conatiang Expiry as key and Qty as value</param>
    ''' <returns>Returns double value of Intramonth spreads  to be added</returns>
    Private Function CalcInterMonSpread(ByVal sContract As String, ByVal htExpiry As Hashtable, Optional ByVal sType As String = "") As Double
        ' Returns 0, the Double default, when the contract-details key is missing, the spread
        ' quantity is not positive, or an error is logged.
        Try
            Dim _dblIMS As Single
            Dim dblLongQty As Single
            Dim dblShortQty As Single
            Dim dicExp As IDictionaryEnumerator = htExpiry.GetEnumerator
            Dim _entry As DictionaryEntry
            ' Splits the per-expiry quantities into a long total (positive values) and a short
            ' total (zero or negative values).
            While dicExp.MoveNext

                _entry = DirectCast(dicExp.Current, DictionaryEntry)
                If CDbl(_entry.Value) > 0 Then
                    dblLongQty = dblLongQty + CSng(_entry.Value)
                Else
                    dblShortQty = dblShortQty + CSng(_entry.Value)
                End If
            End While

            Dim lPDE As Single = 1
            Dim lKey As String = ""
            Dim _trgtArr() As String
            lKey = sContract
            ' For types E, NX and NTM, the PDE lookup uses the "_NM" key that Underlying2Memory
            ' stores. Other types look up the contract name alone, which falls back to PDE 1
            ' unless such a key exists.
            If sType = "E" OrElse sType = "NX" OrElse sType = "NTM" Then
                lKey &= "_NM"
            End If

            If g_htUnderlyingDetails.Contains(lKey.ToUpper) Then
                Dim _ud As New UnderlyingDetails
                _ud = DirectCast(g_htUnderlyingDetails.Item(lKey.ToUpper), UnderlyingDetails)
                lPDE = _ud.PDE
            Else
                ReDim _trgtArr(g_htUnderlyingDetails.Count - 1)
                g_htUnderlyingDetails.Keys.CopyTo(_trgtArr, 0)
            End If

            ' The spreadable quantity is the smaller of the long total and the absolute short
            ' total. Example: {+10, -4, -3} gives long 10, short -7, so 7.
            _dblIMS = Math.Min(dblLongQty, dblShortQty * -1)

            ' The MINIFTY-to-NIFTY rename happens after the PDE lookup, so PDE is found under the
            ' original name while contract details use NIFTY.
            If sContract = "MINIFTY" Then sContract = "NIFTY"
            If sType = "MC" Then lPDE = 1
            lKey = sContract & "_" & sType
            ' These types key contract details by contract alone. Any other type uses contract +
            ' "_" + type.
            If sType = "F" OrElse sType = "C" OrElse sType = "MC" OrElse sType = "E" OrElse sType = "X" OrElse sType = "BU" OrElse sType = "NTM" Then lKey = sContract
            If g_htContractDetails.ContainsKey(lKey) And _dblIMS > 0 Then
                Dim _cd As New ContractDetails
                _cd = DirectCast(g_htContractDetails.Item(lKey), ContractDetails)

                ' Example: IntraSpreads 50, PDE 10 and spread quantity 7 give 3500.
                Return _cd.IntraSpreads * lPDE * _dblIMS
            End If
        Catch ex As Exception
            Call ErrorLog(ex)
        End Try
    End Function

    ''' <summary>
    ''' Calculates and returns the SPAN & Exposure Margins for Single Client Single Contravt
    ''' </summary>
    Public Function CalcSpanExpSingleClientCurr(ByVal dtSE As DataTable, ByVal sScripCol As String, ByVal sClCdCol As String, Optional bCalcSPAN As Boolean = True, Optional bLastRate4Exp As Boolean = False, Optional ByVal MsgCd As xCommonStruct.mdlStructures1.MessageCodes = xCommonStruct.mdlStructures1.MessageCodes.mtCMDelv8) As DataTable
        Try

            ' The default message code is mtCMDelv8, which selects type "X". Any other code uses
            ' "C". The chosen type is passed to both SPAN and exposure calculations.
            Dim strType As String = "C"
            If MsgCd = xCommonStruct.mdlStructures1.MessageCodes.mtCMDelv8 Then
                strType = "X"
            End If
            Dim _clsADO As New clsADO
            ' Uses an empty query on spanexposuremgn only to get the four result columns. This
            ' method returns its results without saving them.
            Dim dtExp As DataTable = _clsADO.GetDataTable("SELECT clientcode, scripname, spanmgn, exposuremgn FROM spanexposuremgn WITH (NOLOCK) WHERE 1=0", g_sSpanConnStr)   'Table is used just to create Column for XML call
            dtExp.TableName = "SPANExpMgn"
            Dim _dtCustom As DataTable = CreateDT()
            Dim strClientCode As String = ""
            Dim strContract As String = ""

            ' Groups consecutive rows by ClientCode and contract as CalcSpanExp does, reading
            ' those fixed column names from dtSE.
            For i As Integer = 0 To dtSE.Rows.Count - 1
                Dim dr As DataRow = dtSE.Rows(i)
                Dim strCurrContract As String = dr.Item("contract").ToString()
                If strCurrContract = "MINIFTY" Then strCurrContract = "NIFTY"
                If strClientCode = dr.Item("ClientCode").ToString AndAlso strContract = strCurrContract Then
                    Dim drCustom As DataRow = _dtCustom.Rows.Add
                    PopulateDR(drCustom, dr)
                Else
                    If _dtCustom.Rows.Count > 0 Then
                        Dim drExp As DataRow = dtExp.Rows.Add
                        drExp.Item("ClientCode") = strClientCode
                        drExp.Item("ScripName") = strContract
                        If bCalcSPAN Then
                            drExp.Item("SpanMgn") = CalcSPAN(_dtCustom, strType, False)
                        Else
                            drExp.Item("SpanMgn") = 0
                        End If
                        drExp.Item("ExposureMgn") = CalcExpCurr(_dtCustom, bLastRate4Exp, strType)
                    End If

                    strClientCode = dr.Item("ClientCode").ToString
                    strContract = strCurrContract
                    _dtCustom.Clear()
                    Dim drCustom As DataRow = _dtCustom.Rows.Add
                    PopulateDR(drCustom, dr)
                End If
            Next
            ' Flushes the final group, which the loop never closes. Only in this step is
            ' AcceptChanges called on the result table.
            If _dtCustom.Rows.Count > 0 Then

                Dim drExp As DataRow = dtExp.Rows.Add
                drExp.Item("ClientCode") = strClientCode
                drExp.Item("ScripName") = strContract
                If bCalcSPAN Then
                    drExp.Item("SpanMgn") = CalcSPAN(_dtCustom, strType, False)
                Else
                    drExp.Item("SpanMgn") = 0
                End If
                drExp.Item("ExposureMgn") = CalcExpCurr(_dtCustom, bLastRate4Exp, strType)
                dtExp.AcceptChanges()
            End If
            Return dtExp

        Catch ex As Exception
            Call ErrorLog(ex)
            Return Nothing
        End Try
    End Function

End Module
