Imports System.Drawing
Imports System.Reflection
Imports System.Windows.Forms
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

    ''' <summary>Draws the on-balance-volume panel (position 1, 100 px high) for the given points into a bitmap
    ''' wider than the plot area, and returns the bitmap and the plot area's right edge.</summary>
    Private Shared Function DrawOnBalVol(ByVal obv As Long(), ByVal iEnd As Integer, ByRef iRight As Integer) As Bitmap
        Using frm As New frmChart
            frm.StartDataPoint = 0
            frm.EndDataPoint = iEnd
            iRight = CType(GetType(frmChart).GetProperty("picchart", BindingFlags.NonPublic Or BindingFlags.Instance).GetValue(frm), PictureBox).DisplayRectangle.Width
            Dim bm As New Bitmap(iRight + 60, 100)
            Using gr As Graphics = Graphics.FromImage(bm)
                GetType(frmChart).GetMethod("PlotOnBalVol", BindingFlags.NonPublic Or BindingFlags.Instance).Invoke(frm, New Object() {obv, CShort(1), 100.0F, gr})
            End Using
            Return bm
        End Using
    End Function

    Private Shared Function ColumnDrawn(ByVal bm As Bitmap, ByVal x As Integer) As Boolean
        For y As Integer = 25 To bm.Height - 1
            If bm.GetPixel(x, y).A > 0 Then Return True
        Next
        Return False
    End Function

    <Fact>
    Public Sub StudyPanel_StopsAtTheLastVisiblePointWhenTheChartIsZoomed()
        Dim iRight As Integer
        ' ten points, of which 0 to 4 are visible: the last segment runs from 3/5 to 4/5 of the width
        Using bm = DrawOnBalVol(New Long() {0, 100, 200, 300, 400, 500, 600, 700, 800, 900}, 4, iRight)
            Assert.True(ColumnDrawn(bm, iRight * 7 \ 10))
            For x As Integer = iRight + 2 To bm.Width - 1
                Assert.False(ColumnDrawn(bm, x), "drawn right of the plot area at x " & x)
            Next
        End Using
    End Sub

    <Fact>
    Public Sub OnBalanceVolume_IsDrawnWhileTheBalanceIsBelowZero()
        Dim iRight As Integer
        Using bm = DrawOnBalVol(New Long() {0, -100, -200, -300, -200}, 4, iRight)
            ' the segments from point 2 (-200) and point 3 (-300)
            Assert.True(ColumnDrawn(bm, iRight * 5 \ 10))
            Assert.True(ColumnDrawn(bm, iRight * 7 \ 10))
        End Using
    End Sub

    <Fact>
    Public Sub DownloadCaption_CountsThePacketsStillPending()
        Using frm As New frmChart
            frm.TotDataPkts = 10
            frm.DataPktRecd = 8
            Assert.Equal("Downloading Tick Data ...[2]", frm.Text)
        End Using
    End Sub

End Class
