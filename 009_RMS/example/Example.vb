' The RMS part's SPAN margin of a short futures position (3 lots), from the contract's 16-scenario risk
' array given in memory (keyed contract_segment, expiry, type, strike).
Module Example
    Sub Main()
        Dim seg As xCommonStruct.Custom.ExchSegment = xCommonStruct.Custom.ExchSegment.NSE_FO
        Dim rad As New xSPAN.mdlCommon.RAD(16)
        rad.Delta = 1
        For i As Integer = 0 To 15
            rad.RA(i) = 12.5F * (i - 7)
        Next
        RMS.mdlFNORMS.htRiskArrays("BANKNIFTY_" & CInt(seg) & "20250327F0") = rad

        Dim dt As New System.Data.DataTable
        dt.Columns.Add("Contract") : dt.Columns.Add("Expiry", GetType(Date)) : dt.Columns.Add("OptType")
        dt.Columns.Add("StrikePrice", GetType(Single)) : dt.Columns.Add("Qty", GetType(Integer))
        dt.Rows.Add("BANKNIFTY", #3/27/2025#, "F", 0, -3)
        System.Console.WriteLine("SPAN margin: " & RMS.mdlFNORMS.CalcSPAN(dt, seg))
    End Sub
End Module
