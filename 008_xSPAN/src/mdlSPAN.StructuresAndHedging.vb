' Holds two per-contract structures and three private helpers for the SPAN module.
' GetHedgedContractsNEW converts each position row to a delta-equivalent quantity, sums it per
' expiry in a SortedList, then offsets long against short across expiries that carry no tender
' margin. It returns the offset (hedged) legs as rows and adds what stays open to the caller's
' counter. GetUndExp asks the SPAN database for the next later expiry of an underlying. AddLog
' fills the module-level m_sbLogSumm and m_sbLogdtls builders and can write them to CSV files; a
' header call must come first because only that call creates the builders.
Imports xHawkEyeStructures
Imports System.IO
Imports ClassLibrary.mdlCommon
Imports System.Text
Imports System.Windows.Forms

Imports xHawkEyeStructures.Enums
Imports xHawkEyeStructures.Custom
Imports xHawkEyeStructures.Risk

Partial Public Module mdlSPAN
#Region " Declarations "
#End Region

#Region " Enums & Structures & Class"
    ''' <summary>
    ''' Cached per underlying by Underlying2Memory under the upper-cased, trimmed name plus "_NM".
    ''' CalcInterMonSpread reads only PDE. Financial data relevant at the contract level.
    ''' </summary>
    Public Structure UnderlyingDetails
        Dim PDE As Single 'Price Divide Exponent
        Dim GND As Single 'Gross Notional Value
    End Structure

    ''' <summary>
    ''' Per-contract record that splits a quantity into its delta-equivalent, hedged and open parts,
    ''' alongside a SPAN margin value.
    ''' </summary>
    Public Structure UnHedgedCalc
        Public Contract As String
        Public Qty As Single
        Public EquivQty As Single
        Public QtyHedged As Single
        Public QtyOpen As Single
        Public SPANMgn As Double
    End Structure

#End Region

    ''' <summary>
    ''' Returns a table with dt's columns and one row per expiry whose hedged quantity is nonzero.
    ''' iOpenQty is only added to, never reset, so the caller must initialise it. Expiry keys are
    ''' compared as strings.
    ''' </summary>
    Private Function GetHedgedContractsNEW(ByVal dt As DataTable, ByRef iOpenQty As Single) As DataTable
        Try
            'First hedge E with N within same Expiry 

            Dim RAD1 As RAD
            Dim CD As ContractDetails

            Dim htExp As SortedList
            htExp = New SortedList
            Dim htExpRow As New Hashtable

            Dim dr As DataRow
            For Day As Integer = 0 To dt.Rows.Count - 1
                dr = dt.Rows(Day)
                Dim iQty As Integer = Conv2Int(dr("Qty"))
                Dim strContract As String = Conv2Str(dr("Contract")).Trim
                Dim strExpiry As String = dr("Expiry").ToString
                ' Date expiries become yyyyMMdd, so SortedList string order matches calendar
                ' order, and the risk-array key gets a fixed format.
                If IsDate(dr("Expiry")) Then
                    Dim dtExpiry As Date = CType(dr("Expiry"), Date)
                    strExpiry = dtExpiry.ToString("yyyyMMdd")
                End If
                Dim strOptType As String = Conv2Str(dr("OptType"))
                Dim strStrike As String = String.Empty

                ' The "#" format rounds to a whole number and yields "" for zero, hence the "0"
                ' fallback: 1500.4 gives "1500", and 0 gives "0".
                If strOptType = "F" Then
                    strStrike = "0"
                Else
                    Dim sngStrike As Single = Conv2Sng(dr("StrikePrice"))
                    strStrike = Conv2Str(IIf(sngStrike.ToString("#") = "", "0", Conv2Sng(dr("StrikePrice")).ToString("#")))
                End If

                If strStrike = String.Empty Then strStrike = "0"

                ' A future, for example, is keyed as contract & expiry & "F0".
                Dim strRadKey As String = strContract & strExpiry & strOptType & strStrike

                RAD1 = g_htRiskArrays.Item(strRadKey)

                ' Rows with no risk array count at full quantity. With a risk array, Qty -50 and
                ' Delta 0.4 give EqvQty -20.
                Dim Delta As Single = 1
                If Not IsNothing(RAD1) Then
                    Delta = RAD1.Delta
                End If

                Dim EqvQty As Single = iQty * Delta

                Dim Underlying_expiry As String = strContract & "_" & strExpiry
                Dim TenderMargin As Single
                ' Only the row that creates an expiry's bucket sets that bucket's TenderMgn.
                If g_htContractDetails.ContainsKey(Underlying_expiry) Then
                    CD = g_htContractDetails.Item(Underlying_expiry)
                    TenderMargin = CD.TenderMgn
                End If
                If htExp.ContainsKey(strExpiry) Then
                    Dim tmpSpread As HedgedExp = htExp.Item(strExpiry)
                    tmpSpread.OrgQty += EqvQty
                    ' Qty is reset to the running total, because no netting has happened yet at
                    ' this stage.
                    tmpSpread.Qty = tmpSpread.OrgQty
                    htExp.Item(strExpiry) = tmpSpread
                Else
                    Dim Spread As New HedgedExp
                    Spread.OrgQty = EqvQty
                    Spread.Qty = EqvQty
                    Spread.TenderMgn = TenderMargin
                    htExp.Add(strExpiry, Spread)
                    ' Remembers the first row of each expiry, which is later copied as the
                    ' template for that expiry's hedged row.
                    htExpRow.Add(strExpiry, Day)
                End If


            Next

            'Share the open contarct position (in other expiry)
            If htExp.Count > 0 Then
                Dim objFirstExp As New HedgedExp
                Dim objSecondExp As HedgedExp

                ' Each expiry with zero tender margin is netted, in date order, against later
                ' zero-margin expiries of opposite sign. Example: first +30, second -50, so the
                ' offset is 30; first becomes 0 and second -20, and their HedgedQty becomes +30
                ' and -30.
                For ixExpiryFirst As Integer = 0 To htExp.Count - 1
                    objFirstExp = htExp.GetByIndex(ixExpiryFirst)

                    'Open Position
                    If objFirstExp.TenderMgn = 0 Then
                        For ixExpirySecond As Integer = ixExpiryFirst + 1 To htExp.Count - 1
                            objSecondExp = htExp.GetByIndex(ixExpirySecond)
                            If Not objSecondExp.TenderMgn = 0 Then Continue For

                            'One is long and other is short
                            If (objFirstExp.Qty > 0 And objSecondExp.Qty < 0) Or (objFirstExp.Qty < 0 And objSecondExp.Qty > 0) Then

                                'Get Min Qty
                                Dim iQty As Single = Math.Min(Math.Abs(objFirstExp.Qty), Math.Abs(objSecondExp.Qty))

                                If objFirstExp.Qty > 0 Then
                                    objFirstExp.Qty -= iQty
                                Else
                                    objFirstExp.Qty += iQty
                                End If

                                If objSecondExp.Qty > 0 Then
                                    objSecondExp.Qty -= iQty
                                Else
                                    objSecondExp.Qty += iQty
                                End If

                                ' HedgedQty takes the sign of the original position, so the output
                                ' rows keep the direction of the trade.
                                If objFirstExp.OrgQty > 0 Then
                                    objFirstExp.HedgedQty += iQty
                                Else
                                    objFirstExp.HedgedQty -= iQty
                                End If

                                If objSecondExp.OrgQty > 0 Then
                                    objSecondExp.HedgedQty += iQty
                                Else
                                    objSecondExp.HedgedQty -= iQty
                                End If

                            End If

                            ' The reduced quantity is written back into the list, so later outer
                            ' iterations start from what remains.
                            objSecondExp.OpenQty = objSecondExp.Qty
                            htExp.Item(htExp.GetKey(ixExpirySecond)) = objSecondExp

                            ' Once the first expiry is fully offset, no further partner is needed.
                            If objFirstExp.Qty = 0 Then Exit For
                        Next
                    End If

                    ' Expiries with tender margin skip netting and keep their whole quantity as
                    ' open.
                    objFirstExp.OpenQty = objFirstExp.Qty
                    htExp.Item(htExp.GetKey(ixExpiryFirst)) = objFirstExp
                Next
            End If

            Dim dtHedged As DataTable = dt.Clone
            Dim drHedged As DataRow
            For Day As Integer = 0 To htExp.Count - 1
                Dim HedgeQty As HedgedExp = htExp.GetByIndex(Day)
                If Not HedgeQty.HedgedQty = 0 Then
                    drHedged = dtHedged.NewRow
                    For Col As Integer = 0 To dt.Columns.Count - 1
                        ' Every column is copied from the template row; only Qty is then replaced
                        ' with the hedged amount.
                        drHedged.Item(Col) = dt.Rows(CInt(htExpRow(htExp.GetKey(Day)))).Item(Col)
                    Next
                    drHedged.Item("Qty") = HedgeQty.HedgedQty
                    dtHedged.Rows.Add(drHedged)
                End If
                'Include open legs
                If Not HedgeQty.OpenQty = 0 Then
                    ' Open legs produce no rows; their signed quantities are only summed into the
                    ' caller's counter.
                    iOpenQty += HedgeQty.OpenQty
                End If
            Next

            Return dtHedged
        Catch ex As Exception
            ErrorLog(ex)
        End Try

        ' On any error the caller gets an empty table with the same columns.
        Return dt.Clone
    End Function

    ''' <summary>
    ''' Returns the earliest expiry after sExpiry among ScripMaster names that share sExpiry for
    ''' this underlying, limited to CPType 'XX'. The result is in yyyyMMdd form, or empty if there
    ''' is none or on error.
    ''' </summary>
    Private Function GetUndExp(sContract As String, sExpiry As String) As String
        Try
            Dim objADO As New clsADO
            ' Input not in yyyyMMdd form throws here and ends in the empty result. Expiries are
            ' stored as seconds, hence dt2secs.
            Dim dtCurExpDt As Date = Date.ParseExact(sExpiry, "yyyyMMdd", Nothing)
            Dim lCurExp As Integer = dt2secs(dtCurExpDt)

            Dim sSql As String = "SELECT min(Expiry) FROM ScripMaster (NOLOCK) WHERE Name IN (SELECT Name FROM ScripMaster (NOLOCK) WHERE Expiry=" & _
                lCurExp & " and Underlying='" & Replace(sContract, "'", "''") & "') and Expiry>" & lCurExp & " and CPType='XX'"
            Dim lMinExp As Integer = Conv2Int(objADO.ExecuteScalarQuery(sSql, g_sSpanConnStr))
            ' A null or zero scalar converts to 0, which counts as False, so the empty string is
            ' returned.
            If lMinExp Then
                Dim dtMinExpDt As Date = secs2dt(lMinExp)
                Return dtMinExpDt.ToString("yyyyMMdd")
            End If
        Catch ex As Exception
            ErrorLog(ex)
        End Try

        Return String.Empty
    End Function

    ''' <summary>
    ''' A header call clears both buffers and writes the CSV header. Every other call appends one
    ''' line, prefixed with the current procedure name.
    ''' </summary>
    Private Sub AddLog(ByVal Seg As ExchSegment, ByVal sType As String, ByVal sStr As String, Optional ByVal bHdrLn As Boolean = False, Optional ByVal bWrite2File As Boolean = False, Optional ByVal SPName As String = "", Optional ByVal bAddSummary As Boolean = False)
        Try
            ' The stored name is overwritten on every call, including with the default empty
            ' string.
            If Not m_SPName = SPName Then m_SPName = SPName

            If bHdrLn Then
                m_sbLogSumm = New System.Text.StringBuilder
                m_sbLogSumm.Append("ClientCode,Underlying,Contract,Qty,Rate,SCAN,IMS, ANOV, SOM, SPAN, Exp, ExpMgn%" & vbCrLf)
                m_sbLogdtls = New System.Text.StringBuilder
                m_sbLogdtls.Append("ClientCode,Underlying,Contract,Qty,Rate,SCAN,IMS, ANOV, SOM, SPAN, Exp, ExpMgn%" & vbCrLf)
            Else
                If sStr = "" Then Debugger.Break()
                ' The details buffer gets every line; the summary buffer gets a line only when
                ' bAddSummary is set.
                If bAddSummary Then m_sbLogSumm.AppendLine(m_SPName & " -> " & sStr)
                m_sbLogdtls.AppendLine(m_SPName & " -> " & sStr)
            End If

            ' Each write sends the whole buffer built since the last header call. The file names
            ' combine the segment and sType.
            If bWrite2File Then
                If Not Directory.Exists(Application.StartupPath & "\SPAN") Then Directory.CreateDirectory(Application.StartupPath & "\SPAN")

                Dim objFileSumm As New clsFileIO
                With objFileSumm
                    .WriteToFile(Application.StartupPath & "\SPAN\" & Seg.ToString & "_" & sType & " _SPANLOG_SUMM.csv", m_sbLogSumm.ToString, True)
                End With

                Dim objFileDtls As New clsFileIO
                With objFileDtls
                    .WriteToFile(Application.StartupPath & "\SPAN\" & Seg.ToString & "_" & sType & " _SPANLOG_DTLS.csv", m_sbLogdtls.ToString, True)
                End With
            End If
        Catch ex As Exception
            ErrorLog(ex)
        End Try
    End Sub

End Module
