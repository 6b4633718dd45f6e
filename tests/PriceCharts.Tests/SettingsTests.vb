Imports System.Drawing
Imports System.Runtime.InteropServices
Imports PriceCharts
Imports Xunit

Public Class SettingsTests

    <Fact>
    Public Sub SavedSettingsBytes_ReadBackToTheSameSettings()
        mdlSettings.Period = 5
        mdlSettings.Posn = New mdlSettings.stPosn With {.Top = 10, .Left = 20, .Width = 800, .Height = 600, .ChartSptDist = 400, .VolSptDist = 110}
        mdlSettings.Display = New mdlSettings.stDisplay With {.Volume = True, .RightAxis = True}
        Dim studies As New mdlSettings.stStudies
        studies.RSI.n = 14 : studies.RSI.Posn = 1
        studies.Stoc.KPeriod = 13 : studies.Stoc.NPeriod = 3 : studies.Stoc.Posn = 2
        mdlSettings.Studies = studies
        Dim colors As New mdlSettings.stColor
        colors.Background = Color.Black
        colors.TickUp = Color.FromArgb(200, 1, 205, 2)
        mdlSettings.ChartColor = colors

        Dim saved() As Byte = mdlSettings.SetValues()
        mdlSettings.Period = 0
        mdlSettings.Posn = New mdlSettings.stPosn
        mdlSettings.Studies = New mdlSettings.stStudies
        mdlSettings.ChartColor = New mdlSettings.stColor
        mdlSettings.GetValues(saved)

        Assert.Equal(5S, mdlSettings.Period)
        Assert.Equal(800, mdlSettings.Posn.Width)
        Assert.Equal(110, mdlSettings.Posn.VolSptDist)
        Assert.True(mdlSettings.Display.Volume)
        Assert.Equal(14S, mdlSettings.Studies.RSI.n)
        Assert.Equal(2S, mdlSettings.Studies.Stoc.Posn)
        Assert.Equal(Color.FromArgb(200, 1, 205, 2).ToArgb(), mdlSettings.ChartColor.TickUp.ToArgb())
        Assert.Equal(Color.Black.ToArgb(), mdlSettings.ChartColor.Background.ToArgb())
        ' The empty moving-average slot is saved as zeros.
        Dim iMA As Integer = CInt(Marshal.OffsetOf(GetType(mdlSettings.stSettings), "Studies")) + CInt(Marshal.OffsetOf(GetType(mdlSettings.stStudies), "MA"))
        Assert.All(saved.Skip(iMA).Take(IntPtr.Size), Sub(b) Assert.Equal(0, b))
    End Sub

    <Fact>
    Public Sub CandlestickSetting_IsSavedAndReadBack()
        mdlSettings.DispJapCandleSticks = True
        Dim saved() As Byte = mdlSettings.SetValues()
        mdlSettings.DispJapCandleSticks = False
        mdlSettings.GetValues(saved)

        Assert.True(mdlSettings.DispJapCandleSticks)
    End Sub

    <Fact>
    Public Sub MovingAverageSlot_KeepsItsTypeInTheSavedBytes()
        Dim studies As New mdlSettings.stStudies
        studies.MA = New mdlSettings.stMA() {New mdlSettings.stMA With {.Type = "E", .n = 20, .Posn = 1}}
        mdlSettings.Studies = studies
        Dim saved() As Byte = mdlSettings.SetValues()
        Dim iMA As Integer = CInt(Marshal.OffsetOf(GetType(mdlSettings.stSettings), "Studies")) + CInt(Marshal.OffsetOf(GetType(mdlSettings.stStudies), "MA"))
        ' the type's text itself, not the address of a string freed once the bytes are made
        Assert.Equal(CByte(AscW("E"c)), saved(iMA))
        mdlSettings.Studies = New mdlSettings.stStudies
        mdlSettings.GetValues(saved)

        Assert.Equal("E", mdlSettings.Studies.MA(0).Type)
        Assert.Equal(20S, mdlSettings.Studies.MA(0).n)
    End Sub

End Class
