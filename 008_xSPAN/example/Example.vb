' SPAN margin of a calendar spread (long 2 lots near month, short 1 far month) through mdlSPAN.CalcSPANNEW,
' with each contract's 16-scenario risk array and the spread rate given in memory.
Module Example
    Sub Main()
        For Each o As Object() In New Object() {New Object() {"NIFTY20250327F0", 10.0F}, New Object() {"NIFTY20250424F0", 9.0F}}
            Dim rad As New xSPAN.mdlCommon.RAD(16)
            rad.Delta = 1
            For i As Integer = 0 To 15
                rad.RA(i) = CSng(o(1)) * (i - 7)
            Next
            xSPAN.mdlCommon.g_htRiskArrays(o(0)) = rad
        Next
        Dim cd As New xSPAN.mdlCommon.ContractDetails
        cd.IntraSpreads = 50
        xSPAN.mdlCommon.g_htContractDetails("NIFTY") = cd

        Dim dt As New System.Data.DataTable
        dt.Columns.Add("Contract") : dt.Columns.Add("Expiry", GetType(Date)) : dt.Columns.Add("OptType")
        dt.Columns.Add("StrikePrice", GetType(Single)) : dt.Columns.Add("Qty", GetType(Integer))
        dt.Rows.Add("NIFTY", #3/27/2025#, "F", 0, 2)
        dt.Rows.Add("NIFTY", #4/24/2025#, "F", 0, -1)
        System.Console.WriteLine("SPAN margin: " & xSPAN.mdlSPAN.CalcSPANNEW(dt, xCommonStruct.Custom.ExchSegment.NSE_FO, False, "F"))
    End Sub
End Module
