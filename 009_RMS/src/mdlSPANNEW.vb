' Computes SPAN and exposure margins for derivative positions and writes them to the database.
' CalcSpanExp reads open positions through a stored procedure. It groups consecutive rows by
' client and underlying into a small position table from CreateDT, filled by PopulateDR, and
' prices each group with the mdlFNORMS margin routines before saving all results together. The
' other public routines reuse the same position table for per-contract or caller-supplied
' positions, or refresh margin rates. The private calculators read the shared lookups
' htRiskArrays, htContractDetails and htUnderlyingDetails, so those must be loaded before any
' margin call.
Imports ClassLibrary

Partial Public Module mdlSPANNEW
    ''' <summary>
    ''' Connection string used by every database call in this module, including the parameter probe
    ''' in isParameterExists, so it must be set before any routine here runs.
    ''' </summary>
    Public g_sConnStr As String
    ''' <summary>
    ''' The log path is built once, when the module is first used, from that day's date; a process
    ''' running past midnight keeps writing CSV lines into the first day's folder.
    ''' </summary>
    Private m_oLog As New ClassLibrary.clsWriteLog(Application.StartupPath & "\logs\" & Now.ToString("yyMMdd") & "\SPANtest.txt")

    ''' <summary>
    ''' Returns one row per client/underlying group with SPAN, the MCX tender, additional and
    ''' special parts, exposure, segment and multiplier. The same table is also saved through
    ''' SaveThruXML. On any exception the error is logged and Nothing is returned; SaveThruXML is
    ''' the last step, so an earlier failure saves nothing from this call.
    ''' </summary>
    Public Function CalcSpanExp(ByVal Seg As xCommonStruct.Custom.ExchSegment, Optional ByVal bCalcSPAN As Boolean = True, Optional ByVal bLastRate4Exp As Boolean = False, Optional ByVal sClientCode As String = "", Optional ByVal iToken As UInt32 = 0, Optional ByVal ProdType As eProdType = eProdType.None, Optional ByVal SpanType As String = "") As DataTable
        Try
            ' '----------------------------------------------------------------------------__ 
            ' 'Module Name    : CalcSpanExp
            ' 'Type           : Function
            ' '----------------------------------------------------------------------------__ 
            Dim oSpanRes As FNOMargin

            Dim oClientLoaderDb As New ClassLibrary.clsADO
            oClientLoaderDb.BuildNewSQLCommand("Proc_DataForSPANExpNEW")
            ' Each filter is added only when it differs from its default (empty string, 0, None).
            ' Omitting an argument therefore leaves the procedure unfiltered on that field rather
            ' than filtering on an empty value.
            If sClientCode <> String.Empty Then
                oClientLoaderDb.AddParameterToSQLCommand(SqlDbType.VarChar, "@Clientcode", sClientCode, ParameterDirection.Input)
            End If
            If iToken <> 0 Then
                oClientLoaderDb.AddParameterToSQLCommand(SqlDbType.Int, "@ScripCode", iToken, ParameterDirection.Input)
            End If
            If ProdType <> eProdType.None Then
                oClientLoaderDb.AddParameterToSQLCommand(SqlDbType.Int, "@ProdType", ProdType, ParameterDirection.Input)
            End If
            ' The procedure's parameter list is checked on the server on every call, so @Seg is
            ' sent only when the procedure declares it and the call does not fail when it does
            ' not.
            If isParameterExists("Proc_DataForSPANExpNEW", "@Seg", g_sConnStr) Then oClientLoaderDb.AddParameterToSQLCommand(SqlDbType.Int, "@Seg", Seg, ParameterDirection.Input)
            Dim dtRemainingPositions As DataTable = oClientLoaderDb.GetDataTableFromSP(g_sConnStr)
            ' WHERE 1=0 returns no rows, only the column layout. The constant and aliased columns
            ' (prodtype 0, ExpMult 1, seg as Segment) give the empty result table the names the
            ' assignments below write into.
            Dim dtSEMgn As DataTable = oClientLoaderDb.GetDataTable("SELECT clientcode, scripname, 0 prodtype, spanmgn, TendMgn, AddMgn, SpecialMgn, exposuremgn, seg Segment, 1 ExpMult, TmCode FROM spanexposuremgnnew  WITH (NOLOCK) WHERE 1=0", g_sConnStr)

            dtSEMgn.TableName = "SPANExpMgn"
            ' Holds the rows of the group currently being collected; it is cleared and refilled
            ' each time the client or underlying changes.
            Dim dtPosInput As DataTable = CreateDT()
            Dim dr, drSC, drAdd, drDelete As DataRow
            Dim sCode, sContract, sContract1 As String
            Dim iProdType As Integer
            Dim iMult As Single
            Dim sTMCode As String
            ' Loop state: sCode and sContract identify the open group, while iProdType, sTMCode
            ' and iMult are captured from that group's first row. Starting from empty values makes
            ' the first row open a group without flushing anything, because dtPosInput is still
            ' empty.
            sCode = "" : sContract = "" : iProdType = 0 : sTMCode = "" : iMult = 1
            For Index As Integer = 0 To dtRemainingPositions.Rows.Count - 1
                dr = dtRemainingPositions.Rows(Index)
                sContract1 = dr("Underlying").ToString
                ' MINIFTY is folded into NIFTY only for the grouping key, so both land in one
                ' group and are margined together. The Contract value that PopulateDR copies for
                ' each row is left unchanged.
                If sContract1 = "MINIFTY" Then sContract1 = "NIFTY"
                ' Only adjacent rows merge. If rows of one client and underlying are separated by
                ' another pair, they produce two result rows, so this relies on the procedure
                ' returning rows ordered by client and then underlying.
                If sCode = dr("ClientCode").ToString AndAlso sContract = sContract1 Then
                    drAdd = dtPosInput.Rows.Add()
                    PopulateDR(drAdd, dr)
                Else
                    ' A new key means the collected group is complete; it is priced and written to
                    ' dtSEMgn before the current row starts the next group.
                    If dtPosInput.Rows.Count > 0 Then
                        drSC = dtSEMgn.Rows.Add()
                        drSC("ClientCode") = sCode
                        drSC("TMCode") = sTMCode
                        drSC("ScripName") = sContract
                        drSC("ProdType") = iProdType
                        drDelete = dtPosInput.Rows(0)
                        ' The segment is re-derived from the group's first row, which overwrites
                        ' the Seg argument. The argument therefore only reaches the procedure
                        ' filter, and each group is margined under its own exchange and exchange
                        ' type.
                        Seg = xHawkEyeStructures.Custom.GetSegment(drDelete("Exch").ToString, drDelete("ExchType").ToString)
                        drSC("Segment") = Seg
                        If bCalcSPAN Then
                            ' MCD_FO groups go through the MCX routine, which also returns tender,
                            ' additional and special margins. Every other segment gets only a SPAN
                            ' figure from CalcSPAN.
                            If Seg = xCommonStruct.Custom.ExchSegment.MCD_FO Then
                                oSpanRes = New FNOMargin
                                oSpanRes = mdlFNORMS.CalcMCXSPANNew(dtPosInput)
                                oSpanRes.OptPrem = 0
                                ' Every stored amount is divided by the group's multiplier, and
                                ' the multiplier itself is stored. For example, SPAN 12000 with
                                ' ExpMult 4 stores 3000 and 4, so a reader can multiply back to
                                ' the full figure.
                                drSC("SpanMgn") = (oSpanRes.SPANMgn) / iMult
                                drSC("TendMgn") = (oSpanRes.TenderMgn / iMult)
                                drSC("AddMgn") = (oSpanRes.AddMgn / iMult)
                                drSC("SpecialMgn") = (oSpanRes.SpecialMgn / iMult)
                                drSC("ExpMult") = iMult
                            Else
                                drSC("SpanMgn") = (mdlFNORMS.CalcSPAN(dtPosInput, Seg, False) / iMult)
                                drSC("ExpMult") = iMult
                            End If
                        Else
                            ' With bCalcSPAN False the SPAN column is written as zero, but
                            ' exposure is still calculated below.
                            drSC("SpanMgn") = 0
                            drSC("ExpMult") = iMult
                        End If
                        ' MCD_FO exposure is forced to zero. Other segments pass bLastRate4Exp
                        ' straight through to CalcExp and divide by the same multiplier as SPAN.
                        If Seg <> xCommonStruct.Custom.ExchSegment.MCD_FO Then
                            drSC("ExposureMgn") = (mdlFNORMS.CalcExp(dtPosInput, Seg, bLastRate4Exp) / iMult)
                        Else
                            drSC("ExposureMgn") = 0
                        End If
                        ' CSV log line: client, underlying, product type, SPAN, exposure,
                        ' multiplier. The "#.00" format writes a zero amount as ".00".
                        m_oLog.Add(sCode & "," & sContract & "," & iProdType & "," & Conv2Sng(drSC("SpanMgn")).ToString("#.00") & "," & Conv2Sng(drSC("exposuremgn")).ToString("#.00") & "," & iMult)
                    End If
                    sCode = dr("ClientCode").ToString
                    ' TMCode and ProdType are read only when the procedure returns those columns;
                    ' otherwise the previous group's values carry forward (initially "" and 0).
                    If dr.Table.Columns.Contains("TMCODE") Then sTMCode = dr("TMCode").ToString
                    sContract = sContract1
                    If dr.Table.Columns.Contains("ProdType") Then iProdType = Conv2Int(dr("ProdType"))
                    ' Without an ExpMult column iMult stays 1, so every division above leaves the
                    ' amounts unchanged.
                    If dtRemainingPositions.Columns.Contains("ExpMult") Then iMult = Conv2Sng(dr("ExpMult"))
                    ' Clearing first makes the current row the first row of the new group, and
                    ' that row later supplies the segment for the flush.
                    dtPosInput.Clear()
                    drAdd = dtPosInput.Rows.Add()
                    PopulateDR(drAdd, dr)
                End If
            Next
            ' The last group never meets a following row that would trigger the flush inside the
            ' loop, so this block repeats that flush. Any change to the in-loop pricing must be
            ' mirrored here.
            If dtPosInput.Rows.Count > 0 Then
                drSC = dtSEMgn.Rows.Add()
                drSC("ClientCode") = sCode
                drSC("TMCODE") = sTMCode
                drSC("ScripName") = sContract
                drSC("ProdType") = iProdType
                drDelete = dtPosInput.Rows(0)
                Seg = xHawkEyeStructures.Custom.GetSegment(drDelete("Exch").ToString, drDelete("ExchType").ToString)
                drSC("Segment") = Seg
                If bCalcSPAN Then
                    If Seg = xCommonStruct.Custom.ExchSegment.MCD_FO Then
                        Dim MCXSPANRes As New FNOMargin
                        MCXSPANRes = mdlFNORMS.CalcMCXSPANNew(dtPosInput)
                        drSC("SpanMgn") = (MCXSPANRes.SPANMgn / iMult)
                        drSC("TendMgn") = (MCXSPANRes.TenderMgn / iMult)
                        drSC("AddMgn") = (MCXSPANRes.AddMgn / iMult)
                        drSC("SpecialMgn") = (MCXSPANRes.SpecialMgn / iMult)
                        drSC("ExpMult") = iMult
                    Else
                        drSC("SpanMgn") = (mdlFNORMS.CalcSPAN(dtPosInput, Seg, False) / iMult)
                        drSC("ExpMult") = iMult
                    End If
                Else
                    drSC("SpanMgn") = 0
                    drSC("ExpMult") = iMult
                End If
                If Seg <> xCommonStruct.Custom.ExchSegment.MCD_FO Then
                    drSC("ExposureMgn") = (mdlFNORMS.CalcExp(dtPosInput, Seg, bLastRate4Exp) / iMult)
                Else
                    drSC("ExposureMgn") = 0
                End If
                m_oLog.Add(sCode & "," & sContract & "," & Conv2Sng(drSC("SpanMgn")).ToString("#.00") & "," & Conv2Sng(drSC("exposuremgn")).ToString("#.00") & "," & iMult)
                ' Runs only when at least one group was found; it marks all added result rows as
                ' unchanged before the save.
                dtSEMgn.AcceptChanges()
            End If

            ' SaveThruXML is called even when no positions came back, passing the empty result
            ' table.
            SaveThruXML(dtSEMgn, "Proc_UpdateSPANExpMgnXML", "@SPANExpMgn")
            Return dtSEMgn

        Catch ex As Exception
            ErrorLog(ex)
            Return Nothing
        End Try
    End Function

    ''' <summary>
    ''' For every contract in the segment's risk arrays, stores the SPAN and exposure of one market
    ''' lot held long and of one lot held short. Existing rows for the segment's exchange in
    ''' SPANExpPerContract are replaced. Errors are logged and nothing is returned.
    ''' </summary>
    Public Sub CalcSPANExpEachContract(ByVal Seg As xCommonStruct.Custom.ExchSegment)
        Try
            ' '----------------------------------------------------------------------------__ 
            ' 'Module Name    : CalcSPANExpEachContract
            ' 'Type           : Sub
            ' 'Abstract       : Find SPAN and Exp on each contract under open position
            ' '----------------------------------------------------------------------------__ 

            Dim oClientLoaderDb As New ClassLibrary.clsADO
            Dim sSQL As String
            Dim dtPosEachContract, dtPosInputEachContract As DataTable

            ' One row per risk-array contract. The client code is a constant, Qty is the market
            ' lot, expiry is formatted by style 112 as yyyymmdd, and LastRate defaults to 0 when
            ' the price is null. Seg is concatenated as its numeric enum value.
            sSQL = "SELECT Exch, ExchType, 'ALTADOR' clientcode, s.scripcode, M.name contract, s.underlying contract1, s.cptype opttype, convert(varchar, dbo.ntod(s.expiry), 112) expiry, strikeprice, mktlot Qty, isnull(price,0) LastRate " & _
            "FROM span_riskarray s WITH (NOLOCK) INNER JOIN scripmaster m WITH (NOLOCK) ON s.scripcode=m.scripcode " & _
            "WHERE Segment=" & Seg

            dtPosEachContract = oClientLoaderDb.GetDataTable(sSQL, g_sConnStr)
            ' Reused for every contract; it holds exactly one row while that contract is priced.
            dtPosInputEachContract = CreateDT()

            Dim dtInsSPANExpEachContract As New DataTable
            dtInsSPANExpEachContract.Columns.Add("ScripCode", GetType(Int32))
            dtInsSPANExpEachContract.Columns.Add("SPANMgnLong", GetType(Single))
            dtInsSPANExpEachContract.Columns.Add("ExpMgnLong", GetType(Single))
            dtInsSPANExpEachContract.Columns.Add("SPANMgnShort", GetType(Single))
            dtInsSPANExpEachContract.Columns.Add("ExpMgnShort", GetType(Single))

            Dim dr, dr1, drDelete As DataRow

            For Index As Integer = 0 To dtPosEachContract.Rows.Count - 1
                dr = dtPosEachContract.Rows(Index)
                ' drDelete is the live row inside dtPosInputEachContract, so negating its Qty at
                ' the short step changes what the following margin calls read.
                drDelete = dtPosInputEachContract.Rows.Add
                PopulateDR(drDelete, dr)

                dr1 = dtInsSPANExpEachContract.Rows.Add
                dr1("ScripCode") = dr("scripcode")

                'Long
                dr1("SPANMgnLong") = (mdlFNORMS.CalcSPAN(dtPosInputEachContract, Seg, False))
                ' The long figures come from a position of plus one market lot; exposure is asked
                ' for with the last-rate flag set.
                dr1("ExpMgnLong") = (mdlFNORMS.CalcExp(dtPosInputEachContract, Seg, True))

                'Short
                drDelete("Qty") = -1 * Conv2Int(drDelete("Qty"))
                dr1("SPANMgnShort") = (mdlFNORMS.CalcSPAN(dtPosInputEachContract, Seg, False))
                dr1("ExpMgnShort") = (mdlFNORMS.CalcExp(dtPosInputEachContract, Seg, True))

                ' Emptied so the next contract is margined on its own, never netted with the
                ' previous one.
                dtPosInputEachContract.Clear()
            Next

            ' Deletes every per-contract row for scrips of this segment's exchange and exchange
            ' type. This runs only after the loop has finished, so an exception while pricing
            ' leaves the existing table untouched.
            sSQL = "DELETE FROM SPANExpPerContract WHERE ScripCode in (SELECT Scripcode FROM Scripmaster (NOLOCK) WHERE exch='" & _
            xHawkEyeStructures.Custom.GetExch(Seg) & "' and ExchType='" & xHawkEyeStructures.Custom.GetExchType(Seg) & "')"

            oClientLoaderDb.ExecuteNonQuery(sSQL, g_sConnStr)
            oClientLoaderDb.BulkCopy(dtInsSPANExpEachContract, "SPANExpPerContract", g_sConnStr, 300, 500)

        Catch ex As Exception
            ErrorLog(ex)
        End Try
    End Sub

    ''' <summary>
    ''' Same grouping and pricing as CalcSpanExp, but on a caller-supplied table. Rows are keyed by
    ''' the fixed column names ClientCode and contract, and must carry the columns PopulateDR reads.
    ''' Seg applies to every group, no multiplier is applied, and results are returned without being
    ''' saved; Nothing is returned on error.
    ''' </summary>
    Public Function CalcSpanExpSingleClient(ByVal dtSE As DataTable, ByVal sScripCol As String, ByVal sClCdCol As String, ByVal Seg As xCommonStruct.Custom.ExchSegment, Optional ByVal bCalcSPAN As Boolean = True, Optional ByVal bLastRate4Exp As Boolean = False) As DataTable
        Try
            ' '----------------------------------------------------------------------------__ 
            ' 'Module Name    : CalcSpanExpSingleClient
            ' 'Type           : Function
            ' 'Abstract       : Find SPAN and Exp on Each Client
            ' '----------------------------------------------------------------------------__ 
            Dim dtSEM As DataTable
            Dim oClientLoaderDb As New ClassLibrary.clsADO
            ' Returns only the schema of spanexposuremgn, a narrower layout than CalcSpanExp's
            ' result table, with just client, scrip, SPAN and exposure.
            dtSEM = oClientLoaderDb.GetDataTable("SELECT clientcode, scripname, spanmgn, exposuremgn FROM spanexposuremgn WITH (NOLOCK) WHERE 1=0", g_sConnStr)
            dtSEM.TableName = "SPANExpMgn"

            Dim dtPos As DataTable
            dtPos = CreateDT()

            Dim dr, drSC, drAdd As DataRow
            Dim sCode, sContract, sContract1 As String
            sCode = "" : sContract = ""
            For Index As Integer = 0 To dtSE.Rows.Count - 1
                dr = dtSE.Rows(Index)
                sContract1 = dr("contract").ToString
                If sContract1 = "MINIFTY" Then sContract1 = "NIFTY"
                ' As in CalcSpanExp, only adjacent rows of one client and contract merge, so the
                ' input should be ordered by client and contract.
                If sCode = dr("ClientCode").ToString AndAlso sContract = sContract1 Then
                    drAdd = dtPos.Rows.Add()
                    PopulateDR(drAdd, dr)
                Else
                    If dtPos.Rows.Count > 0 Then
                        drSC = dtSEM.Rows.Add()
                        drSC("ClientCode") = sCode
                        drSC("ScripName") = sContract
                        If bCalcSPAN Then
                            drSC("SpanMgn") = (mdlFNORMS.CalcSPAN(dtPos, Seg, False))
                        Else
                            drSC("SpanMgn") = 0
                        End If
                        drSC("ExposureMgn") = (mdlFNORMS.CalcExp(dtPos, Seg, bLastRate4Exp))
                    End If
                    sCode = dr("ClientCode").ToString
                    sContract = sContract1
                    dtPos.Clear()
                    drAdd = dtPos.Rows.Add()
                    PopulateDR(drAdd, dr)
                End If
            Next
            ' Flushes the final group, which the loop itself never prices; keep this block in step
            ' with the in-loop flush.
            If dtPos.Rows.Count > 0 Then
                drSC = dtSEM.Rows.Add()
                drSC("ClientCode") = sCode
                drSC("ScripName") = sContract
                If bCalcSPAN Then
                    drSC("SpanMgn") = (mdlFNORMS.CalcSPAN(dtPos, Seg, False))
                Else
                    drSC("SpanMgn") = 0
                End If
                drSC("ExposureMgn") = (mdlFNORMS.CalcExp(dtPos, Seg, bLastRate4Exp))
                dtSEM.AcceptChanges()
            End If

            Return dtSEM

        Catch ex As Exception
            ErrorLog(ex)
            Return Nothing
        End Try
    End Function

    ''' <summary>
    ''' Copies the nine position fields a margin calculation reads. CreateDT adds no TMCODE column,
    ''' so that branch does nothing for tables built here. A missing source column raises an
    ''' exception, which is logged, and the target row stays in its table partly filled.
    ''' </summary>
    Private Sub PopulateDR(ByRef dr As DataRow, ByVal sourceDR As DataRow)
        Try
            dr("Exch") = sourceDR("Exch")
            dr("ExchType") = sourceDR("ExchType")
            dr("ClientCode") = sourceDR("ClientCode")
            dr("Contract") = sourceDR("Contract")
            dr("OptType") = sourceDR("OptType")
            dr("Expiry") = sourceDR("Expiry")
            dr("StrikePrice") = sourceDR("StrikePrice")
            dr("Qty") = sourceDR("Qty")
            dr("LastRate") = sourceDR("LastRate")
            If dr.Table.Columns.Contains("TMCODE") Then
                dr("TMCODE") = sourceDR("TMCODE")
            End If
        Catch ex As Exception
            ErrorLog(ex)
        End Try
    End Sub
    ''' <summary>
    ''' Nets up to sixteen risk-array scenario values over all non-zero rows and takes the worst
    ''' total as SPAN. It then adds the calendar spread and net option value, and applies two
    ''' limits: the option-value cap and the short-option minimum (SOM) floor.
    ''' </summary>
    Private Function CalcSPAN1(ByVal dt As DataTable, ByVal seg As xCommonStruct.Custom.ExchSegment) As Double
        Try
            Dim dblSPAN, dblIMSpread, dblITM, dblANOV, dblExp As Double
            Dim sArrayName, sContract As String
            Dim sExpiry As String
            Dim sStrike As String
            Dim sOptType As String
            Dim iQty As Integer
            Dim ARArray(15) As Double
            Dim infRes As Boolean = True
            Dim IMS As New Hashtable
            Dim strRA As Single
            Dim arrRA() As Single
            Dim dblDelta As Single
            Dim SellFlag As Boolean = False
            Dim SellVal, BuyVal As Integer
            Dim objSOM As ContractDetails
            Dim objRA As RAD
            Dim sSOMContract As String
            ' sContract ends as the contract of the last non-zero row, and that value alone drives
            ' the spread and SOM lookups, so the table should hold a single underlying.
            sContract = ""
            For Index As Integer = 0 To dt.Rows.Count - 1
                iQty = dt.Rows(Index)("Qty")
                If iQty <> 0 Then
                    sContract = dt.Rows(Index)("Contract").ToString.Trim
                    sOptType = dt.Rows(Index)("OptType").ToString.Trim
                    sExpiry = dt.Rows(Index)("Expiry").ToString.Trim
                    ' An eight-character yyyyMMdd expiry is cut to its yyyyMM part to match the
                    ' risk-array key format.
                    If sExpiry.Length >= 8 Then sExpiry = sExpiry.Substring(0, sExpiry.Length - 2)
                    strRA = Conv2Sng(dt.Rows(Index)("StrikePrice"))

                    ' The strike text follows the risk-array key format: 0 gives "0", 1250 gives
                    ' "1250.00", and 0.5 gives ".50" because "#.00" has no leading digit.
                    If strRA = 0 Then
                        sStrike = "0"
                    Else
                        sStrike = strRA.ToString("#.00")
                    End If

                    If sStrike = "" Or sStrike = "-0.01" Or sStrike = "-.01" Then
                        sStrike = "0"
                    End If
                    If sContract <> "" And sOptType <> "" And sExpiry <> "" And iQty <> 0 Then
                        ' The lookup key is contract, expiry, option type and strike joined with
                        ' no separator, for example a contract, a yyyyMM expiry, "C" and
                        ' "1250.00".
                        sArrayName = sContract & sExpiry & sOptType & sStrike
                        objRA = htRiskArrays(sArrayName)
                        If Not objRA.RA Is Nothing Then
                            arrRA = objRA.RA
                            For k As Integer = 0 To arrRA.Length - 1
                                ' Each scenario value is rounded to two decimals and weighted by
                                ' the signed quantity, so a short position subtracts. For example,
                                ' Qty -50 with a scenario value of -3.5 adds 175 to that slot.
                                ARArray(k) = ARArray(k) + iQty * Math.Round(arrRA(k), 2)
                            Next
                            ' The quantity-weighted delta is summed per expiry in IMS;
                            ' CalcInterMonSpread later offsets long against short expiries.
                            dblDelta = iQty * objRA.Delta

                            '----- below code is for ims------
                            If IMS.ContainsKey(sExpiry) = True Then
                                dblITM = IMS(sExpiry)
                                IMS(sExpiry) = dblITM + dblDelta
                            Else
                                IMS.Add(sExpiry, dblDelta)
                            End If

                            If sOptType = "C" Or sOptType = "P" Then
                                ' The sign is reversed, so long options (positive Qty) make
                                ' dblANOV negative and short options make it positive.
                                dblANOV = dblANOV + (Math.Round(objRA.ANOV, 2) * iQty * -1)
                                If iQty < 0 And SellFlag = False Then
                                    SellFlag = True

                                End If
                                If iQty < 0 Then
                                    SellVal = SellVal + iQty

                                Else
                                    BuyVal = BuyVal + iQty

                                End If

                            Else
                                ' Any futures row disables the option-value cap; so does holding
                                ' both bought and sold options, checked just below.
                                infRes = False

                            End If

                            If SellVal < 0 And BuyVal > 0 Then
                                infRes = False
                            End If

                        End If


                    End If

                End If

            Next
            ' SPAN is the largest scenario total, nudged by 0.001 and rounded to a whole number,
            ' so 12.5 becomes 13 instead of rounding to even.
            dblSPAN = Math.Round(GetMax(ARArray) + 0.001, 0)
            ' NCDX uses a price-based calendar spread, and only when there is more than one row;
            ' other segments use the delta netting gathered in IMS.
            If seg = xCommonStruct.Custom.ExchSegment.NCDX_FO Then
                If dt.Rows.Count > 1 Then
                    dblIMSpread = Math.Round(CalcIMSpreadNCDEX(dt) + 0.001, 0)
                End If
            Else
                dblIMSpread = Math.Round(CalcInterMonSpread(sContract, IMS) + 0.001, 0)
            End If

            ' For pure option portfolios on one side with a negative net value, the charge is
            ' capped at that value. If SPAN plus spread exceeds -dblANOV, SPAN is replaced by
            ' -dblANOV and the spread is dropped.
            If infRes = True And dblSPAN + dblIMSpread > -1 * dblANOV And dblANOV < 0 Then
                dblSPAN = -1 * dblANOV
                dblIMSpread = 0
            End If

            sSOMContract = sContract
            ' MINIFTY and DEFTY use NIFTY's contract details for the short-option minimum.
            If sSOMContract = "MINIFTY" Or sSOMContract = "DEFTY" Then sSOMContract = "NIFTY"
            If SellFlag = True Then
                If htContractDetails.ContainsKey(sSOMContract) Then
                    objSOM = htContractDetails(sSOMContract)
                    ' Minimum charge for sold options: SOM times the total sold quantity. For
                    ' example, SOM 4 with SellVal -50 gives 200.
                    dblExp = objSOM.SOM * SellVal * -1
                End If
            End If


            ' If the risk-based charge is below the short-option minimum, the minimum replaces it
            ' and the spread is dropped.
            If dblSPAN + dblIMSpread < dblExp Then
                dblSPAN = dblExp
                dblIMSpread = 0
            End If

            ' The net option value is added last, so long options reduce the returned figure and
            ' short options raise it.
            Return dblSPAN + dblIMSpread + dblANOV

        Catch ex As Exception
            ErrorLog(ex)
        End Try
    End Function
    ''' <summary>
    ''' Exposure for one group. Short options are charged on their price, and futures are netted per
    ''' expiry string: opposite positions in different expiries offset each other, and the matched
    ''' part carries half the normal exposure rate. The result is rounded to four decimals; on error
    ''' the exception is logged and the function returns 0.
    ''' </summary>
    Private Function CalcExpOld(ByVal dt As DataTable, Optional ByVal bLastRate4Exp As Boolean = False) As Double
        Try
            '----------------------------------------------------------------------------__ 
            'Module Name    : CalcExpOld
            'Type           : Function
            'Abstract       : Finds Exposure
            '----------------------------------------------------------------------------__ 
            Dim dblExp As Double
            Dim iQty As Integer
            Dim sContract, sExpiry, sStrike As String
            Dim sngStrike As Single
            Dim sOptType As String
            Dim seg As xCommonStruct.Custom.ExchSegment
            Dim OpenLongQty, OpenShortQty As Integer
            Dim HedgedExp As HedgedExp
            Dim sKey, sArrayName As String
            Dim objRA As RAD
            Dim objExpMgn, objSOM As ContractDetails
            Dim fltExpMgn, fltAddl, fltAddlShort, fltTenderMgn, fltLastRate As Single
            Dim fltSpNormMgnLong, fltSpNormMgnShort As Single
            Dim htHedged As New SortedList
            ' Sorting on OptType makes the loop see rows grouped by option type; futures still
            ' accumulate per expiry whatever their order.
            dt.DefaultView.Sort = String.Format("{0} {1}", "OptType", "ASC")
            dt = dt.DefaultView.ToTable
            For Index As Integer = 0 To dt.Rows.Count - 1
                sContract = dt.Rows(Index)("Contract").ToString.Trim
                sOptType = dt.Rows(Index)("OptType").ToString.Trim
                sExpiry = dt.Rows(Index)("Expiry").ToString.Trim
                sngStrike = Conv2Sng(dt.Rows(Index)("StrikePrice"))
                If sngStrike = 0 Then
                    sStrike = "0"
                Else
                    sStrike = sngStrike.ToString("#.00")
                End If

                iQty = dt.Rows(Index)("Qty")
                seg = xHawkEyeStructures.Custom.GetSegment(dt.Rows(Index)("Exch").ToString.Trim, dt.Rows(Index)("ExchType").ToString.Trim)
                ' NSE_CD rates are keyed by contract alone, every other segment by contract and
                ' expiry joined with "_".
                Select Case seg
                    Case xCommonStruct.Custom.ExchSegment.NSE_CD
                        sKey = sContract

                    Case Else
                        sKey = sContract & "_" & sExpiry
                End Select
                ' When the key is missing only fltExpMgn is reset. The additional, tender and
                ' special rates keep the previous row's values, or zero on the first row.
                If htContractDetails.ContainsKey(sKey) Then
                    objExpMgn = htContractDetails(sKey)
                    fltExpMgn = objExpMgn.ExpMgn
                    fltAddl = objExpMgn.AddLong
                    fltAddlShort = objExpMgn.AddShort
                    fltTenderMgn = objExpMgn.TenderMgn
                    fltLastRate = objExpMgn.Price
                    fltSpNormMgnLong = objExpMgn.SpCashMarginLong
                    fltSpNormMgnShort = objExpMgn.SpCashMarginShort
                Else
                    ' Defaults to 3% whenever no rate is found or the stored rate is zero. MCD_FO
                    ' then overrides it to 0, so those groups get no rate-based exposure.
                    fltExpMgn = 0.03
                End If

                If fltExpMgn = 0 Then fltExpMgn = 0.03
                If seg = xCommonStruct.Custom.ExchSegment.MCD_FO Then
                    fltExpMgn = 0
                End If

                ' Only sold options carry exposure: quantity sold times price times rate. For
                ' example, Qty -100, price 20 and rate 0.03 add 60.
                If sOptType = "C" Or sOptType = "P" Then
                    If iQty < 0 Then
                        ' The option's reference price comes from the entry keyed by contract
                        ' alone, not the contract-and-expiry key used for the rates.
                        objSOM = htContractDetails(sContract)
                        If bLastRate4Exp Then
                            dblExp = dblExp + ((-1 * iQty) * CSng(dt.Rows(Index)("LastRate")) * fltExpMgn)
                        Else
                            dblExp = dblExp + ((-1 * iQty) * objSOM.Price * fltExpMgn)
                        End If
                    End If
                Else
                    If iQty > 0 Then
                        OpenLongQty = OpenLongQty + iQty
                    Else

                        OpenShortQty = OpenShortQty + iQty
                    End If
                    ' Futures risk arrays are keyed with "F0" in place of option type and strike.
                    sArrayName = sContract & sExpiry & "F0"
                    objRA = htRiskArrays(sArrayName)
                    ' Futures are summed per expiry. OrgPrice takes the latest row's price, while
                    ' the tender, additional and special rates come from the first row of that
                    ' expiry.
                    If htHedged.ContainsKey(sExpiry) Then
                        HedgedExp = htHedged(sExpiry)
                        HedgedExp.OrgQty = HedgedExp.OrgQty + iQty
                        HedgedExp.Qty = HedgedExp.OrgQty
                        If bLastRate4Exp Then
                            HedgedExp.OrgPrice = dt.Rows(Index)("LastRate")
                        Else
                            HedgedExp.OrgPrice = objRA.Price
                        End If
                        htHedged(sExpiry) = HedgedExp
                    Else
                        HedgedExp = New HedgedExp
                        HedgedExp.OrgQty = iQty
                        HedgedExp.Qty = iQty
                        If bLastRate4Exp Then
                            HedgedExp.OrgPrice = dt.Rows(Index)("LastRate")
                        Else
                            HedgedExp.OrgPrice = objRA.Price
                        End If
                        HedgedExp.TenderMgn = fltTenderMgn
                        HedgedExp.AddlLongMgn = fltAddl
                        HedgedExp.AddlShortMgn = fltAddlShort
                        HedgedExp.SplLongMgn = fltSpNormMgnLong
                        HedgedExp.SplShortMgn = fltSpNormMgnShort
                        htHedged.Add(sExpiry, HedgedExp)
                    End If
                End If
            Next
            ' Worked example with rate 0.03: near expiry +100 at 50 and far -60 at 52 match 60.
            ' Near keeps 40 open, giving 40×50×0.03 = 60. The far leg is fully hedged but, being
            ' short against a long first leg, adds 60×52×0.03/2 = 46.8, for a total of 106.8.
            If htHedged.Count > 0 Then
                Dim HedgedExp0 As New HedgedExp
                For m As Integer = 0 To htHedged.Count - 1
                    HedgedExp0 = htHedged.GetByIndex(m)
                    ' Expiries carrying a tender margin are never used to offset, either as the
                    ' base leg or as the matching leg.
                    If HedgedExp0.TenderMgn = 0 Then
                        For m1 As Integer = m + 1 To htHedged.Count - 1
                            HedgedExp = htHedged.GetByIndex(m1)
                            If HedgedExp.TenderMgn = 0 Then
                                ' Only opposite signs offset. MatchedQty is the smaller absolute
                                ' size, which is taken off both legs and added to both HedgedQty
                                ' values.
                                If (HedgedExp0.Qty > 0 And HedgedExp.Qty < 0) Or (HedgedExp0.Qty < 0 And HedgedExp.Qty > 0) Then
                                    Dim MatchedQty As Single = Math.Min(Math.Abs(HedgedExp0.Qty), Math.Abs(HedgedExp.Qty))
                                    If HedgedExp0.Qty > 0 Then
                                        HedgedExp0.Qty = HedgedExp0.Qty - MatchedQty
                                    Else
                                        HedgedExp0.Qty = HedgedExp0.Qty + MatchedQty
                                    End If
                                    If HedgedExp.Qty > 0 Then
                                        HedgedExp.Qty = HedgedExp.Qty - MatchedQty
                                    Else
                                        HedgedExp.Qty = HedgedExp.Qty + MatchedQty
                                    End If
                                    HedgedExp0.HedgedQty = HedgedExp0.HedgedQty + MatchedQty
                                    HedgedExp.HedgedQty = HedgedExp.HedgedQty + MatchedQty
                                End If
                                HedgedExp.OpenQty = HedgedExp.Qty

                                htHedged(htHedged.GetKey(m1)) = HedgedExp
                                ' Once the base leg is fully matched, later expiries are left for
                                ' the following outer iterations.
                                If HedgedExp0.Qty = 0 Then Exit For
                            End If
                        Next
                    End If
                    ' OpenQty holds whatever remains unmatched for this expiry after all its
                    ' pairings; it is the only quantity charged at the full rate below.
                    HedgedExp0.OpenQty = HedgedExp0.Qty
                    htHedged(htHedged.GetKey(m)) = HedgedExp0
                Next

                ' The SortedList orders expiries by key string, so BuyFlag reflects the first
                ' expiry in that order.
                HedgedExp0 = htHedged.GetByIndex(0)
                Dim BuyFlag As Boolean = HedgedExp0.OrgQty > 0
                For m As Integer = 0 To htHedged.Count - 1
                    HedgedExp = htHedged.GetByIndex(m)
                    ' fltExpMgn here is the rate left from the last row processed, and it applies
                    ' to every expiry.
                    dblExp = dblExp + Math.Abs(HedgedExp.OpenQty) * HedgedExp.OrgPrice * (fltExpMgn + HedgedExp.TenderMgn)
                    If HedgedExp.OrgQty > 0 Then
                        dblExp = dblExp + Math.Abs(HedgedExp.OrgQty) * HedgedExp.OrgPrice * (HedgedExp.AddlLongMgn + HedgedExp.SplLongMgn)
                    Else
                        dblExp = dblExp + Math.Abs(HedgedExp.OrgQty) * HedgedExp.OrgPrice * (HedgedExp.AddlShortMgn + HedgedExp.SplShortMgn)
                    End If
                    ' The hedged part of a leg opposite in side to the first expiry pays half the
                    ' rate. The first expiry's own hedged quantity is never charged here.
                    If (m >= 1 And BuyFlag = True And HedgedExp.OrgQty < 0) Or (BuyFlag = False And HedgedExp.OrgQty > 0) Then
                        Dim dblMargin As Double = (Math.Abs(HedgedExp.HedgedQty) * HedgedExp.OrgPrice * fltExpMgn) / 2
                        dblExp = dblExp + dblMargin
                    End If
                Next
            End If
            Return Math.Round(dblExp, 4)
        Catch ex As Exception
            ErrorLog(ex)
        End Try
    End Function

    ''' <summary>
    ''' Same exposure method as CalcExpOld, with three differences. Futures are grouped by yyyyMM,
    ''' NSE_CD and BSE_CD key rates by contract with a spread divisor of 3, and BSE_CD results are
    ''' scaled at the end. Errors are logged and 0 is returned.
    ''' </summary>
    Private Function CalcExp1(ByVal dt As DataTable, Optional ByVal bLastRate4Exp As Boolean = False) As Double
        Try
            '----------------------------------------------------------------------------__ 
            'Module Name    : CalcExp1
            'Type           : Function
            'Abstract       : Finds Exposure
            '----------------------------------------------------------------------------__ 
            Dim dblExp As Double
            Dim iQty As Integer
            Dim sContract, sStrike As String
            Dim sngStrike As Single
            Dim sOptType As String
            Dim OpenLongQty, OpenShortQty As Integer
            Dim HedgedExp As HedgedExp
            Dim sKey, sArrayName As String
            Dim objRA As RAD
            Dim objExpMgn, objSOM As ContractDetails
            Dim fltExpMgn, fltAddl, fltAddlShort, fltTenderMgn, fltLastRate As Single
            Dim fltSpNormMgnLong, fltSpNormMgnShort As Single
            Dim htHedged As New SortedList
            Dim dtExpiry As Date
            Dim sExpiryYYYYMM As String
            Dim seg As xCommonStruct.Custom.ExchSegment = xCommonStruct.Custom.ExchSegment.NSE_CD
            Dim iExpiryMonthSpread As Integer = 2
            dt.DefaultView.Sort = String.Format("{0} {1}", "OptType", "ASC")
            dt = dt.DefaultView.ToTable
            For Index As Integer = 0 To dt.Rows.Count - 1
                sContract = dt.Rows(Index)("Contract").ToString.Trim
                sOptType = dt.Rows(Index)("OptType").ToString.Trim
                seg = xHawkEyeStructures.Custom.GetSegment(dt.Rows(Index)("Exch").ToString.Trim, dt.Rows(Index)("ExchType").ToString.Trim)
                Select Case seg
                    ' Currency segments take rates by contract alone, and from here on the hedged
                    ' charge is divided by 3 instead of 2.
                    Case xCommonStruct.Custom.ExchSegment.NSE_CD, xCommonStruct.Custom.ExchSegment.BSE_CD
                        sExpiryYYYYMM = ""
                        iExpiryMonthSpread = 3
                    Case Else
                        ' Accepts either a real date or a text expiry whose first six characters
                        ' are yyyyMM.
                        If IsDate(dt.Rows(Index)("Expiry")) Then
                            dtExpiry = dt.Rows(Index)("Expiry")
                            sExpiryYYYYMM = dtExpiry.ToString("yyyyMM")
                        Else
                            sExpiryYYYYMM = CStr(dt.Rows(Index)("Expiry")).Substring(0, 6)
                        End If
                End Select
                sngStrike = Conv2Sng(dt.Rows(Index)("StrikePrice"))
                If sngStrike = 0 Then
                    sStrike = "0"
                Else
                    sStrike = sngStrike.ToString("#.00")
                End If

                iQty = dt.Rows(Index)("Qty")
                Select Case seg
                    Case xCommonStruct.Custom.ExchSegment.NSE_CD, xCommonStruct.Custom.ExchSegment.BSE_CD
                        sKey = sContract

                    Case Else
                        ' This key format, contract + "_" + yyyyMM, is the one
                        ' UpdateExposureMargin writes, which is how the loaded rates are found.
                        sKey = sContract & "_" & sExpiryYYYYMM.Substring(0, 6)
                End Select
                If htContractDetails.ContainsKey(sKey) Then
                    objExpMgn = htContractDetails(sKey)
                    fltExpMgn = objExpMgn.ExpMgn
                    fltAddl = objExpMgn.AddLong
                    fltAddlShort = objExpMgn.AddShort
                    fltTenderMgn = objExpMgn.TenderMgn
                    fltLastRate = objExpMgn.Price
                    fltSpNormMgnLong = objExpMgn.SpCashMarginLong
                    fltSpNormMgnShort = objExpMgn.SpCashMarginShort
                Else
                    fltExpMgn = 0.03
                End If

                If fltExpMgn = 0 Then fltExpMgn = 0.03
                If seg = xCommonStruct.Custom.ExchSegment.MCD_FO Then
                    fltExpMgn = 0
                End If

                If sOptType = "C" Or sOptType = "P" Then
                    If iQty < 0 Then
                        objSOM = htContractDetails(sContract)
                        If bLastRate4Exp Then
                            dblExp = dblExp + ((-1 * iQty) * CSng(dt.Rows(Index)("LastRate")) * fltExpMgn)
                        Else
                            dblExp = dblExp + ((-1 * iQty) * objSOM.Price * fltExpMgn)
                        End If
                    End If
                Else
                    If iQty > 0 Then
                        OpenLongQty = OpenLongQty + iQty
                    Else

                        OpenShortQty = OpenShortQty + iQty
                    End If

                    ' The month is recomputed here, so currency futures, which left sExpiryYYYYMM
                    ' empty above, still get a yyyyMM grouping key.
                    If IsDate(dt.Rows(Index)("Expiry")) Then
                        dtExpiry = dt.Rows(Index)("Expiry")
                        sExpiryYYYYMM = dtExpiry.ToString("yyyyMM")
                    Else
                        sExpiryYYYYMM = CStr(dt.Rows(Index)("Expiry")).Substring(0, 6)
                    End If
                    sArrayName = sContract & sExpiryYYYYMM & "F0"
                    objRA = htRiskArrays(sArrayName)
                    If htHedged.ContainsKey(sExpiryYYYYMM) Then
                        HedgedExp = htHedged(sExpiryYYYYMM)
                        HedgedExp.OrgQty = HedgedExp.OrgQty + iQty
                        HedgedExp.Qty = HedgedExp.OrgQty
                        If bLastRate4Exp Then
                            HedgedExp.OrgPrice = dt.Rows(Index)("LastRate")
                        Else
                            HedgedExp.OrgPrice = objRA.Price
                        End If
                        htHedged(sExpiryYYYYMM) = HedgedExp
                    Else
                        HedgedExp = New HedgedExp
                        HedgedExp.OrgQty = iQty
                        HedgedExp.Qty = iQty
                        If bLastRate4Exp Then
                            HedgedExp.OrgPrice = dt.Rows(Index)("LastRate")
                        Else
                            HedgedExp.OrgPrice = objRA.Price
                        End If
                        HedgedExp.TenderMgn = fltTenderMgn
                        HedgedExp.AddlLongMgn = fltAddl
                        HedgedExp.AddlShortMgn = fltAddlShort
                        HedgedExp.SplLongMgn = fltSpNormMgnLong
                        HedgedExp.SplShortMgn = fltSpNormMgnShort
                        htHedged.Add(sExpiryYYYYMM, HedgedExp)
                    End If
                End If
            Next
            ' seg and sOptType are those of the last row after sorting. When that row is a BSE_CD
            ' option, only the option exposure gathered so far is tripled, before any futures
            ' charge is added.
            If seg = xCommonStruct.Custom.ExchSegment.BSE_CD AndAlso (sOptType = "C" OrElse sOptType = "P") Then
                dblExp = dblExp * 3
            End If
            If htHedged.Count > 0 Then
                Dim HedgedExp0 As New HedgedExp
                For m As Integer = 0 To htHedged.Count - 1
                    HedgedExp0 = htHedged.GetByIndex(m)
                    If HedgedExp0.TenderMgn = 0 Then
                        For m1 As Integer = m + 1 To htHedged.Count - 1
                            HedgedExp = htHedged.GetByIndex(m1)
                            If HedgedExp.TenderMgn = 0 Then
                                If (HedgedExp0.Qty > 0 And HedgedExp.Qty < 0) Or (HedgedExp0.Qty < 0 And HedgedExp.Qty > 0) Then
                                    Dim MatchedQty As Single = Math.Min(Math.Abs(HedgedExp0.Qty), Math.Abs(HedgedExp.Qty))
                                    If HedgedExp0.Qty > 0 Then
                                        HedgedExp0.Qty = HedgedExp0.Qty - MatchedQty
                                    Else
                                        HedgedExp0.Qty = HedgedExp0.Qty + MatchedQty
                                    End If
                                    If HedgedExp.Qty > 0 Then
                                        HedgedExp.Qty = HedgedExp.Qty - MatchedQty
                                    Else
                                        HedgedExp.Qty = HedgedExp.Qty + MatchedQty
                                    End If
                                    HedgedExp0.HedgedQty = HedgedExp0.HedgedQty + MatchedQty
                                    HedgedExp.HedgedQty = HedgedExp.HedgedQty + MatchedQty
                                End If
                                HedgedExp.OpenQty = HedgedExp.Qty

                                htHedged(htHedged.GetKey(m1)) = HedgedExp
                                If HedgedExp0.Qty = 0 Then Exit For
                            End If
                        Next
                    End If
                    HedgedExp0.OpenQty = HedgedExp0.Qty
                    htHedged(htHedged.GetKey(m)) = HedgedExp0
                Next

                HedgedExp0 = htHedged.GetByIndex(0)
                Dim BuyFlag As Boolean = HedgedExp0.OrgQty > 0
                For m As Integer = 0 To htHedged.Count - 1
                    HedgedExp = htHedged.GetByIndex(m)
                    dblExp = dblExp + Math.Abs(HedgedExp.OpenQty) * HedgedExp.OrgPrice * (fltExpMgn + HedgedExp.TenderMgn)
                    If HedgedExp.OrgQty > 0 Then
                        dblExp = dblExp + Math.Abs(HedgedExp.OrgQty) * HedgedExp.OrgPrice * (HedgedExp.AddlLongMgn + HedgedExp.SplLongMgn)
                    Else
                        dblExp = dblExp + Math.Abs(HedgedExp.OrgQty) * HedgedExp.OrgPrice * (HedgedExp.AddlShortMgn + HedgedExp.SplShortMgn)
                    End If
                    If (m >= 1 And BuyFlag = True And HedgedExp.OrgQty < 0) Or (BuyFlag = False And HedgedExp.OrgQty > 0) Then
                        ' The hedged leg pays the rate divided by 2, or by 3 once a currency row
                        ' was seen. For example, 60 hedged at 52 with rate 0.03 adds 31.2 under
                        ' the divisor 3.
                        Dim dblMargin As Double = (Math.Abs(HedgedExp.HedgedQty) * HedgedExp.OrgPrice * fltExpMgn) / iExpiryMonthSpread
                        dblExp = dblExp + dblMargin
                    End If
                Next
            End If
            ' BSE_CD totals, option and futures alike, are scaled by 1000 before rounding.
            If seg = xCommonStruct.Custom.ExchSegment.BSE_CD Then
                dblExp = dblExp * 1000
            End If
            Return Math.Round(dblExp, 4)
        Catch ex As Exception
            ErrorLog(ex)
        End Try
    End Function

    ''' <summary>
    ''' Delta-based calendar spread: sums positive and negative per-expiry deltas, offsets the
    ''' smaller side and charges it at the contract's intra-spread rate times PDE. When no contract
    ''' entry exists or nothing offsets, it falls through and returns 0.
    ''' </summary>
    Private Function CalcInterMonSpread(ByVal sContract As String, ByVal htExpiry As Hashtable) As Double
        Try
            Dim sngPosLong, sngPosShort As Single
            For Each st As DictionaryEntry In htExpiry
                If CDbl(st.Value) > 0 Then  'Pos Long
                    sngPosLong = sngPosLong + CSng(st.Value)
                Else
                    sngPosShort = sngPosShort + CSng(st.Value)
                End If
            Next

            ' PDE defaults to 1 when the underlying has no entry; the lookup uses the upper-cased
            ' contract.
            Dim dblPDE As Single = 1
            If htUnderlyingDetails.Contains(sContract.ToUpper) Then
                Dim objUD As New UnderlyingDetails
                objUD = htUnderlyingDetails(sContract.ToUpper)
                dblPDE = objUD.PDE
            End If
            ' The offset is the smaller side. For example, long deltas 30 and short -20 give 20,
            ' so the charge is 20 × IntraSpreads × PDE.
            Dim dblSpan As Single = Math.Min(sngPosLong, sngPosShort * -1)
            ' MINIFTY reads NIFTY's spread rate, but its PDE was already looked up under MINIFTY.
            If sContract = "MINIFTY" Then sContract = "NIFTY"
            If htContractDetails.ContainsKey(sContract) And dblSpan > 0 Then
                Dim objCD As ContractDetails
                objCD = htContractDetails(sContract)
                Return objCD.IntraSpreads * dblPDE * dblSpan
            End If
        Catch ex As Exception
            ErrorLog(ex)
        End Try
    End Function

    ''' <summary>
    ''' NCDEX calendar spread from prices: futures are netted per yyyyMM and matched across all
    ''' expiries. Each matched quantity is charged IMSpread percent of the higher-priced leg, then
    ''' scaled by PDE. Options are ignored. The result is rounded to four decimals and is 0 on
    ''' error.
    ''' </summary>
    Private Function CalcIMSpreadNCDEX(ByVal dt As DataTable, Optional ByVal bLastRate4Exp As Boolean = False) As Double
        Try
            Dim sngIMSpread As Double
            Dim HedgedExp As HedgedExp
            Dim objRA As RAD
            Dim OpenLongQty, OpenShortQty As Integer
            Dim iQty As Integer
            Dim dtExpiry As Date
            Dim objCD As ContractDetails
            Dim fltIMSpread As Double
            Dim sKey, sArrayName, sContract As String
            Dim OptionFlag As String
            Dim sExpiryYYYYMM As String
            Dim htHedged As New SortedList
            Dim fltStrikePrice As Single
            Dim sStrikePrice As String
            Dim iExpiryMonthSpread As Integer = 2 'For NCDEX it is 2 contract
            dt.DefaultView.Sort = String.Format("{0} {1}", "OptType", "ASC")
            dt = dt.DefaultView.ToTable
            ' Reading row 0 raises on an empty table; the exception is logged and 0 is returned.
            ' CalcSPAN1 calls this only for more than one row.
            sContract = dt.Rows(0)("Contract").ToString.Trim
            For Idx As Integer = 0 To dt.Rows.Count - 1
                sContract = dt.Rows(Idx)("Contract").ToString.Trim
                OptionFlag = dt.Rows(Idx)("OptType").ToString

                If IsDate(dt.Rows(Idx)("Expiry")) Then
                    dtExpiry = dt.Rows(Idx)("Expiry")
                    sExpiryYYYYMM = dtExpiry.ToString("yyyyMM")
                Else
                    sExpiryYYYYMM = CStr(dt.Rows(Idx)("Expiry")).Substring(0, 6)
                End If
                fltStrikePrice = Conv2Sng(dt.Rows(Idx)("StrikePrice"))
                ' Futures use "0" as the strike; any other type uses the "#.00" text.
                If OptionFlag = "F" Then
                    sStrikePrice = "0"
                Else
                    sStrikePrice = fltStrikePrice.ToString("#.00")
                End If

                If sStrikePrice = "" Then sStrikePrice = "0"
                iQty = dt.Rows(Idx)("Qty")
                sKey = sContract
                Dim strCDArray(htContractDetails.Count - 1) As String
                htContractDetails.Keys.CopyTo(strCDArray, 0)

                ' fltIMSpread keeps the last value found, and the charge below uses it for every
                ' expiry.
                If htContractDetails.ContainsKey(sKey) Then
                    objCD = htContractDetails(sKey)
                    fltIMSpread = objCD.IMSpread
                End If

                If OptionFlag = "C" Or OptionFlag = "P" Then
                Else
                    If iQty > 0 Then
                        OpenLongQty = OpenLongQty + iQty
                    Else
                        OpenShortQty = OpenShortQty + iQty
                    End If
                    If IsDate(dt.Rows(Idx)("Expiry")) Then
                        dtExpiry = dt.Rows(Idx)("Expiry")
                        sExpiryYYYYMM = dtExpiry.ToString("yyyyMM")
                    Else
                        sExpiryYYYYMM = CStr(dt.Rows(Idx)("Expiry")).Substring(0, 6)
                    End If
                    sArrayName = sContract & sExpiryYYYYMM & "F0"
                    objRA = htRiskArrays(sArrayName)
                    If htHedged.ContainsKey(sExpiryYYYYMM) Then
                        HedgedExp = htHedged(sExpiryYYYYMM)
                        HedgedExp.OrgQty = HedgedExp.OrgQty + iQty
                        HedgedExp.Qty = HedgedExp.OrgQty
                        If bLastRate4Exp Then
                            HedgedExp.OrgPrice = dt.Rows(Idx)("LastRate")
                        Else
                            HedgedExp.OrgPrice = objRA.Price
                        End If
                        htHedged(sExpiryYYYYMM) = HedgedExp
                    Else
                        HedgedExp = New HedgedExp
                        HedgedExp.OrgQty = iQty
                        HedgedExp.Qty = iQty
                        If bLastRate4Exp Then
                            HedgedExp.OrgPrice = dt.Rows(Idx)("LastRate")
                        Else
                            HedgedExp.OrgPrice = objRA.Price
                        End If
                        ' A zero price from the risk array or LastRate falls back to the
                        ' contract's stored price, so the spread charge is not lost.
                        If HedgedExp.OrgPrice = 0 Then
                            If htContractDetails.Contains(sContract) Then
                                Dim CD As ContractDetails = htContractDetails(sContract)
                                HedgedExp.OrgPrice = CD.Price
                            End If
                        End If
                        htHedged.Add(sExpiryYYYYMM, HedgedExp)
                    End If
                End If
            Next
            If htHedged.Count > 0 Then
                Dim HedgedExp0 As New HedgedExp
                For m As Integer = 0 To htHedged.Count - 1
                    HedgedExp0 = htHedged.GetByIndex(m)
                    ' Unlike the exposure routines there is no tender exclusion here; every later
                    ' expiry with the opposite sign can offset.
                    For m1 As Integer = m + 1 To htHedged.Count - 1
                        HedgedExp = htHedged.GetByIndex(m1)
                        If (HedgedExp0.Qty > 0 And HedgedExp.Qty < 0) Or (HedgedExp0.Qty < 0 And HedgedExp.Qty > 0) Then
                            Dim MatchedQty As Single = Math.Min(Math.Abs(HedgedExp0.Qty), Math.Abs(HedgedExp.Qty))
                            If HedgedExp0.Qty > 0 Then
                                HedgedExp0.Qty = HedgedExp0.Qty - MatchedQty
                            Else
                                HedgedExp0.Qty = HedgedExp0.Qty + MatchedQty
                            End If
                            HedgedExp0.HedgedQty = HedgedExp0.HedgedQty + MatchedQty
                            If HedgedExp.Qty > 0 Then
                                HedgedExp.Qty = HedgedExp.Qty - MatchedQty
                            Else
                                HedgedExp.Qty = HedgedExp.Qty + MatchedQty
                            End If
                            HedgedExp.HedgedQty = HedgedExp.HedgedQty + MatchedQty
                            ' After a match, the lower-priced leg's price is set to 0 (the base
                            ' leg's on a tie), so only the higher-priced leg is charged. A zeroed
                            ' leg stays zero in any later match.
                            If HedgedExp0.OrgPrice > HedgedExp.OrgPrice Then
                                HedgedExp.OrgPrice = 0
                            Else
                                HedgedExp0.OrgPrice = 0
                            End If
                        End If
                        HedgedExp.OpenQty = HedgedExp.Qty
                        htHedged(htHedged.GetKey(m1)) = HedgedExp
                        If HedgedExp0.Qty = 0 Then Exit For
                    Next
                    HedgedExp0.OpenQty = HedgedExp0.Qty
                    htHedged(htHedged.GetKey(m)) = HedgedExp0
                Next

                HedgedExp0 = htHedged.GetByIndex(0)
                Dim BuyFlag As Boolean = HedgedExp0.OrgQty > 0
                For m As Integer = 0 To htHedged.Count - 1
                    HedgedExp = htHedged.GetByIndex(m)
                    ' Example: near +10 at 100 against far -10 at 105 with IMSpread 2 gives 10 ×
                    ' 105 × 2 / 100 = 21, before multiplying by PDE.
                    sngIMSpread = sngIMSpread + (Math.Abs(HedgedExp.HedgedQty) * HedgedExp.OrgPrice * fltIMSpread / 100)
                Next
                Dim dblPDE As Single = 1
                If htUnderlyingDetails.Contains(sContract.ToUpper) Then
                    Dim objUD As New UnderlyingDetails
                    objUD = htUnderlyingDetails(sContract.ToUpper)
                    dblPDE = objUD.PDE
                End If
                sngIMSpread = sngIMSpread * dblPDE
            End If
            Return Math.Round(sngIMSpread, 4)
        Catch ex As Exception
            ErrorLog(ex)
        End Try
    End Function

    ''' <summary>
    ''' Builds the position layout the margin routines read: nine columns, with Expiry as text, Qty
    ''' as Integer and no TMCODE. It returns Nothing if construction fails.
    ''' </summary>
    Private Function CreateDT() As DataTable
        Try
            Dim dt As New DataTable
            dt.Columns.Add("ClientCode", GetType(String))
            dt.Columns.Add("Contract", GetType(String))
            dt.Columns.Add("OptType", GetType(String))
            dt.Columns.Add("Expiry", GetType(String))
            dt.Columns.Add("StrikePrice", GetType(Single))
            dt.Columns.Add("Qty", GetType(Integer))
            dt.Columns.Add("LastRate", GetType(Single))
            dt.Columns.Add("Exch", GetType(String))
            dt.Columns.Add("ExchType", GetType(String))
            Return dt
        Catch ex As Exception
            ErrorLog(ex)
            Return Nothing
        End Try
    End Function
    ''' <summary>
    ''' Per-client mark-to-market for one contract and expiry: net quantity times the price change.
    ''' The price change is rounded to two decimals and written into the SQL text. For example, last
    ''' 105.5 and previous 100.25 give 5.25, and Qty 40 yields M2M 210. On error the table is
    ''' returned empty or partly filled, never Nothing.
    ''' </summary>
    Public Function CalcFNOM2M(ByVal sContract As String, ByVal iExpiry As Integer, ByVal sngLastRate As Single, ByVal sngPrevRate As Single) As DataTable
        Dim dtPos As New DataTable
        Try
            Dim sSQL As String
            ' The inner query sums opening quantity and the day's trades per client, contract and
            ' expiry. The outer query keeps only non-zero net positions and multiplies them by the
            ' price change.
            sSQL = "SELECT clientcode, scripname, expiry, Qty*" & Math.Round(sngLastRate - sngPrevRate, 2) & " M2M FROM (SELECT ClientCode, scripcodense ScripName, dbo.dton(Expiry) Expiry , sum(bod + CASE WHEN BuySell=0 THEN 0 ELSE ((BuySell+4)/BuySell-4) * TradeQty END) Qty FROM clientpositiondaily WHERE scripcodense=@Contract and expiry=@Expiry GROUP BY clientcode, scripcodense, expiry) as t WHERE Qty<>0"

            Using cn As New SqlClient.SqlConnection(g_sConnStr)
                Dim cm As New SqlClient.SqlCommand(sSQL, cn)
                cm.Parameters.AddWithValue("@Contract", If(sContract, String.Empty))
                ' The expiry is sent as dd-MMM-yy text after converting from seconds counted from
                ' 1980.
                cm.Parameters.AddWithValue("@Expiry", SecondsFrom1980ToDt(iExpiry).ToString("dd-MMM-yy"))
                Dim da As New SqlClient.SqlDataAdapter(cm)
                da.Fill(dtPos)
            End Using
        Catch ex As Exception
            ErrorLog(ex)
        End Try
        Return dtPos

    End Function

    ''' <summary>
    ''' Loads exposure, tender, additional and special rates into htContractDetails under the keys
    ''' the exposure routines look up. It returns True after a successful load and False when the
    ''' query returns Nothing or an error is logged.
    ''' </summary>
    Public Function UpdateExposureMargin() As Boolean
        Try
            Dim dtTemp As DataTable
            Dim oDB As New ClassLibrary.clsADO
            Dim sSQL As String
            sSQL = "SELECT ScripName, Expiry, ExposureMgn, addLong, AddShort, TenderMgn, SpCashMarginLong, SpCashMarginShort FROM ExposureMargin WITH (NOLOCK) "
            dtTemp = oDB.GetDataTable(sSQL, g_sConnStr)
            If Not dtTemp Is Nothing Then
                Dim sBuf As String
                For Each dr As DataRow In dtTemp.Rows
                    sBuf = ""
                    sBuf = dr("ScripName").ToString
                    ' The key is the scrip name plus "_" and the first six characters of the
                    ' expiry, the contract_yyyyMM form CalcExp1 builds. An expiry shorter than six
                    ' characters leaves the bare scrip name.
                    If dr("Expiry").ToString.Length >= 6 Then sBuf = sBuf & "_" & dr("Expiry").ToString.Substring(0, 6)

                    Dim stContDet As New ContractDetails
                    ' For existing entries only the six rate fields are overwritten; other fields
                    ' such as the price and SOM keep their earlier values. The result is stored
                    ' back under the same key.
                    If htContractDetails.ContainsKey(sBuf) Then
                        stContDet = htContractDetails(sBuf)

                        stContDet = dr2ContDet(stContDet, dr)
                        htContractDetails(sBuf) = stContDet
                    Else
                        stContDet = dr2ContDet(stContDet, dr)
                        htContractDetails.Add(sBuf, stContDet)
                    End If
                Next
                Return True
            Else
                dtTemp = Nothing
                oDB = Nothing
            End If

        Catch ex As Exception
            ErrorLog(ex)
        End Try
    End Function
    ''' <summary>
    ''' The table holds percentages; each is divided by 100, so 3 becomes 0.03, the same scale as
    ''' the 3% default in the exposure routines. If a column is missing, the fields set before it
    ''' stay set and the partly updated value is returned.
    ''' </summary>
    Private Function dr2ContDet(ByVal stContDet As ContractDetails, ByVal dr As DataRow) As ContractDetails
        Try
            stContDet.ExpMgn = Conv2Sng(dr("exposuremgn")) / 100
            stContDet.TenderMgn = Conv2Sng(dr("TenderMgn")) / 100
            stContDet.AddLong = Conv2Sng(dr("addLong")) / 100
            stContDet.AddShort = Conv2Sng(dr("AddShort")) / 100
            stContDet.SpCashMarginLong = Conv2Sng(dr("SpCashMarginLong")) / 100
            stContDet.SpCashMarginShort = Conv2Sng(dr("SpCashMarginShort")) / 100

        Catch ex As Exception
            ErrorLog(ex)
        End Try
        Return stContDet
    End Function
    'St: 'MTM,Span,Exposure
    'Declare, Populate Arrays. MTM: 16 arrays. Populate from Expiry
    'SPAN: Populate RA as of business date. Calc Span.
    'Exposure: Populate from Span
    '------------------------------------------------------------------------------------------------------__ 

    Public Function UpdatePS03SPANExp(ByVal Seg As xCommonStruct.Custom.ExchSegment) As Boolean
        ' Runs only when risk arrays are loaded; otherwise it returns False without touching the
        ' database. CalcSpanExp's result is ignored, so Proc_UpdatePS03SPANExp runs even if that
        ' calculation failed and returned Nothing.
        Try
            ' '----------------------------------------------------------------------------__ 
            ' 'Module Name    : UpdatePS03SPANExp
            ' 'Type           : Function
            ' 'Abstract       : Updates SPANExpMgn table. Update PS03
            ' '----------------------------------------------------------------------------__ 
            If htRiskArrays.Count > 0 Then
                Dim oClientLoaderDb As New ClassLibrary.clsADO

                ' Saves the fresh margins first, because the procedure below runs afterwards for
                ' the same segment.
                CalcSpanExp(Seg)
                oClientLoaderDb.BuildNewSQLCommand("Proc_UpdatePS03SPANExp")
                oClientLoaderDb.AddParameterToSQLCommand(SqlDbType.Int, "@Seg", CInt(Seg), ParameterDirection.Input)
                oClientLoaderDb.ExecuteStoredProcedure(g_sConnStr, Nothing)

                oClientLoaderDb = Nothing
                Return True
            End If
        Catch ex As Exception
            ErrorLog(ex)
        End Try
    End Function

    ''' <summary>
    ''' Asks the server for the procedure's declared parameters and reports whether ParamName is
    ''' among them. It returns False when the name is absent or when any error is logged, so a
    ''' lookup failure makes callers omit the parameter.
    ''' </summary>
    Private Function isParameterExists(ByVal SpName As String, ByVal ParamName As String, ByVal sConn As String) As Boolean
        Try
            Dim cm As New SqlClient.SqlCommand
            Dim cn As New SqlClient.SqlConnection
            cn.ConnectionString = sConn
            cm.Connection = cn
            cm.CommandText = SpName
            cm.CommandType = CommandType.StoredProcedure
            cn.Open()
            Try
                ' DeriveParameters needs an open connection. The Finally block closes it even when
                ' the call throws, and the list already filled stays on cm for the loop below.
                SqlClient.SqlCommandBuilder.DeriveParameters(cm)
            Finally
                cn.Close()
            End Try
            For Each param As SqlClient.SqlParameter In cm.Parameters
                ' The comparison ignores case, so "@seg" matches a declared "@Seg"; the name must
                ' include the "@" prefix as declared.
                If param.ParameterName.ToUpper = ParamName.ToUpper Then
                    Return True
                End If
            Next
        Catch ex As Exception
            ErrorLog(ex)
        End Try
    End Function

    Public Enum eProdType
        None = 0
        Delivery = 1
    End Enum


End Module
