' Declares the chart form's structures for price bars, best-five bid/offer levels and technical
' studies, and moves the form's settings to and from the shared mdlSettings module.
' GetCurrSettings copies chart type, period, window layout, display options, study parameters and
' colours into mdlSettings and returns its serialized bytes. GetDefaultSetting does the reverse
' from m_SettingsData, loading defaults from file when that is Nothing. A study counts as plotted
' when its Posn is above zero, and GetPlotted derives iPlotted from that. UpdateTickNew appends
' each live tick to TickData, rebuilds ChartData, then recalculates studies and redraws.
Option Strict On
Option Explicit On 
Imports ClassLibrary
Partial Public Class frmChart
    Inherits System.Windows.Forms.Form

#Region "Variables"
    ''' <summary>
    ''' Scratch bar reused for every incoming tick; being a structure, it is copied by value when
    ''' stored into TickData, so overwriting it on the next tick leaves earlier entries intact.
    ''' </summary>
    Dim IncrTickData As stChartData


    ''' <summary>
    ''' Signature for marshalling a count of remaining data packets onto the UI thread.
    ''' </summary>
    Private Delegate Sub dgDispMsg(ByVal iDataPktsRem As Integer)
    ''' <summary>
    ''' Signature for passing a two-dimensional bid/offer price table to the UI thread.
    ''' </summary>
    Private Delegate Sub uUpdateBest5(ByVal aBidOff As Single(,))

#End Region

    Public Structure stBest5
        Dim Price As Single
        Dim Qty As Integer
    End Structure
    Public Structure stBest5BO
        ''' <summary>
        ''' Bid and Offer each hold one stBest5 entry per book level.
        ''' </summary>
        Dim Bid() As stBest5
        Dim Offer() As stBest5
    End Structure
    Public Structure stBollBand
        Dim n As Short
        Dim sd As Short
        Dim Data(,) As Single
        Dim Posn As Short
    End Structure
    ''' <summary>
    ''' One OHLC bar with volume; UpdateTickNew also stores a single tick in this shape, with all
    ''' four prices equal.
    ''' </summary>
    Public Structure stChartData
        Dim dtmDateTime As Date
        Dim sngOpen As Single
        Dim sngHigh As Single
        Dim sngLow As Single
        Dim sngClose As Single
        Dim lVol As Long
    End Structure
    Public Structure stChartInfo
        Dim DrawHigh As Single
        Dim DrawLow As Single
        Dim Open As Single
        Dim High As Single
        Dim Low As Single
        Dim Close As Single
        Dim PrevClose As Single
        Dim ATP As Single
    End Structure
    Public Structure stGenStudy
        Dim n As Short
        Dim Data() As Single
        Dim Posn As Short
    End Structure
    Public Structure stMA
        Dim Type As String
        Dim n As Short
        Dim Data() As Single
        Dim Posn As Short
    End Structure
    Public Structure stMACD
        Dim nLong As Short
        Dim nShort As Short
        Dim SignalPeriods As Short
        Dim Data() As Single
        Dim Posn As Short
    End Structure
    Public Structure stMargin
        Dim Top As Single
        Dim Left As Single
        Dim Bottom As Single
        Dim Right As Single
    End Structure
    Public Structure stOBV
        Dim Data() As Long
        Dim Posn As Short
    End Structure
    Public Structure stStdDev
        Dim n As Short
        Dim sd As Short
        Dim Type As String
        Dim Data() As Single
        Dim Posn As Short
    End Structure
    Public Structure stStoc
        Dim KPeriod As Short
        Dim NPeriod As Short
        Dim Data() As Single
        Dim Posn As Short
    End Structure
    Public Structure stStudies
        ''' <summary>
        ''' Number of studies whose Posn is above zero, as counted by GetPlotted; ClearAllStudies
        ''' resets it to zero.
        ''' </summary>
        Dim iPlotted As Short
        Dim MA() As stMA
        Dim BollBand As stBollBand
        Dim ATR As stGenStudy
        Dim WillR As stGenStudy
        Dim RSI As stGenStudy
        Dim ROC As stGenStudy
        Dim MFI As stGenStudy
        Dim MACD As stMACD
        Dim Stoc As stStoc
        Dim Mome As stGenStudy
        Dim StdDev As stStdDev
        Dim OBV As stOBV

    End Structure
    Private Function GetCurrSettings() As Byte()
        Try
            mdlSettings.ChartType = ChartType
            mdlSettings.Period = iTimeInterval
            mdlSettings.DispJapCandleSticks = bDispJapCandleSticks
            mdlSettings.Posn = New mdlSettings.stPosn With {.Top = Me.Top, .Left = Me.Left, .Height = Me.Height, .Width = Me.Width, .ChartSptDist = sptChart.SplitterDistance, .VolSptDist = sptVolStudies.SplitterDistance, .WindowState = WindowState}
            ' The Studies flag is saved as true only when at least one study is plotted and the
            ' menu option is checked.
            mdlSettings.Display = New mdlSettings.stDisplay With {.Volume = csmOpt_ShowVolume.Checked, .Studies = m_Studies.iPlotted > 0 And csmOpt_ShowStudies.Checked, .LeftAxis = csmOpt_LeftXAxis.Checked, .RightAxis = csmOpt_RightXAxis.Checked, .HLines = csmOpt_ShowHGrid.Checked, .VLines = csmOpt_ShowVGrid.Checked, .OAPLines = csmOpt_ShowLines.Checked, .Best5Lines = csmOpt_ShowBest5BO.Checked}
            ' Only each study's period fields and Posn are copied into the saved settings, not the
            ' computed Data arrays.
            Dim tmpStudies As mdlSettings.stStudies = New mdlSettings.stStudies
            tmpStudies.ATR.n = m_Studies.ATR.n : tmpStudies.ATR.Posn = m_Studies.ATR.Posn
            tmpStudies.WillR.n = m_Studies.WillR.n : tmpStudies.WillR.Posn = m_Studies.WillR.Posn
            tmpStudies.RSI.n = m_Studies.RSI.n : tmpStudies.RSI.Posn = m_Studies.RSI.Posn
            tmpStudies.ROC.n = m_Studies.ROC.n : tmpStudies.ROC.Posn = m_Studies.ROC.Posn
            tmpStudies.MFI.n = m_Studies.MFI.n : tmpStudies.MFI.Posn = m_Studies.MFI.Posn
            tmpStudies.MACD.nLong = m_Studies.MACD.nLong : tmpStudies.MACD.nShort = m_Studies.MACD.nShort : tmpStudies.MACD.Posn = m_Studies.MACD.Posn
            tmpStudies.Stoc.KPeriod = m_Studies.Stoc.KPeriod : tmpStudies.Stoc.NPeriod = m_Studies.Stoc.NPeriod : tmpStudies.Stoc.Posn = m_Studies.Stoc.Posn
            tmpStudies.OBV.Posn = m_Studies.OBV.Posn
            tmpStudies.Mome.n = m_Studies.Mome.n : tmpStudies.Mome.Posn = m_Studies.Mome.Posn
            mdlSettings.Studies = tmpStudies
            mdlSettings.ChartColor = m_ChartColor
            ' SetValues serializes whatever the mdlSettings fields hold, so every assignment above
            ' must come before this call. On any exception the caller gets Nothing instead of a
            ' byte array.
            Return mdlSettings.SetValues
        Catch ex As Exception
            ErrorLog(ex)
            Return Nothing
        End Try
    End Function
    Private Sub GetDefaultSetting()
        Try

            ' With no stored settings yet, defaults come from file before anything is parsed.
            If IsNothing(m_SettingsData) Then
                m_SettingsData = GetDefValFromFile()
            End If
            ' GetValues fills the mdlSettings fields that every following line reads, so it must
            ' run first.
            mdlSettings.GetValues(m_SettingsData)
            ChartType = mdlSettings.ChartType
            iTimeInterval = mdlSettings.Period
            bDispJapCandleSticks = mdlSettings.DispJapCandleSticks
            Dim oPosn As mdlSettings.stPosn = mdlSettings.Posn
            ' The bounds are applied before WindowState, so the restored position and size are
            ' already in place when the state changes.
            Me.Top = oPosn.Top : Me.Left = oPosn.Left : Me.Height = oPosn.Height : Me.Width = oPosn.Width : WindowState = oPosn.WindowState
            sptChart.SplitterDistance = oPosn.ChartSptDist
            sptVolStudies.SplitterDistance = oPosn.VolSptDist
            Dim oDisp As mdlSettings.stDisplay = mdlSettings.Display
            csmOpt_ShowVolume.Checked = oDisp.Volume
            csmOpt_LeftXAxis.Checked = oDisp.LeftAxis : csmOpt_RightXAxis.Checked = oDisp.RightAxis : csmOpt_ShowHGrid.Checked = oDisp.HLines : csmOpt_ShowVGrid.Checked = oDisp.VLines
            csmOpt_ShowLines.Checked = oDisp.OAPLines : csmOpt_ShowBest5BO.Checked = oDisp.Best5Lines
            ShowHideCrossHair(0, 0, oDisp.CrossHair) : picHLineChart.Visible = oDisp.CrossHair : picVLineChart.Visible = oDisp.CrossHair : picVLineVol.Visible = oDisp.CrossHair : picVLineStudy.Visible = oDisp.CrossHair

            Dim oStudies As mdlSettings.stStudies = mdlSettings.Studies
            ' Each restored Posn below is reduced by this value.
            Dim minPosn As Short = GetMinPosn(oStudies)

            m_Studies.ATR.n = oStudies.ATR.n : m_Studies.ATR.Posn = oStudies.ATR.Posn - minPosn
            m_Studies.WillR.n = oStudies.WillR.n : m_Studies.WillR.Posn = oStudies.WillR.Posn - minPosn
            m_Studies.RSI.n = oStudies.RSI.n : m_Studies.RSI.Posn = oStudies.RSI.Posn - minPosn
            m_Studies.ROC.n = oStudies.ROC.n : m_Studies.ROC.Posn = oStudies.ROC.Posn - minPosn
            m_Studies.MFI.n = oStudies.MFI.n : m_Studies.MFI.Posn = oStudies.MFI.Posn - minPosn
            m_Studies.MACD.nLong = oStudies.MACD.nLong : m_Studies.MACD.nShort = oStudies.MACD.nShort : m_Studies.MACD.Posn = oStudies.MACD.Posn - minPosn
            m_Studies.Stoc.KPeriod = oStudies.Stoc.KPeriod : m_Studies.Stoc.NPeriod = oStudies.Stoc.NPeriod : m_Studies.Stoc.Posn = oStudies.Stoc.Posn - minPosn
            m_Studies.OBV.Posn = oStudies.OBV.Posn - minPosn
            m_Studies.Mome.n = oStudies.Mome.n : m_Studies.Mome.Posn = oStudies.Mome.Posn - minPosn

            ' Counted only after all positions are restored, because GetPlotted reads m_Studies.
            m_Studies.iPlotted = GetPlotted()
            ' The studies option stays unchecked whenever nothing is plotted, even if the saved
            ' flag was true.
            csmOpt_ShowStudies.Checked = m_Studies.iPlotted > 0 And oDisp.Studies

            ChartColor = mdlSettings.ChartColor
        Catch ex As Exception
            ErrorLog(ex)
        End Try
    End Sub
    ''' <summary>
    ''' Counts the nine single-position studies with Posn above zero. For example, RSI at 1, MACD at
    ''' 2 and the rest at 0 gives 2. On an exception the implicit return value is 0.
    ''' </summary>
    Private Function GetPlotted() As Short
        Try
            Dim iPlotted As Short = 0
            If m_Studies.ATR.Posn > 0 Then iPlotted += 1S
            If m_Studies.WillR.Posn > 0 Then iPlotted += 1S
            If m_Studies.RSI.Posn > 0 Then iPlotted += 1S
            If m_Studies.ROC.Posn > 0 Then iPlotted += 1S
            If m_Studies.MFI.Posn > 0 Then iPlotted += 1S
            If m_Studies.MACD.Posn > 0 Then iPlotted += 1S
            If m_Studies.Stoc.Posn > 0 Then iPlotted += 1S
            If m_Studies.OBV.Posn > 0 Then iPlotted += 1S
            If m_Studies.Mome.Posn > 0 Then iPlotted += 1S
            Return iPlotted
        Catch ex As Exception
            ErrorLog(ex)
        End Try
    End Function
    Private Function GetMinPosn(ByVal tmpStudies As mdlSettings.stStudies) As Short
        Try
            ' Starts at 100, so only positive positions below 100 can replace it.
            Dim iPosn As Short = 100S
            ' Each positive Posn lower than the current iPosn replaces it; for example, positions
            ' 3, 0 and 5 leave iPosn at 3, and with no positive positions it stays 100.
            If tmpStudies.ATR.Posn > 0 And tmpStudies.ATR.Posn < iPosn Then iPosn = tmpStudies.ATR.Posn
            If tmpStudies.WillR.Posn > 0 And tmpStudies.WillR.Posn < iPosn Then iPosn = tmpStudies.WillR.Posn
            If tmpStudies.RSI.Posn > 0 And tmpStudies.RSI.Posn < iPosn Then iPosn = tmpStudies.RSI.Posn
            If tmpStudies.ROC.Posn > 0 And tmpStudies.ROC.Posn < iPosn Then iPosn = tmpStudies.ROC.Posn
            If tmpStudies.MFI.Posn > 0 And tmpStudies.MFI.Posn < iPosn Then iPosn = tmpStudies.MFI.Posn
            If tmpStudies.MACD.Posn > 0 And tmpStudies.MACD.Posn < iPosn Then iPosn = tmpStudies.MACD.Posn
            If tmpStudies.Stoc.Posn > 0 And tmpStudies.Stoc.Posn < iPosn Then iPosn = tmpStudies.Stoc.Posn
            If tmpStudies.OBV.Posn > 0 And tmpStudies.OBV.Posn < iPosn Then iPosn = tmpStudies.OBV.Posn
            If tmpStudies.Mome.Posn > 0 And tmpStudies.Mome.Posn < iPosn Then iPosn = tmpStudies.Mome.Posn
        Catch ex As Exception
            ErrorLog(ex)
        End Try
    End Function
    Private Sub ClearAllStudies()
        Try
            ' A fresh structure zeroes every Posn and leaves every Data array as Nothing, so no
            ' study counts as plotted afterwards.
            m_Studies = New stStudies
        Catch ex As Exception
            ErrorLog(ex)
        End Try
    End Sub

    Public Sub UpdateTickNew(ByVal tScripToken As Long, ByVal tDateTime As Date, ByVal tValue As Double, ByVal tVol As Double, ByVal tATP As Double, ByVal tHigh As Double, ByVal tLow As Double)
        Try
            ' Ticks for any other scrip token are ignored.
            If m_ScripToken = tScripToken Then
                Text = Trim("[" & m_ScripToken & "]" & m_Symbol & "-" & tVol.ToString & "@" & tValue & " at " & Format(tDateTime, "hh:mm:ss"))
                ' ATP, High and Low shown in the info panel come straight from the tick's
                ' arguments, not from the bars.
                m_ChartInfoDisp.ATP = CSng(tATP) : m_ChartInfoDisp.High = CSng(tHigh) : m_ChartInfoDisp.Low = CSng(tLow)
                With IncrTickData
                    .dtmDateTime = tDateTime : .sngClose = CSng(tValue) : .lVol = CLng(tVol)
                    ' A single tick has one price, so high, low and open all equal the close.
                    .sngHigh = .sngClose
                    .sngLow = .sngClose
                    .sngOpen = .sngClose
                End With

                ' Grows the array by one slot each tick, copying it every time. TickData must
                ' already be allocated, or GetUpperBound throws and the tick is only logged.
                ReDim Preserve TickData(TickData.GetUpperBound(0) + 1)
                TickData(TickData.GetUpperBound(0)) = IncrTickData
                If Not iTimeInterval = 0 Then
                    ' The whole tick history is regrouped into interval bars on every tick.
                    ChartData = GroupTickDataByInterval(TickData, iTimeInterval)
                Else
                    ' An interval of 0 charts raw ticks, and the newest tick becomes the last
                    ' drawn point.
                    ChartData = TickData
                    m_iEndDataPoint = UBound(ChartData)
                End If
                ' An open tick list receives the new ChartData only when it is showing this form's
                ' token.
                If Not IsNothing(ofrmTickList) Then
                    If ofrmTickList.Token = m_ScripToken Then
                        ofrmTickList.ChartData = ChartData
                    End If
                End If
                ' Studies are recalculated from the new ChartData before the redraw, so the chart
                ' never shows studies computed from older data.
                ReCalcStudies()
                ReDrawChart()
            End If
        Catch ex As Exception
            ErrorLog(ex)
        End Try
    End Sub
    Private Sub oFrmChartProperties_Disposed(ByVal sender As Object, ByVal e As System.EventArgs) Handles oFrmChartProperties.Disposed
        Try
            ' Dropping the reference once the properties form is disposed keeps this field from
            ' pointing at a disposed form.
            oFrmChartProperties = Nothing
        Catch ex As Exception
            ErrorLog(ex)
        End Try
    End Sub

End Class
