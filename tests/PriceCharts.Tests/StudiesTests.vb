Imports PriceCharts
Imports Xunit

Public Class StudiesTests

    Private Shared Function Bars(ParamArray hlc As Single()()) As frmChart.stChartData()
        Dim data(hlc.Length - 1) As frmChart.stChartData
        For i As Integer = 0 To hlc.Length - 1
            data(i).sngHigh = hlc(i)(0)
            data(i).sngLow = hlc(i)(1)
            data(i).sngClose = hlc(i)(2)
            data(i).sngOpen = hlc(i)(2)
        Next
        Return data
    End Function

    <Fact>
    Public Sub SimpleMovingAverage_AveragesTheLastNClosesAndLeavesTheFirstNMinus1AtZero()
        Dim data = Bars(New Single() {10, 10, 10}, New Single() {11, 11, 11}, New Single() {12, 12, 12}, New Single() {13, 13, 13}, New Single() {17, 17, 17})

        Dim sma = New clsBusLogic().CalcSMA(data, 3)

        Assert.Equal(New Single() {0, 0, 11, 12, 14}, sma)
    End Sub

    <Fact>
    Public Sub WilliamsR_PlacesTheCloseInTheHighLowRangeOfTheLastNPlusOneBars()
        ' (high, low, close)
        Dim data = Bars(New Single() {12, 8, 10}, New Single() {14, 9, 13}, New Single() {15, 11, 12}, New Single() {13, 10, 11})

        Dim wr = New clsBusLogic().CalcWilliamsR(data, 2)

        Assert.Equal(0.0F, wr(1))
        ' bars 0-2: highest 15, lowest 8, close 12
        Assert.Equal(-300.0F / 7.0F, wr(2), 3)
        ' bars 1-3: highest 15, lowest 9, close 11
        Assert.Equal(-200.0F / 3.0F, wr(3), 3)
    End Sub

    <Fact>
    Public Sub BollingerBands_TakeTheDeviationOfTheLastNCloses()
        Dim data = Bars(New Single() {10, 10, 10}, New Single() {12, 12, 12}, New Single() {14, 14, 14}, New Single() {16, 16, 16})

        Dim bb = New clsBusLogic().CalcBollBand(data, 2, 1)
        ' closes 12 and 14: sample deviation Sqrt(2); lower band in column 0, upper in 2
        Assert.Equal(2 * Math.Sqrt(2), bb(2, 2) - bb(2, 0), 3)
        ' one close deviates by nothing
        bb = New clsBusLogic().CalcBollBand(data, 1, 1)
        Assert.Equal(0.0F, bb(3, 2) - bb(3, 0))
    End Sub

End Class
