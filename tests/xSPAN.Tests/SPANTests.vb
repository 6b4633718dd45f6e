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
End Class
