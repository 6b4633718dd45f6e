' Draws moving averages and Bollinger bands over the price picture, and draws ATR, Williams %R and
' RSI lines into stacked study bands on a Graphics passed in by the caller. Moving-average arrays
' are looked up in m_Studies.MA by type letter and period before objBL is asked to compute them.
' The price overlays copy picchart.Image into a new bitmap, draw the legend and lines, swap the
' copy in and dispose the old image. Each band plotter computes missing data and stores it in
' m_Studies, then draws the line, the axis and label, and the guide lines. Exceptions are logged
' through mdlCommonFunctions.ErrorLog and not rethrown.
Option Strict Off
Option Explicit On
#Region " IMPORTS "
Imports StockBLL
Imports System.Drawing.Imaging
Imports System.Drawing.Color
Imports System.Math
#End Region
Partial Public Class frmChart
    Inherits System.Windows.Forms.Form

#Region "prop"
#End Region
#Region "Get/Set Top Studies"
    ''' <summary>
    ''' Scales a volume difference into pixels, e.g. lVol1 = 100, lVol = 300, sngPropVol = 0.5 gives
    ''' 100. If an exception is logged, the Single result stays at its default of 0.
    ''' </summary>
    Private Function GetYPosVol(ByVal lVol1 As Long, ByVal lVol As Long, ByVal sngPropVol As Single) As Single
        Try
            Dim iVolnHt As Single = picVolume.DisplayRectangle.Height
            GetYPosVol = (lVol - lVol1) * sngPropVol
            Exit Function
        Catch ex As Exception
            mdlCommonFunctions.ErrorLog(ex)
            GoTo EndLine
        End Try
EndLine:
    End Function
    ''' <summary>
    ''' Linear search of the cached moving averages; a match needs both the period and the type
    ''' letter. It returns the stored Data array itself, so a caller that changes it also changes
    ''' the cache. Returns Nothing when nothing matches or when the search throws.
    ''' </summary>
    Private Function GetMA(ByVal sMA As String, ByVal n As Integer) As Single()
        Try
            Dim i As Short
            For i = 0 To m_Studies.MA.GetUpperBound(0)
                If m_Studies.MA(i).n = n And m_Studies.MA(i).Type = sMA Then
                    GetMA = m_Studies.MA(i).Data
                    Exit Function
                End If
            Next
            GetMA = Nothing
        Catch ex As Exception
            mdlCommonFunctions.ErrorLog(ex)
            GetMA = Nothing
        End Try
    End Function
    ''' <summary>
    ''' Checks the cache first, then computes by letter: "S" for CalcSMA, "W" for CalcWMA, "E" for
    ''' CalcEMA over ChartData. Any other letter, or a compute that throws, returns Nothing. A newly
    ''' computed array is not added to m_Studies here.
    ''' </summary>
    Private Function SetMA(ByVal sMA As String, ByVal n As Integer) As Single()
        Try
            SetMA = GetMA(sMA, n)
            If SetMA Is Nothing Then
                If sMA = "S" Then
                    SetMA = objBL.CalcSMA(ChartData, n)
                ElseIf sMA = "W" Then
                    SetMA = objBL.CalcWMA(ChartData, n)
                ElseIf sMA = "E" Then
                    SetMA = objBL.CalcEMA(ChartData, n)
                End If
            End If
        Catch ex As Exception
            mdlCommonFunctions.ErrorLog(ex)
            SetMA = Nothing
        End Try
    End Function
    ''' <summary>
    ''' Same match rule as GetMA, but returns the index of the matching entry, or -1 when none
    ''' matches. If the loop throws, the Short result stays at its default of 0.
    ''' </summary>
    Private Function FindMA(ByVal sMA As String, ByVal n As Integer) As Short
        Try
            Dim i As Short
            For i = 0 To m_Studies.MA.GetUpperBound(0)
                If m_Studies.MA(i).n = n And m_Studies.MA(i).Type = sMA Then
                    FindMA = i
                    Exit Function
                End If
            Next
            FindMA = -1
        Catch ex As Exception
            mdlCommonFunctions.ErrorLog(ex)
        End Try
    End Function
    ''' <summary>
    ''' Maps a study type to the band position stored for that study. A type with no branch here
    ''' returns the Short default of 0.
    ''' </summary>
    Private Function FindStudyPosn(ByVal StudyType As eMainStudyType) As Short
        Try
            If StudyType = eMainStudyType.AverageTrueRange Then
                FindStudyPosn = m_Studies.ATR.Posn
                Exit Function
            ElseIf StudyType = eMainStudyType.WilliamsPercentageR Then
                FindStudyPosn = m_Studies.WillR.Posn
                Exit Function
            ElseIf StudyType = eMainStudyType.RelativeStrengthIndex Then
                FindStudyPosn = m_Studies.RSI.Posn
                Exit Function
            ElseIf StudyType = eMainStudyType.PriceRateofChange Then
                FindStudyPosn = m_Studies.ROC.Posn
                Exit Function
            ElseIf StudyType = eMainStudyType.MoneyFlowIndex Then
                FindStudyPosn = m_Studies.MFI.Posn
                Exit Function
            ElseIf StudyType = eMainStudyType.MACD Then
                FindStudyPosn = m_Studies.MACD.Posn
                Exit Function
            ElseIf StudyType = eMainStudyType.Stochastics Then
                FindStudyPosn = m_Studies.Stoc.Posn
                Exit Function
            ElseIf StudyType = eMainStudyType.OnBalanceVolume Then
                FindStudyPosn = m_Studies.OBV.Posn
                Exit Function
            ElseIf StudyType = eMainStudyType.Momentum Then
                FindStudyPosn = m_Studies.Mome.Posn
                Exit Function
            End If
        Catch ex As Exception
            mdlCommonFunctions.ErrorLog(ex)
        End Try
    End Function
    ''' <summary>
    ''' Puts the chart splitter back at the distance saved in Posn.ChartSptDist.
    ''' </summary>
    Public Sub RePosnSplitter()
        sptChart.SplitterDistance = Posn.ChartSptDist
    End Sub
    ''' <summary>
    ''' Draws the average as a half-transparent line over the visible range
    ''' StartDataPoint..EndDataPoint. Nothing is drawn when MA is Nothing.
    ''' </summary>
    Private Sub PlotMA(ByVal MA() As Single)
        Try
            If Not MA Is Nothing Then
                Const Trans As Integer = 150
                Dim Clr As System.Drawing.Color = System.Drawing.Color.FromArgb(Trans, AliceBlue.R, AliceBlue.G, AliceBlue.B)
                Dim penStudy As System.Drawing.Pen = New System.Drawing.Pen(Clr)
                Dim sngBarHt As Single = picchart.DisplayRectangle.Height - TotMgn.Bottom - TotMgn.Top
                ' DrawLow - DrawHigh is negative when the high is above the low, so prices flip to
                ' screen Y: DrawHigh maps to TotMgn.Top and DrawLow to the bottom margin. E.g. a
                ' plot height of 200, DrawHigh 50 and DrawLow 40 give sngProp = -20, so a value of
                ' 45 lands 100 px below the top.
                Dim sngProp As Single = sngBarHt / (ChartInfo.DrawLow - ChartInfo.DrawHigh)
                Dim Y2 As Single = (MA(StartDataPoint) - ChartInfo.DrawHigh) * sngProp + TotMgn.Top
                Dim sngBarWd As Single = picchart.DisplayRectangle.Width - TotMgn.Left - TotMgn.Right
                ' Width given to each data point, e.g. 600 px over points 0..59 gives 10 px per
                ' step; X starts at the left margin and moves by this amount each step.
                Dim propx As Single = sngBarWd / (EndDataPoint - StartDataPoint + 1)
                ' The legend is drawn first, so the bitmap copied on the next line already
                ' contains it.
                DispMABollDet()
                Dim chartbmp As New Bitmap(picchart.Image)
                Dim GR As Graphics = Graphics.FromImage(chartbmp)
                Dim X1 As Single = TotMgn.Left
                ' The upper bound is clipped to the array's last index, so a series shorter than
                ' the visible range stops early and is not indexed past its end.
                For i As Integer = StartDataPoint + 1 To Min(EndDataPoint, MA.Length - 1)
                    Dim X As Single = X1 + propx
                    Dim Y As Single = (MA(i) - ChartInfo.DrawHigh) * sngProp + TotMgn.Top
                    ' A segment is skipped when its starting value is 0 or below, which leaves out
                    ' the warm-up points before the average has a value.
                    If MA(i - 1) > 0 Then
                        GR.DrawLine(penStudy, X1, Y2, X, Y)
                    End If
                    X1 = X
                    Y2 = Y
                Next
                ' The new bitmap is assigned before the old image is disposed, so the PictureBox
                ' never holds a disposed image.
                Dim oldImg As System.Drawing.Image = picchart.Image
                picchart.Image = chartbmp
                If oldImg IsNot Nothing Then oldImg.Dispose()
                GR.Dispose()
                penStudy.Dispose()
            End If
        Catch ex As Exception
            mdlCommonFunctions.ErrorLog(ex)
        End Try
    End Sub
    ''' <summary>
    ''' Builds a one-line legend such as "Candle(5); MA(S,20); Boll(20,2); ": the chart type and
    ''' interval, every cached moving average, and the Bollinger settings only when band data
    ''' exists. It draws the legend near the top-left of a fresh copy of the chart image.
    ''' </summary>
    Private Sub DispMABollDet()
        Try
            Dim chartFont As New Drawing.Font("Arial Narrow", 8, FontStyle.Regular, GraphicsUnit.Point)
            Dim chartBrush As Brush = BrushText

            Dim sTxt As String = String.Empty
            If m_ChartType = eChartType.Line Then
                sTxt += "Line(" & iTimeInterval.ToString & "); "
            ElseIf m_ChartType = eChartType.Bar Then
                sTxt += "Bar(" & iTimeInterval.ToString & "); "
            ElseIf m_ChartType = eChartType.CandleStick Then
                sTxt += "Candle(" & iTimeInterval.ToString & "); "
            End If
            Dim i As Integer
            For i = 0 To m_Studies.MA.GetUpperBound(0)
                sTxt = sTxt & "MA(" & m_Studies.MA(i).Type & "," & m_Studies.MA(i).n & "); "
            Next
            If m_Studies.BollBand.Data IsNot Nothing Then sTxt = sTxt & "Boll(" & m_Studies.BollBand.n & "," & m_Studies.BollBand.sd & "); "

            Dim chartbmp As New Bitmap(picchart.Image)
            Dim GR As Graphics = Graphics.FromImage(chartbmp)
            GR.DrawString(sTxt, chartFont, chartBrush, TotMgn.Left + 10, 5)
            Dim oldImg As System.Drawing.Image = picchart.Image
            picchart.Image = chartbmp
            If oldImg IsNot Nothing Then oldImg.Dispose()
            GR.Dispose()
            chartFont.Dispose()

        Catch ex As Exception
            mdlCommonFunctions.ErrorLog(ex)
        End Try
    End Sub
    ''' <summary>
    ''' BollBand holds one row per data point and three columns, and each column is drawn as its own
    ''' line. It uses the same price-to-pixel scaling and image swap as PlotMA.
    ''' </summary>
    Private Sub PlotBollBand(ByVal BollBand(,) As Single)
        Try
            Dim objBL As New clsBusLogic
            If Not BollBand Is Nothing Then
                Dim sngBarHt As Single = picchart.DisplayRectangle.Height - TotMgn.Bottom - TotMgn.Top
                Dim sngProp As Single = sngBarHt / (ChartInfo.DrawLow - ChartInfo.DrawHigh)
                ' Arrays declared with an upper bound of 2 have three slots, one per band column;
                ' Y2 holds the previous point's Y values and Y1 the current point's.
                Dim Y2(2) As Single
                Dim Y1(2) As Single
                For i As Integer = 0 To Y2.Length - 1
                    Y2(i) = (BollBand(StartDataPoint, i) - ChartInfo.DrawHigh) * sngProp + TotMgn.Top
                Next
                Dim sngBarWd As Single = picchart.DisplayRectangle.Width - TotMgn.Left - TotMgn.Right
                Dim propx As Single = sngBarWd / (EndDataPoint - StartDataPoint + 1)
                DispMABollDet()
                Dim chartbmp As New Bitmap(picchart.Image)
                Dim GR As Graphics = Graphics.FromImage(chartbmp)
                Dim X1 As Single = TotMgn.Left
                Const Trans As Integer = 150
                Dim Clr As System.Drawing.Color = System.Drawing.Color.FromArgb(Trans, White.R, White.G, White.B)
                Dim penStudy As System.Drawing.Pen = New System.Drawing.Pen(Clr)
                For i As Integer = StartDataPoint + 1 To Min(EndDataPoint, BollBand.GetUpperBound(0))
                    For ii As Integer = 0 To Y2.Length - 1
                        Y1(ii) = (BollBand(i, ii) - ChartInfo.DrawHigh) * sngProp + TotMgn.Top
                    Next
                    Dim X As Single = X1 + propx
                    ' Points up to the band period are warm-up values and get no segment; X still
                    ' moves forward so later segments line up with their bars.
                    If i > m_Studies.BollBand.n Then
                        GR.DrawLine(penStudy, X1, Y2(0), X, Y1(0))
                        GR.DrawLine(penStudy, X1, Y2(1), X, Y1(1))
                        GR.DrawLine(penStudy, X1, Y2(2), X, Y1(2))
                    End If
                    X1 = X
                    For ii As Integer = 0 To Y2.Length - 1
                        Y2(ii) = Y1(ii)
                    Next
                Next
                Dim oldImg As System.Drawing.Image = picchart.Image
                picchart.Image = chartbmp
                If oldImg IsNot Nothing Then oldImg.Dispose()
                GR.Dispose()
                penStudy.Dispose()
            End If
        Catch ex As Exception
            mdlCommonFunctions.ErrorLog(ex)
        End Try
    End Sub
    ''' <summary>
    ''' Fills the band at 1-based position iPosn, which spans (iPosn - 1) * sngStudyHeight to iPosn
    ''' * sngStudyHeight on GR. When no data is passed in, ATR is computed and stored in
    ''' m_Studies.ATR.Data so it can be reused.
    ''' </summary>
    Private Sub PlotATR(ByVal ATR() As Single, ByVal iPosn As Short, ByVal sngStudyHeight As Single, ByRef GR As Graphics)
        Try
            If ATR Is Nothing Then
                ATR = objBL.CalcATR(ChartData, m_Studies.ATR.n)
                m_Studies.ATR.Data = ATR
            End If
            Dim sngHigh, sngLow As Single
            GetHighLow(ATR, m_Studies.ATR.n, sngHigh, sngLow)
            ' The range is rounded outward to whole numbers so the whole-number guide lines fall
            ' inside it, e.g. 1.3..2.7 becomes 1..3.
            sngHigh = Ceiling(sngHigh)
            sngLow = Floor(sngLow)

            If Not ATR Is Nothing Then
                ' sngProp is negative, so the high sits at the band top. E.g. a height of 100 with
                ' a range of 1..3 gives -50; at position 2, a value of 2 maps to (2 - 3) * -50 +
                ' 100 = 150.
                Dim sngProp As Single = sngStudyHeight / (sngLow - sngHigh)
                Dim Y2 As Single = (ATR(StartDataPoint) - sngHigh) * sngProp + (iPosn - 1) * sngStudyHeight
                Dim sngBarWd As Single = picchart.DisplayRectangle.Width - TotMgn.Left - TotMgn.Right
                Dim propx As Single = sngBarWd / (EndDataPoint - StartDataPoint + 1)
                Dim X1 As Single = TotMgn.Left
                Const Trans As Integer = 150
                Dim Clr As System.Drawing.Color = System.Drawing.Color.FromArgb(Trans, AliceBlue.R, AliceBlue.G, AliceBlue.B)
                Dim penStudy As System.Drawing.Pen = New System.Drawing.Pen(Clr)
                ' Bands below the first get a line along their top edge to separate them from the
                ' band above.
                If iPosn > 1 Then GR.DrawLine(penStudy, TotMgn.Left, (iPosn - 1) * sngStudyHeight, sngBarWd + TotMgn.Left, (iPosn - 1) * sngStudyHeight)
                For i As Integer = StartDataPoint + 1 To Min(EndDataPoint, ATR.GetUpperBound(0))
                    Dim Y1 As Single = (ATR(i) - sngHigh) * sngProp + (iPosn - 1) * sngStudyHeight
                    Dim X As Single = X1 + propx
                    If i > m_Studies.ATR.n Then GR.DrawLine(penStudy, X1, Y2, X, Y1)
                    X1 = X
                    Y2 = Y1
                Next
                penStudy.Dispose()
                Dim iTop As Single = (iPosn - 1) * sngStudyHeight
                Dim sTxt As String = "ATR(" & m_Studies.ATR.n & ")"
                Call PlotStudyAxis(GR, iTop, sngStudyHeight, sTxt)
                Call PlotATRGuideLines(GR, sngHigh, sngLow, sngProp, iPosn, sngStudyHeight)
            End If
        Catch ex As Exception
            mdlCommonFunctions.ErrorLog(ex)
        End Try
    End Sub
    ''' <summary>
    ''' Draws the vertical axis lines on whichever sides are enabled in the options menu, and writes
    ''' the study label 5 px below the band top.
    ''' </summary>
    Private Sub PlotStudyAxis(ByRef GR As Graphics, ByVal iTop As Single, ByVal sngStudyHeight As Single, ByVal sTxt As String)
        Try
            Dim Clr As New System.Drawing.Pen(System.Drawing.Color.FromArgb(150, Gray.R, Gray.G, Gray.B))
            Dim sngRightAxis As Single
            If csmOpt_RightXAxis.Checked Then
                sngRightAxis = picchart.DisplayRectangle.Width - TotMgn.Right
                GR.DrawLine(Clr, sngRightAxis, iTop, sngRightAxis, iTop + sngStudyHeight)
            End If
            If csmOpt_LeftXAxis.Checked Then GR.DrawLine(Clr, TotMgn.Left, iTop, TotMgn.Left, iTop + sngStudyHeight)

            Dim chartFont As New Drawing.Font("Arial Narrow", 8, FontStyle.Regular, GraphicsUnit.Point)
            GR.DrawString(sTxt, chartFont, AxisBrushText, TotMgn.Left + 10, iTop + 5)
            Clr.Dispose()
            chartFont.Dispose()
        Catch ex As Exception
            mdlCommonFunctions.ErrorLog(ex)
        End Try
    End Sub
    ''' <summary>
    ''' Draws one dotted guide line with a label for each whole number from sngLowATR up to
    ''' sngHighATR, e.g. three lines for a range of 1..3. iTop is the band's lower edge and iMin its
    ''' upper edge.
    ''' </summary>
    Private Sub PlotATRGuideLines(ByRef GR As Graphics, ByVal sngHighATR As Single, ByVal sngLowATR As Single, ByVal sngProp As Single, ByVal iPosn As Short, ByVal sngStudyHeight As Single)
        Try
            Dim penGuideLine As New System.Drawing.Pen(System.Drawing.Color.FromArgb(150, Gray.R, Gray.G, Gray.B))
            penGuideLine.DashStyle = Drawing2D.DashStyle.Dot
            Dim chartFont As New Drawing.Font("Arial Narrow", 8, FontStyle.Regular, GraphicsUnit.Point)
            Dim X As Single = picchart.DisplayRectangle.Width - TotMgn.Right
            Dim iTop As Single = iPosn * sngStudyHeight
            Dim iMin As Single = (iPosn - 1) * sngStudyHeight
            Dim Y As Single
            For sngVal As Single = sngLowATR To sngHighATR
                ' The Y value is held inside the band, and the label is raised 8 px so its text
                ' sits roughly centred on the line.
                Y = Min(Max((sngVal - sngHighATR) * sngProp + (iPosn - 1) * sngStudyHeight, iMin), iTop)
                Call DrawGuideLine(GR, Format(sngVal, "#0"), chartFont, AxisBrushText, X, Y - 8, penGuideLine, Y, iMin, iTop)
            Next
            penGuideLine.Dispose()
            chartFont.Dispose()
        Catch ex As Exception
            mdlCommonFunctions.ErrorLog(ex)
        End Try
    End Sub
    ''' <summary>
    ''' Writes a guide value on the enabled axis sides and, unless bDrawGL is False, draws the guide
    ''' line across the plot at Y.
    ''' </summary>
    Private Sub DrawGuideLine(ByRef GR As Graphics, ByVal sValue As String, ByVal chartFont As Drawing.Font, ByVal BrTxtCol As System.Drawing.Brush, ByVal X As Single, ByVal YChar As Single, _
                                    ByVal penGuideLine As System.Drawing.Pen, ByVal Y As Single, ByVal iMinPos As Single, ByVal iMaxPos As Single, Optional ByVal bDrawGL As Boolean = True)
        Try
            ' Keeps the label inside the band: within 13 px of the lower edge it is pulled up to
            ' that limit, and above the top it is pushed down to just under the edge.
            If YChar > (iMaxPos - 13) Then YChar = iMaxPos - 13
            If YChar < (iMinPos - 3) Then YChar = iMinPos - 2

            If csmOpt_RightXAxis.Checked Then GR.DrawString(sValue, chartFont, BrTxtCol, X + 4, YChar)
            If csmOpt_LeftXAxis.Checked Then GR.DrawString(sValue, chartFont, BrTxtCol, 2, YChar)
            If bDrawGL Then GR.DrawLine(penGuideLine, TotMgn.Left - 2, Y, X, Y)
        Catch ex As Exception
            mdlCommonFunctions.ErrorLog(ex)
        End Try
    End Sub
    ''' <summary>
    ''' Same band layout and caching as PlotATR, but on a fixed -100..0 scale, so the data does not
    ''' set the range.
    ''' </summary>
    Private Sub PlotWilliamsR(ByVal WillR() As Single, ByVal iPosn As Short, ByVal sngStudyHeight As Single, ByRef GR As Graphics)
        Try
            If WillR Is Nothing Then
                WillR = objBL.CalcWilliamsR(ChartData, m_Studies.WillR.n)
                m_Studies.WillR.Data = WillR
            End If
            If Not WillR Is Nothing Then
                ' sngProp is positive and the offset is +100, so -100 maps to the band top and 0
                ' to the band bottom. E.g. with a height of 80, -20 lands 64 px below the top.
                Dim sngProp As Single = sngStudyHeight / 100
                Dim Y2 As Single = (WillR(StartDataPoint) + 100) * sngProp + (iPosn - 1) * sngStudyHeight
                Dim sngBarWd As Single = picchart.DisplayRectangle.Width - TotMgn.Left - TotMgn.Right
                Dim propx As Single = sngBarWd / (EndDataPoint - StartDataPoint + 1)
                Dim X1 As Single = TotMgn.Left
                Const Trans As Integer = 150
                Dim Clr As System.Drawing.Color = System.Drawing.Color.FromArgb(Trans, AliceBlue.R, AliceBlue.G, AliceBlue.B)
                Dim penStudy As System.Drawing.Pen = New System.Drawing.Pen(Clr)
                If iPosn > 1 Then GR.DrawLine(penStudy, TotMgn.Left, (iPosn - 1) * sngStudyHeight, sngBarWd + TotMgn.Left, (iPosn - 1) * sngStudyHeight)
                For i As Integer = StartDataPoint + 1 To Min(EndDataPoint, WillR.GetUpperBound(0))
                    Dim Y1 As Single = (WillR(i) + 100) * sngProp + (iPosn - 1) * sngStudyHeight
                    Dim X As Single = X1 + propx
                    If i > m_Studies.WillR.n Then GR.DrawLine(penStudy, X1, Y2, X, Y1)
                    X1 = X
                    Y2 = Y1
                Next
                penStudy.Dispose()
                Dim iTop As Single = (iPosn - 1) * sngStudyHeight
                Dim sTxt As String = "Williams %R(" & m_Studies.WillR.n & ")"
                Call PlotStudyAxis(GR, iTop, sngStudyHeight, sTxt)
                ' -100 and 0 are passed as the high and low, matching the scaling above.
                Call PlotWillRGuideLines(GR, -100, 0, sngProp, iPosn, sngStudyHeight)
            End If
        Catch ex As Exception
            mdlCommonFunctions.ErrorLog(ex)
        End Try
    End Sub
    ''' <summary>
    ''' Labels run from sngLow down to sngHigh in steps of -20, so with 0 and -100 they read 0, -20,
    ''' ..., -100 and use the same mapping as the data line.
    ''' </summary>
    Private Sub PlotWillRGuideLines(ByRef GR As Graphics, ByVal sngHigh As Single, ByVal sngLow As Single, ByVal sngProp As Single, ByVal iPosn As Short, ByVal sngStudyHeight As Single)
        Try
            Dim penGuideLine As New System.Drawing.Pen(System.Drawing.Color.FromArgb(150, Gray.R, Gray.G, Gray.B))
            Dim chartFont As New Drawing.Font("Arial Narrow", 8, FontStyle.Regular, GraphicsUnit.Point)

            Dim X As Single = picchart.DisplayRectangle.Width - TotMgn.Right
            Dim iTop As Single = iPosn * sngStudyHeight
            Dim iMin As Single = (iPosn - 1) * sngStudyHeight
            Dim Y As Single
            For sngVal As Single = sngLow To sngHigh Step -20
                Y = Min(Max((sngVal - sngHigh) * sngProp + (iPosn - 1) * sngStudyHeight, iMin), iTop)
                If csmOpt_RightXAxis.Checked Then GR.DrawString(Format(sngVal, "#0"), chartFont, AxisBrushText, X + 4, Y - 8)
                If csmOpt_LeftXAxis.Checked Then GR.DrawString(Format(sngVal, "#0"), chartFont, AxisBrushText, 2, Y - 8)
            Next

            penGuideLine.DashStyle = Drawing2D.DashStyle.Dash
            ' Fixed dashed levels at -20 and -80 and a solid level at -50 are drawn, whatever
            ' sngHigh and sngLow are.
            Y = (-20 - sngHigh) * sngProp + (iPosn - 1) * sngStudyHeight
            GR.DrawLine(penGuideLine, TotMgn.Left - 2, Y, X, Y)
            Y = (-80 - sngHigh) * sngProp + (iPosn - 1) * sngStudyHeight
            GR.DrawLine(penGuideLine, TotMgn.Left - 2, Y, X, Y)

            penGuideLine.DashStyle = Drawing2D.DashStyle.Solid
            Y = (-50 - sngHigh) * sngProp + (iPosn - 1) * sngStudyHeight
            GR.DrawLine(penGuideLine, TotMgn.Left, Y, X, Y)
            penGuideLine.Dispose()
            chartFont.Dispose()

        Catch ex As Exception
            mdlCommonFunctions.ErrorLog(ex)
        End Try
    End Sub
    ''' <summary>
    ''' Same band layout and caching as PlotATR, on a fixed 0..100 scale; the guide lines are drawn
    ''' by PlotRSIGuideLines with 100 as the high and 0 as the low.
    ''' </summary>
    Private Sub PlotRSI(ByVal RSI() As Single, ByVal iPosn As Short, ByVal sngStudyHeight As Single, ByRef GR As Graphics)
        Try
            If RSI Is Nothing Then
                RSI = objBL.CalcRSI(ChartData, m_Studies.RSI.n)
                m_Studies.RSI.Data = RSI
            End If
            If Not RSI Is Nothing Then
                ' A negative factor with the -100 offset puts 100 at the band top and 0 at the
                ' bottom. E.g. with a height of 80, 70 lands (70 - 100) * -0.8 = 24 px below the
                ' top.
                Dim sngProp As Single = sngStudyHeight / -100
                Dim Y2 As Single = (RSI(StartDataPoint) - 100) * sngProp + (iPosn - 1) * sngStudyHeight
                Dim sngBarWd As Single = picchart.DisplayRectangle.Width - TotMgn.Left - TotMgn.Right
                Dim propx As Single = sngBarWd / (EndDataPoint - StartDataPoint + 1)
                Dim X1 As Single = TotMgn.Left
                Const Trans As Integer = 150
                Dim Clr As System.Drawing.Color = System.Drawing.Color.FromArgb(Trans, AliceBlue.R, AliceBlue.G, AliceBlue.B)
                Dim penStudy As System.Drawing.Pen = New System.Drawing.Pen(Clr)
                If iPosn > 1 Then GR.DrawLine(penStudy, TotMgn.Left, (iPosn - 1) * sngStudyHeight, sngBarWd + TotMgn.Left, (iPosn - 1) * sngStudyHeight)
                For i As Integer = StartDataPoint + 1 To Min(EndDataPoint, RSI.GetUpperBound(0))
                    Dim Y1 As Single = (RSI(i) - 100) * sngProp + (iPosn - 1) * sngStudyHeight
                    Dim X As Single = X1 + propx
                    ' Points up to the RSI period are warm-up values and get no segment.
                    If i > m_Studies.RSI.n Then GR.DrawLine(penStudy, X1, Y2, X, Y1)
                    X1 = X
                    Y2 = Y1
                Next
                penStudy.Dispose()
                Dim iTop As Single = (iPosn - 1) * sngStudyHeight
                Dim sTxt As String = "RSI(" & m_Studies.RSI.n & ")"
                Call PlotStudyAxis(GR, iTop, sngStudyHeight, sTxt)
                Call PlotRSIGuideLines(GR, 100, 0, sngProp, iPosn, sngStudyHeight)
            End If
        Catch ex As Exception
            mdlCommonFunctions.ErrorLog(ex)
        End Try
    End Sub
#End Region

End Class
