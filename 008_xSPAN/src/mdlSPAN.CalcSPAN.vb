' Computes a SPAN-style margin for a table of position rows. It sums quantity-weighted risk arrays
' from the shared g_htRiskArrays table and takes the largest of the 16 scenario totals. It then
' adds an inter-month spread charge, applies an ANOV cap and an SOM floor, and returns SCAN plus
' spread plus ANOV. CalcSPAN picks risk-array keys and the spread routine by a segment type code,
' while CalcSPANBSE1 always uses the BU key form and the generic spread routine. Both append
' fields to the shared m_sbLog builder, which WriteLog with bHdr replaces with a fresh one holding
' the CSV header.
Imports System.Data
Imports System.Data.SqlClient
Imports C1.Win.C1FlexGrid
Imports ClassLibrary.mdlCommon
Imports System.Text
Imports GridSettings.mdlFlexGridSettings


Partial Public Module mdlSPAN
    ''' <summary>
    ''' Copies one source row into dr, taking Contract from the source's Contract1 column. It
    ''' appends the row's fields to m_sbLog as a comma-terminated line with no line break, so later
    ''' appends continue the same line.
    ''' </summary>
    Private Sub PopulateDRDW(ByRef dr As DataRow, ByVal sourceDR As DataRow)
        Try
            dr("ClientCode") = sourceDR("ClientCode")
            dr("DealerCode") = sourceDR("DealerCode")
            dr("Contract") = sourceDR("Contract1")
            dr("OptType") = sourceDR("OptType")
            dr("Expiry") = sourceDR("Expiry")
            dr("StrikePrice") = sourceDR("StrikePrice")
            dr("Qty") = sourceDR("Qty")
            dr("LastRate") = sourceDR("LastRate")

            m_sbLog.Append(sourceDR("ClientCode").ToString() + "," + sourceDR("Contract").ToString() + "," + _
                sourceDR("contract1").ToString + " " + sourceDR("Expiry").ToString + " " + sourceDR("OptType").ToString + " " + _
                sourceDR("strikeprice").ToString + "," + sourceDR("qty").ToString + "," + sourceDR("lastrate").ToString + ",")
        Catch ex As Exception
            ' Any failure is only logged, so dr may be left partly filled and the log line partly
            ' written.
            ErrorLog(ex)
        End Try
    End Sub
   
    ''' <summary>
    ''' Returns SCAN + spread + ANOV for all rows of dt. On any exception the result is left
    ''' unassigned, so the function returns 0.
    ''' </summary>
    Private Function CalcSPAN(ByVal dt As DataTable, Optional ByVal sType As String = "", Optional ByVal bHedge As Boolean = False) As Double
        Try
            Dim bLongInDeepOTM As Boolean
            Dim dANOV As Double
            Dim d2 As Double
            Dim dSOM As Double
            Dim iSOMLong As Integer
            Dim iSOMShort As Integer
            Dim iTotalNoOfOptionQty As Integer
            Dim htIMS As New Hashtable
            Dim srcKey1 As String = ""
            ' One accumulator per risk-array scenario, indexes 0 to 15.
            Dim dSCAN() As Double = New Double(15) {}
            ' Stays True only while every priced row is a C or P option and the option rows are
            ' not a mix of long and short quantities.
            Dim bIMS As Boolean = True
            For iRows As Integer = 0 To dt.Rows.Count - 1
                Dim iQty As Integer = dt.Rows(iRows)("Qty")
                'Calculation for Ex NTM variety we are considering absolute total Option Qty first and then we are going to divide the total SPAN and Exposure by total option qty to get price per lot
                If sType = "E" OrElse sType = "NTM" Then
                    ' For E and NTM, quantities are taken as absolute values and totalled, so that
                    ' the SCAN value can later be turned into a per-lot figure.
                    iQty = Math.Abs(iQty)
                    iTotalNoOfOptionQty = iTotalNoOfOptionQty + iQty
                End If
                If iQty <> 0 Then
                    srcKey1 = dt.Rows(iRows)("Contract").ToString().Trim()
                    Dim sOptType As String = dt.Rows(iRows)("OptType").ToString()
                    If sType = "NX" Then sOptType = "NX"
                    Dim sExpiry As String = dt.Rows(iRows)("Expiry").ToString()
                    Dim sStrikePrice As String = dt.Rows(iRows)("StrikePrice").ToString()
                    If sStrikePrice = "" Then sStrikePrice = "0"
                    If srcKey1 <> "" AndAlso sOptType <> "" AndAlso sExpiry <> "" AndAlso iQty <> 0 Then
                        ' Default key is contract+expiry+option type+strike. For example, contract
                        ' "A", expiry "X", type "C" and strike "100" give "AXC100". The
                        ' type-specific branches below replace it.
                        Dim sKey As String = srcKey1 + sExpiry + sOptType + sStrikePrice
                        If sType = "C" OrElse sType = "CTM" OrElse sType = "CDW" Then
                            sKey = srcKey1 + sExpiry + "SC" + sOptType
                            ' A zero strike keeps its original text, while a non-zero strike is
                            ' normalised to two decimals, so "100" becomes "100.00".
                            If Conv2Sng(sStrikePrice) = 0 Then sKey = sKey + sStrikePrice Else sKey += Conv2Sng(sStrikePrice).ToString("#0.00")
                        ElseIf sType = "X" OrElse sType = "XTM" OrElse sType = "XDW" Then
                            sKey = srcKey1 + sExpiry + "TX" + sOptType + sStrikePrice
                        ElseIf sType = "BU" Then
                            sKey = srcKey1 + sExpiry + "BU" + sOptType + sStrikePrice
                        ElseIf sType = "B" Then
                            sKey = srcKey1 + sExpiry + sOptType + sStrikePrice
                        ElseIf sType = "DG" Then
                            sKey = srcKey1 + sExpiry + "DG0"
                        ElseIf sType = "F" AndAlso sOptType <> "F" OrElse sType = "FTM" AndAlso sOptType <> "F" OrElse sType = "FDW" AndAlso sOptType <> "F" Then
                            sKey = srcKey1 + sExpiry + "SN" + sOptType + Conv2Sng(sStrikePrice).ToString("#0.00")
                        End If

                        Dim RA As RAD = g_htRiskArrays(sKey)
                        ' Rows whose entry carries no risk array add nothing to any total,
                        ' including the spread map.
                        If RA.RA IsNot Nothing Then
                            Dim sFAFOKey As String = srcKey1 + sExpiry + "F0"
                            ' For these types the pre-expiry check reads the row's own entry, and
                            ' otherwise it reads the contract's "F0" entry for that expiry.
                            If sType = "C" OrElse sType = "CTM" OrElse sType = "CDW" OrElse sType = "X" OrElse sType = "XTM" OrElse sType = "XDW" OrElse sType = "BU" OrElse sType = "F" OrElse sType = "DG" Then
                                sFAFOKey = sKey
                            End If
                            If g_htRiskArrays.Contains(sFAFOKey) Then
                                Dim RA11 As RAD = g_htRiskArrays(sFAFOKey)
                                ' When the entry carries a positive pre-expiry margin, a short
                                ' quantity is flipped to long before it is added to SCAN, delta
                                ' and ANOV.
                                If RA11.AddPreExpiryMargin > 0 Then        '1-28-2014
                                    iQty = Math.Abs(iQty)                      '1-28-2014
                                End If
                            End If
                            Dim sngRA As Single() = RA.RA
                            For k As Integer = 0 To dSCAN.Length - 1
                                ' Each scenario value is rounded to 2 places before it is
                                ' weighted. For example, qty -2 with a value of 3.456 adds -6.92.
                                dSCAN(k) += (iQty * Math.Round(sngRA(k), 2))
                            Next
                            Dim fImpact As Single = iQty * RA.Delta
                            ' Nets quantity × delta per expiry, and the generic inter-month spread
                            ' routine uses this map.
                            If htIMS.ContainsKey(sExpiry) Then
                                Dim fIMS_Qty As Double = htIMS(sExpiry)
                                htIMS(sExpiry) = fIMS_Qty + fImpact
                            Else
                                htIMS.Add(sExpiry, fImpact)
                            End If
                            If sOptType = "C" Or sOptType = "P" Then
                                ' Option value is accumulated with the sign reversed, so long
                                ' options make dANOV negative.
                                dANOV += (Math.Round(RA.ANOV, 2) * iQty * -1)
                                ' Set by any short option row and used below to enable the SOM
                                ' charge.
                                If iQty < 0 AndAlso Not bLongInDeepOTM Then
                                    bLongInDeepOTM = True
                                End If
                                If iQty < 0 Then
                                    iSOMShort = iSOMShort + iQty
                                Else
                                    iSOMLong = iSOMLong + iQty
                                End If
                            Else
                                bIMS = False
                            End If
                            If iSOMShort < 0 And iSOMLong > 0 Then
                                bIMS = False
                            End If
                        End If
                    End If
                End If
            Next
            ' 0.001 is added before rounding because Math.Round rounds halves to even. This makes
            ' 12.5 give 13 rather than 12.
            Dim d1 As Double = Math.Round(GetMax(dSCAN) + 0.001, 0)
            ' With bHedge the SCAN component is zeroed before logging and before the ANOV and SOM
            ' steps.
            If bHedge = True Then
                d1 = 0
            End If
            WriteLog("", srcKey1, srcKey1, 0, 0, 0, 0, 0, 0, d1)
            If sType = "E" OrElse sType = "NTM" Then
                If dt.Rows.Count > 1 Then
                    ' E and NTM pass the per-lot SCAN (d1 divided by total absolute option
                    ' quantity) to the spread routine. Like the other two branches, it leaves d2
                    ' at 0 for a single-row table.
                    d2 = Math.Round(CalcIMSpreadNCDEX(dt, d1 / iTotalNoOfOptionQty) + 0.001, 0)
                End If
            ElseIf sType = "C" OrElse sType = "X" OrElse sType = "BU" OrElse sType = "DG" Then
                If dt.Rows.Count > 1 Then
                    d2 = Math.Round(CalcIMSpreadCurr(dt, sType, False) + 0.001, 0)
                End If
            ElseIf sType = "F" OrElse sType = "FTM" OrElse sType = "FDW" Then
                If dt.Rows.Count > 1 Then
                    d2 = Math.Round(CalcIMSpreadFNO(dt, sType, False) + 0.001, 0)
                End If
            Else
                ' Types outside the listed ones, including CTM, CDW, XTM and XDW, use the
                ' delta-per-expiry map.
                d2 = Math.Round(CalcInterMonSpread(srcKey1, htIMS, sType) + 0.001, 0)
            End If
            ' For a pure one-sided option book, the charge is capped at the net option value. For
            ' example, with d1=500, d2=100 and dANOV=-400, d1 becomes 400, d2 becomes 0 and the
            ' result is 0.
            If bIMS AndAlso d1 + d2 > -1 * dANOV AndAlso dANOV < 0 Then
                d1 = -1 * dANOV
                d2 = 0
            End If
            Dim sSOMContract As String = srcKey1
            ' These two contract names share the SOM entry of the third.
            If sSOMContract = "MINIFTY" OrElse sSOMContract = "DEFTY" Then sSOMContract = "NIFTY"

            If bLongInDeepOTM AndAlso g_htContractDetails.ContainsKey(sSOMContract) Then
                Dim CD As ContractDetails = g_htContractDetails(sSOMContract)
                ' iSOMShort is negative, so the result is positive. For example, SOM 50 with -3
                ' short lots gives 150.
                dSOM = CD.SOM * iSOMShort * -1
            End If
            ' An empty dt reaches here with nothing accumulated, and Rows(0) throws, so the
            ' function returns 0.
            Dim dr As DataRow = dt.Rows(0)
            Dim sClient As String = ""

            m_sbLog.Append(d1 & "," & d2 & "," & dANOV & "," & dSOM & ",")
            ' Floor step: if d1=100, d2=20 and dSOM=150, then d1=150 and d2=0.
            If d1 + d2 < dSOM Then
                d1 = dSOM
                d2 = 0
            End If

            m_sbLog.Append(d1 + d2 + dANOV & ",")
            ' For four fixed client codes the total is also copied to m_sbCurrLog.
            If dr("ClientCode").ToString() = "10119225" OrElse dr("ClientCode").ToString() = "10105569" OrElse dr("ClientCode").ToString() = "10911670" OrElse dr("ClientCode").ToString() = "10312072" Then
                m_sbCurrLog.Append(d1 + d2 + dANOV & ",")
            End If
            m_sbCurrSpanLog.Append(d1 + d2 + dANOV & ",")
            CalcSPAN = d1 + d2 + dANOV
        Catch ex As Exception
            ErrorLog(ex)
        End Try
    End Function
    ''' <summary>
    ''' With bHdr it starts a new m_sbLog holding only the header line and ignores the other
    ''' arguments. Otherwise it appends one complete comma-separated line ending in CRLF.
    ''' </summary>
    Public Sub WriteLog(Optional ByVal ClientCode As String = "", Optional ByVal Underlying As String = "", Optional ByVal Contract As String = "", Optional ByVal Qty As Integer = 0, Optional ByVal Rate As Double = 0, Optional ByVal SCAN As Double = 0, Optional ByVal IMS As Double = 0, Optional ByVal ANOV As Double = 0, Optional ByVal SOM As Double = 0, Optional ByVal dSPANMgn As Double = 0, Optional ByVal Exp As Double = 0, Optional ByVal ExpMgnPer As Double = 0, Optional ByVal bHdr As Boolean = False)
        Try
            If bHdr Then
                m_sbLog = New Text.StringBuilder
                m_sbLog.Append("ClientCode,Underlying,Contract,Qty,Rate,SCAN,IMS, ANOV, SOM, SPAN, Exp, ExpMgn%" + vbCrLf)
            Else
                m_sbLog.Append(ClientCode & "," & Underlying & "," & Contract & "," & Qty & "," & Rate & "," & SCAN & "," & IMS & "," & ANOV & "," & SOM & "," & dSPANMgn & "," & _
                    Exp & "," & ExpMgnPer & vbCrLf)
            End If

        Catch ex As Exception
            ErrorLog(ex)
        End Try
    End Sub
    ''' <summary>
    ''' Same calculation as CalcSPAN, but with the key fixed to the BU form. It has no type code,
    ''' hedge flag or per-client logs, and always uses the generic spread routine.
    ''' </summary>
    Private Function CalcSPANBSE1(ByVal dt As DataTable) As Double
        Try
            Dim bLongInDeepOTM As Boolean
            Dim dANOV As Double
            Dim dSOM As Double
            Dim iSOMLong As Integer
            Dim iSOMShort As Integer
            Dim htIMS As New Hashtable
            Dim srcKey1 As String = ""
            Dim dSCAN() As Double = New Double(15) {}
            Dim bIMS As Boolean = True
            For iRows As Integer = 0 To dt.Rows.Count - 1
                Dim iQty As Integer = dt.Rows(iRows)("Qty")
                If iQty <> 0 Then
                    srcKey1 = dt.Rows(iRows)("Contract").ToString().Trim()
                    Dim sOptType As String = dt.Rows(iRows)("OptType").ToString()
                    Dim sExpiry As String = dt.Rows(iRows)("Expiry").ToString()
                    Dim sStrikePrice As String = dt.Rows(iRows)("StrikePrice").ToString()
                    If sStrikePrice = "" Then sStrikePrice = "0"
                    If srcKey1 <> "" AndAlso sOptType <> "" AndAlso sExpiry <> "" AndAlso iQty <> 0 Then
                        Dim sKey As String = srcKey1 + sExpiry + "BU" + sOptType + sStrikePrice
                        Dim RA As RAD = g_htRiskArrays(sKey)
                        ' Takes a snapshot array of every key in the risk-array table for each
                        ' priced row.
                        Dim sKeys As Object() = New Object(g_htRiskArrays.Count - 1) {}
                        g_htRiskArrays.Keys.CopyTo(sKeys, 0)
                        If RA.RA IsNot Nothing Then


                            ' The pre-expiry check always reads the contract's "B0" entry for the
                            ' expiry.
                            If g_htRiskArrays.Contains(srcKey1 + sExpiry + "B0") Then
                                Dim RA11 As RAD = g_htRiskArrays(srcKey1 + sExpiry + "B0")
                                If RA11.AddPreExpiryMargin > 0 Then        '1-28-2014
                                    iQty = Math.Abs(iQty)                      '1-28-2014
                                End If
                            End If
                            Dim sngRA As Single() = RA.RA
                            ' Loops over the risk array's own length rather than the 16
                            ' accumulators.
                            For k As Integer = 0 To sngRA.Length - 1
                                dSCAN(k) += (iQty * Math.Round(sngRA(k), 2))
                            Next
                            Dim fImpact As Single = iQty * RA.Delta

                            If htIMS.ContainsKey(sExpiry) Then
                                Dim fIMS_Qty As Double = htIMS(sExpiry)
                                htIMS(sExpiry) = fIMS_Qty + fImpact
                            Else
                                htIMS.Add(sExpiry, fImpact)
                            End If

                            If sOptType = "C" Or sOptType = "P" Then
                                dANOV += (Math.Round(RA.ANOV, 2) * iQty * -1)
                                If iQty < 0 AndAlso Not bLongInDeepOTM Then
                                    bLongInDeepOTM = True
                                End If
                                If iQty < 0 Then
                                    iSOMShort = iSOMShort + iQty
                                Else
                                    iSOMLong = iSOMLong + iQty
                                End If
                            Else
                                bIMS = False
                            End If
                            If iSOMShort < 0 And iSOMLong > 0 Then
                                bIMS = False
                            End If
                        End If
                    End If
                End If
            Next
            Dim d1 As Double = Math.Round(GetMax(dSCAN) + 0.001, 0)
            ' The spread is computed even for a single row, from the delta-per-expiry map, with an
            ' empty type code.
            Dim d2 As Double = Math.Round(CalcInterMonSpread(srcKey1, htIMS, "") + 0.001, 0)
            If bIMS AndAlso d1 + d2 > -1 * dANOV AndAlso dANOV < 0 Then
                d1 = -1 * dANOV
                d2 = 0
            End If
            Dim sSOMContract As String = srcKey1
            If sSOMContract = "MINIFTY" OrElse sSOMContract = "DEFTY" Then sSOMContract = "NIFTY"

            If bLongInDeepOTM AndAlso g_htContractDetails.ContainsKey(sSOMContract) Then
                Dim CD As ContractDetails = g_htContractDetails(sSOMContract)
                dSOM = CD.SOM * iSOMShort * -1
            End If
            m_sbLog.Append(d1 & "," & d2 & "," & dANOV & "," & dSOM & ",")
            ' Same SOM floor as CalcSPAN, applied after logging the unadjusted d1, d2, ANOV and
            ' SOM.
            If d1 + d2 < dSOM Then
                d1 = dSOM
                d2 = 0
            End If

            m_sbLog.Append(d1 + d2 + dANOV & ",")
            CalcSPANBSE1 = d1 + d2 + dANOV
        Catch ex As Exception
            ErrorLog(ex)
        End Try
    End Function
End Module
