' The square-off order lines (CSV, NEAT upload columns) that cover a client's requirement (first argument,
' default 2500) from two short futures positions given in memory.
Module Example
    Sub Main(ByVal args() As String)
        Dim dt As New System.Data.DataTable
        For Each sCol As String In New String() {"priority", "EachLot", "NetPosition", "MktLot", "status", "SymbolSeries", "AZCAT", _
                                                 "ScripCodeNSE", "NewSeries", "LastRate", "Expiry", "StrikePrice", "Identifier"}
            dt.Columns.Add(sCol, If(sCol = "Expiry", GetType(Date), GetType(Object)))
        Next
        dt.Rows.Add(1, 1000, -300, 50, "S", "NIFTY", "F", "NIFTY", "", 22000, #3/27/2025#, 0, 0)
        dt.Rows.Add(1, 800, -100, 25, "S", "BANKNIFTY", "F", "BANKNIFTY", "", 48000, #3/27/2025#, 0, 1)
        Using frm As New xPriviNex.frmPriviNexNormal
            Dim dtOrders As System.Data.DataTable = frm.getPriviNexDetails(dt, If(args.Length > 0, CDbl(args(0)), 2500), "C001")
            If dtOrders.Columns.Contains("Identifier") Then dtOrders.Columns.Remove("Identifier")
            System.Console.Write(xPriviNex.GenerateCSV(dtOrders, True, False))
        End Using
    End Sub
End Module
