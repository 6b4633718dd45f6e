Imports System.Globalization
Imports System.Threading
Imports xPriviNex

''' <summary>
''' The square-off order file of one client from positions in memory: frmPriviNexNormal.getPriviNexDetails
''' picks the lots, GenerateCSV writes the lines CreatePrivinexFile saves.
''' </summary>
Public Class SquareOffFileTests

    Private Function Positions(ByVal ParamArray rows()() As Object) As DataTable
        Dim dt As New DataTable
        For Each sCol As String In New String() {"priority", "EachLot", "NetPosition", "MktLot", "status", "SymbolSeries", "AZCAT", _
                                                 "ScripCodeNSE", "NewSeries", "LastRate", "Expiry", "StrikePrice", "Identifier"}
            dt.Columns.Add(sCol, If(sCol = "Expiry", GetType(Date), GetType(Object)))
        Next
        For i As Integer = 0 To rows.Length - 1
            Dim dr As DataRow = dt.Rows.Add(rows(i))
            dr("Identifier") = i
        Next
        Return dt
    End Function

    Private Function Fut(ByVal iPriority As Integer, ByVal dblEachLot As Double, ByVal iNetPosition As Integer, ByVal sSymbol As String) As Object()
        Return New Object() {iPriority, dblEachLot, iNetPosition, 50, If(iNetPosition < 0, "S", "B"), sSymbol, "F", sSymbol, "", 22000, #3/27/2025#, 0}
    End Function

    <Fact>
    Public Sub ShortFuturesAreBoughtBackInWholeLotsUpToTheRequirement()
        Thread.CurrentThread.CurrentCulture = CultureInfo.InvariantCulture
        Using frm As New frmPriviNexNormal
            ' 6 lots short worth 1000 each; 2500 needs 3 lots (150).
            Dim dt As DataTable = frm.getPriviNexDetails(Positions(Fut(1, 1000, -300, "NIFTY")), 2500, "C001")
            dt.Columns.Remove("Identifier")
            Assert.Equal("2,1,1,NIFTY,,0,,,,22000,,150,0,12838,2,C001,,,NIFTY~F:27-Mar-25,2500" & vbCrLf, GenerateCSV(dt, False, False))
        End Using
    End Sub

    <Fact>
    Public Sub OptionAndFutureBlockTakesTheLotsThatCoverWithTheLeastSurplus()
        Using frm As New frmPriviNexNormal
            ' 3 lots of 1000 and 2 of 700 against 2500: 2 + 1 (2700) beats 3 + 0 (3000) and 1 + 2 falls short.
            Dim dt As DataTable = frm.getPriviNexDetails(Positions(Fut(2, 1000, 150, "AAA"), Fut(2, 700, 100, "BBB")), 2500, "C001")
            Assert.Equal(2, dt.Rows.Count)
            Assert.Equal("AAA", dt.Rows(0)("symbol")) : Assert.Equal("100", dt.Rows(0)("QTY"))
            Assert.Equal("BBB", dt.Rows(1)("symbol")) : Assert.Equal("50", dt.Rows(1)("QTY"))
        End Using
    End Sub

    <Fact>
    Public Sub SurplusTrimOverAShortPositionCutsItsQuantity()
        Using frm As New frmPriviNexNormal
            ' 2 lots short worth 100 each are taken whole, then 3 lots of 1000 leave 700 surplus: the 100 short is cut to 0.
            Dim dt As DataTable = frm.getPriviNexDetails(Positions(Fut(1, 100, -100, "AAA"), Fut(1, 1000, -300, "BBB")), 2500, "C001")
            Assert.Equal(1, dt.Rows.Count)
            Assert.Equal("BBB", dt.Rows(0)("symbol")) : Assert.Equal("150", dt.Rows(0)("QTY"))
            ' The same through the shortfall path (priority 5 rows).
            dt = frm.getPriviNexDetails(Positions(Fut(5, 100, -100, "AAA"), Fut(5, 1000, -300, "BBB")), 2500, "C001")
            Assert.Equal(1, dt.Rows.Count)
            Assert.Equal("BBB", dt.Rows(0)("symbol")) : Assert.Equal("150", dt.Rows(0)("QTY"))
        End Using
    End Sub
End Class
