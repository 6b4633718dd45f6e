Imports System.IO
Imports System.Reflection
Imports PriceCharts
Imports Xunit

''' <summary>
''' The sample form's readers for the end-of-day and intraday CSV files.
''' </summary>
Public Class PriceFileTests

    Private Shared Function Read(ByVal sReader As String, ByVal sText As String) As frmChart.stChartData()
        Dim sFile As String = Path.GetTempFileName()
        File.WriteAllText(sFile, sText)
        Try
            Using frm As New frmMain
                Return CType(GetType(frmMain).GetMethod(sReader, BindingFlags.NonPublic Or BindingFlags.Instance).Invoke(frm, New Object() {sFile}), frmChart.stChartData())
            End Using
        Finally
            File.Delete(sFile)
        End Try
    End Function

    <Fact>
    Public Sub EndOfDayFile_SkipsTheHeaderAndReadsDayMonthYearRows()
        Dim data = Read("ReadEoDFromFile", "Date,Open,High,Low,Close,Volume" & vbCrLf &
                        "25/02/2008,159.47,160.77,156.54,156.68,761913" & vbCrLf &
                        "26/02/2008,155.46,157.94,155.03,156.12,290122" & vbCrLf)

        Assert.Equal(2, data.Length)
        Assert.Equal(New Date(2008, 2, 25), data(0).dtmDateTime)
        Assert.Equal(159.47F, data(0).sngOpen)
        Assert.Equal(160.77F, data(0).sngHigh)
        Assert.Equal(156.54F, data(0).sngLow)
        Assert.Equal(156.68F, data(0).sngClose)
        Assert.Equal(761913L, data(0).lVol)
        Assert.Equal(New Date(2008, 2, 26), data(1).dtmDateTime)
        Assert.Equal(290122L, data(1).lVol)
    End Sub

    <Fact>
    Public Sub IntradayFile_GivesEachTickOnePriceForOpenHighLowAndClose()
        Dim data = Read("ReadIntraDayFromFile", "Date,Price,Volume" & vbCrLf &
                        "2008-03-25 09:55:00,166.64,2268" & vbCrLf &
                        "2008-03-25 09:55:30,166.71,1422" & vbCrLf)

        Assert.Equal(2, data.Length)
        Assert.Equal(New Date(2008, 3, 25, 9, 55, 30), data(1).dtmDateTime)
        Assert.Equal(166.71F, data(1).sngOpen)
        Assert.Equal(166.71F, data(1).sngHigh)
        Assert.Equal(166.71F, data(1).sngLow)
        Assert.Equal(166.71F, data(1).sngClose)
        Assert.Equal(1422L, data(1).lVol)
    End Sub

End Class
