Imports xSPAN.mdlCommon
Imports xCommonStruct.Custom

''' <summary>
''' SPAN margin of one client's positions in one underlying through mdlSPAN.CalcSPANNEW, with the risk
''' arrays and contract details in memory as the loaders would leave them.
''' </summary>
Public Class SPANTests

    Private Function Futures(ByVal ParamArray rows()() As Object) As DataTable
        Dim dt As New DataTable
        dt.Columns.Add("Contract") : dt.Columns.Add("Expiry", GetType(Date)) : dt.Columns.Add("OptType")
        dt.Columns.Add("StrikePrice", GetType(Single)) : dt.Columns.Add("Qty", GetType(Integer))
        For Each r As Object() In rows
            dt.Rows.Add(r)
        Next
        Return dt
    End Function

    Private Sub RiskArray(ByVal sKey As String, ByVal sngPerScenario As Single)
        Dim rad As New RAD(16)
        rad.Delta = 1
        For i As Integer = 0 To 15
            rad.RA(i) = sngPerScenario * (i - 7)
        Next
        g_htRiskArrays(sKey) = rad
    End Sub

    <Fact>
    Public Sub CalendarSpreadIsTheWorstScenarioPlusTheSpreadChargeOnTheNettedLots()
        RiskArray("NIFTY20250327F0", 10)
        RiskArray("NIFTY20250424F0", 9)
        Dim cd As New ContractDetails
        cd.IntraSpreads = 50
        g_htContractDetails("NIFTY") = cd

        ' Long 2 near, short 1 far: scenario i loses 2*10*(i-7) - 9*(i-7), at worst 88; one lot nets across
        ' the two months and is charged the spread rate 50.
        Dim dt As DataTable = Futures(New Object() {"NIFTY", #3/27/2025#, "F", 0, 2}, New Object() {"NIFTY", #4/24/2025#, "F", 0, -1})
        Assert.Equal(138.0, xSPAN.mdlSPAN.CalcSPANNEW(dt, ExchSegment.NSE_FO, False, "F"))

        ' Both months long: nothing nets, no spread charge; 2*10*8 + 9*8.
        dt = Futures(New Object() {"NIFTY", #3/27/2025#, "F", 0, 2}, New Object() {"NIFTY", #4/24/2025#, "F", 0, 1})
        Assert.Equal(232.0, xSPAN.mdlSPAN.CalcSPANNEW(dt, ExchSegment.NSE_FO, False, "F"))
    End Sub

    <Fact>
    Public Sub EachSpreadLotIsNettedOnlyOnce()
        ' Mar +3, Apr -5, May +4 with flat risk arrays: May nets 4 of Apr, Mar the last 1 of Apr, so 5
        ' lots pay the spread rate 50; Apr's used lot must not net against Mar again.
        RiskArray("BANKNIFTY20250327F0", 0) : RiskArray("BANKNIFTY20250424F0", 0) : RiskArray("BANKNIFTY20250529F0", 0)
        Dim cd As New ContractDetails
        cd.IntraSpreads = 50
        g_htContractDetails("BANKNIFTY") = cd
        Dim dt As DataTable = Futures(New Object() {"BANKNIFTY", #3/27/2025#, "F", 0, 3},
                                      New Object() {"BANKNIFTY", #4/24/2025#, "F", 0, -5},
                                      New Object() {"BANKNIFTY", #5/29/2025#, "F", 0, 4})
        Assert.Equal(250.0, xSPAN.mdlSPAN.CalcSPANNEW(dt, ExchSegment.NSE_FO, False, "F"))

        ' NCDEX: Jan +5 offsets Feb -3 and then only 2 of Mar -4. Risk 12 lots x 80 = 960, less 5 hedged
        ' lots x 80 per lot x 0.75 x 2 = 600.
        RiskArray("SOYA20250120F0", 10) : RiskArray("SOYA20250220F0", 10) : RiskArray("SOYA20250320F0", 10)
        xSPAN.mdlSPAN.g_ht_MCXContracts("SOYA_N_M") = 1
        dt = Futures(New Object() {"SOYA", #1/20/2025#, "F", 0, 5},
                     New Object() {"SOYA", #2/20/2025#, "F", 0, -3},
                     New Object() {"SOYA", #3/20/2025#, "F", 0, -4})
        Assert.Equal(360.0, xSPAN.mdlSPAN.CalcSPANNEW(dt, ExchSegment.NCDEX, False, "E"))
    End Sub

    <Fact>
    Public Sub OldNCDEXSpreadChargesEveryOffsetOnceAtTheHigherPrice()
        Dim calc As Reflection.MethodInfo = GetType(xSPAN.mdlSPAN).GetMethod("CalcIMSpreadNCDEXOLD", Reflection.BindingFlags.NonPublic Or Reflection.BindingFlags.Static)
        Dim cd As New ContractDetails
        cd.IMSpread = 1
        g_htContractDetails("GUAR") = cd
        Dim spread = Function(prices() As Single, qty() As Integer) As Double
                         For m As Integer = 0 To 2
                             Dim rad As New RAD(16)
                             rad.Price = prices(m)
                             g_htRiskArrays("GUAR20250" & (m + 1) & "F0") = rad
                         Next
                         Dim dt As DataTable = Futures(New Object() {"GUAR", #1/20/2025#, "F", 0, qty(0)},
                                                       New Object() {"GUAR", #2/20/2025#, "F", 0, qty(1)},
                                                       New Object() {"GUAR", #3/20/2025#, "F", 0, qty(2)})
                         Return CDbl(calc.Invoke(Nothing, New Object() {dt, False}))
                     End Function

        ' Jan +10 at 110 offsets Feb -4 at 100, charged at 110, then Mar -3 at 120, charged at 120:
        ' (4 x 110 + 3 x 120) x 1% = 8.
        Assert.Equal(8.0, spread(New Single() {110, 100, 120}, New Integer() {10, -4, -3}))

        ' Mar +4 at 100 offsets Jan -2 at 90, charged at 100, then Feb -2 at 130, charged at 130:
        ' (2 x 100 + 2 x 130) x 1% = 4.6.
        Assert.Equal(4.6, spread(New Single() {90, 130, 100}, New Integer() {-2, -2, 4}))
    End Sub

    <Fact>
    Public Sub AFailedCalculationIsNotAZeroMargin()
        RiskArray("NIFTY20250327F0", 10)
        Dim dt As DataTable = Futures(New Object() {"NIFTY", #3/27/2025#, "F", 0, DBNull.Value})
        Assert.ThrowsAny(Of Exception)(Function() xSPAN.mdlSPAN.CalcSPANNEW(dt, ExchSegment.NSE_FO, False, "F"))
    End Sub

    Private Function Calc(ByVal sName As String, ByVal ParamArray args() As Object) As Object
        Return GetType(xSPAN.mdlSPAN).GetMethod(sName, Reflection.BindingFlags.NonPublic Or Reflection.BindingFlags.Static).Invoke(Nothing, args)
    End Function

    <Fact>
    Public Sub AnEmptyLastRateAddsNothingToTheOldCommodityMarginInsteadOfFailingIt()
        For Each sExpiry As String In {"20250205", "20250305"}
            Dim rad As New RAD
            rad.NCDEXExpMgn = 0.04
            g_htRiskArrays("GUAR" & sExpiry & "F0") = rad
        Next
        Dim dt As New DataTable
        dt.Columns.Add("Contract") : dt.Columns.Add("Expiry") : dt.Columns.Add("OptType")
        dt.Columns.Add("Qty", GetType(Integer)) : dt.Columns.Add("LastRate", GetType(Single))
        dt.Rows.Add("GUAR", "20250205", "F", 10, 100) : dt.Rows.Add("GUAR", "20250305", "F", 5, DBNull.Value)
        ' 10 at 100 x 0.04; the month without a last rate is priced 0.
        Assert.Equal(40.0, Calc("CalcExpCommOld", dt, "F", True))
    End Sub

    <Fact>
    Public Sub ARowWithoutItsOwnRiskArrayIsPricedAtItsLastRate()
        ' The MC risk array gives the rates (additional 5% long, 2% short); the F row has no risk array.
        Dim rad As New RAD
        rad.Price = 100 : rad.AddLong = 0.05 : rad.AddShort = 0.02
        g_htRiskArrays("GOLD20250205MC0") = rad
        Dim dt As New DataTable
        dt.Columns.Add("Contract") : dt.Columns.Add("Expiry") : dt.Columns.Add("OptType") : dt.Columns.Add("StrikePrice", GetType(Single))
        dt.Columns.Add("Qty", GetType(Integer)) : dt.Columns.Add("LastRate", GetType(Single))
        dt.Rows.Add("GOLD", "20250205", "MC", 0, 10, 100) : dt.Rows.Add("GOLD", "20250205", "F", 0, -4, 100)
        ' F -4 offsets 4 of MC +10; the open 6 at 100 pay 5%.
        Assert.Equal(30.0, DirectCast(Calc("CalcMCXAddSpeclTendMgn", dt, False), FNOMargin).AddMgn)
    End Sub
End Class
