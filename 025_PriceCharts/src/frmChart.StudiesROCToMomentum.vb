' Draws the lower study panels of the price chart (Price ROC, Money Flow Index, MACD with its
' signal line, Stochastics, On Balance Volume and Momentum) and their guide levels, and saves
' default settings. Each plot routine takes a series or, when given Nothing, computes one through
' objBL from ChartData and stores it in m_Studies. It then maps values into the horizontal band of
' panel iPosn, which runs from (iPosn - 1) * height to iPosn * height. The visible points
' StartDataPoint to EndDataPoint are spread across the width between the TotMgn margins. After the
' series, each routine draws the panel label through PlotStudyAxis and, for all but On Balance
' Volume, a guide routine that gets the same scale factor so the levels line up with the data. Any
' exception goes to ErrorLog and ends that routine's drawing.
Option Explicit On 

Imports C1.Win.C1FlexGrid
Imports System.Drawing
Imports System.Data.OleDb
Imports System.Math
Imports System.Data.SqlClient
Partial Public Class frmChart
    Inherits System.Windows.Forms.Form

#Region "Variables"

#End Region

#Region "Valume, Money flow, On Balance Volume"
    ''' <summary>
    ''' Draws guide levels at 30, 50 and 70. Each level uses the same mapping as the series plots,
    ''' (level - sngHigh) * sngProp + (iPosn - 1) * sngStudyHeight, and is then clamped into the
    ''' band so a level beyond the scale sits on a band edge. Example: with sngHigh 100, sngProp
    ''' -0.8 (height 80 over -100) and iPosn 2, level 30 maps to (30 - 100) * -0.8 + 80 = 136.
    ''' </summary>
    Private Sub PlotRSIGuideLines(ByRef GR As Graphics, ByVal sngHigh As Single, ByVal sngLow As Single, ByVal sngProp As Single, _
                                ByVal iPosn As Int16, ByVal sngStudyHeight As Single)
        Try
            Dim yLine As Single
            Dim Pen As Pen, iLoop As Integer, GLine() As Int16 = {30, 50, 70}, Font As Font, VLine As Single
            Dim sngUpperLim As Single, sngLowerLim As Single, sngGuideLine As Single
            Pen = New Pen(Color.FromArgb(150, Color.Gray.R, Color.Gray.G, Color.Gray.B))
            Font = New Font("Arial Narrow", 8, FontStyle.Regular)

            ' VLine is the x of the right plot edge, and right-side labels start 4 px beyond it.
            VLine = picchart.DisplayRectangle.Width - TotMgn.Right
            sngUpperLim = iPosn * sngStudyHeight
            sngLowerLim = (iPosn - 1) * sngStudyHeight
            For iLoop = 0 To GLine.GetUpperBound(0)
                sngGuideLine = Min(Max((GLine(iLoop) - sngHigh) * sngProp + (iPosn - 1) * sngStudyHeight, sngLowerLim), sngUpperLim)
                ' Labels go on whichever sides the axis menu options have checked (both, one or
                ' none), formatted #0 and lifted 8 px above the line.
                If csmOpt_RightXAxis.Checked = True Then
                    GR.DrawString(Format(GLine(iLoop), "#0"), Font, AxisBrushText, VLine + 4, sngGuideLine - 8)
                End If
                If csmOpt_LeftXAxis.Checked = True Then
                    GR.DrawString(Format(GLine(iLoop), "#0"), Font, AxisBrushText, 2, sngGuideLine - 8)
                End If

                ' The middle level is solid and the others dashed. The style is set on every pass
                ' because the same pen is reused for all three lines.
                If GLine(iLoop) = 50 Then
                    Pen.DashStyle = Drawing2D.DashStyle.Solid
                Else
                    Pen.DashStyle = Drawing2D.DashStyle.Dash
                End If

                GR.DrawLine(Pen, TotMgn.Left, sngGuideLine, VLine, sngGuideLine)
            Next iLoop
            Pen.Dispose()
            Font.Dispose()
        Catch ex As Exception
            ErrorLog(ex)
        End Try
    End Sub
#End Region
#Region "Price ROC"
    ''' <summary>
    ''' Draws the Price ROC series. When ROC is Nothing, the series is computed from ChartData with
    ''' period m_Studies.ROC.n and kept in m_Studies.ROC.Data so it is held for reuse.
    ''' </summary>
    Private Sub PlotPriceROC(ByVal ROC() As Single, ByVal iPosn As Int16, ByVal sngStudyHeight As Single, _
                                ByRef GR As System.Drawing.Graphics)
        Try
            Dim sngLow As Single, sngHigh As Single, ROC_1() As Single
            If ROC Is Nothing Then
                ROC = objBL.CalcPriceROC(ChartData, m_Studies.ROC.n)
                m_Studies.ROC.Data = ROC
            End If
            GetHighLow(ROC, m_Studies.ROC.n, sngLow, sngHigh)
            If Not ROC Is Nothing Then
                Dim pen As Pen, i As Integer, yTmp As Single, yCurr As Single, yNew As Single, xNew As Single
                Dim yProp As Single, xProp As Single, xCurr As Single, totWidth As Single, sngUpperLim As Single _
                    , sngLowerLim As Single, sngGuideLine As Single
                ' A flat series, with equal high and low, makes this Single division give infinity
                ' rather than raise an error.
                yProp = sngStudyHeight / (sngHigh - sngLow)
                ' GetHighLow returns the high first, so sngLow holds the high and sngHigh the low.
                ' The band for panel iPosn runs from (iPosn - 1) * height to iPosn * height, with
                ' the high on the first edge and the low on the second. Example: height 80, iPosn
                ' 3, range -4..4 and value 2 give yProp -10, so y = -2 * -10 + 160 = 180.
                yCurr = ((ROC(StartDataPoint)) - sngLow) * yProp + (iPosn - 1) * sngStudyHeight
                ' The visible points share the width between the margins evenly. For a 600 px
                ' width and points 0 to 99, each step is 6 px.
                totWidth = picchart.DisplayRectangle.Width - TotMgn.Left - TotMgn.Right
                xProp = totWidth / (EndDataPoint - StartDataPoint + 1)
                xCurr = TotMgn.Left


                pen = New Pen(Color.FromArgb(150, Color.AliceBlue.R, Color.AliceBlue.G, Color.AliceBlue.B))
                'Draw the bottom separation line for the study
                If iPosn > 1 Then
                    ' Only panels after the first get this line, at y = (iPosn - 1) * height, the
                    ' edge shared with the panel before.
                    GR.DrawLine(pen, TotMgn.Left, (iPosn - 1) * sngStudyHeight, _
                            totWidth + TotMgn.Left, (iPosn - 1) * sngStudyHeight)
                End If
                ' The end is capped at the array's last index, so a series shorter than the
                ' visible range stops early instead of reading past its end.
                For i = StartDataPoint + 1 To Min(EndDataPoint, ROC.GetUpperBound(0))
                    yNew = (ROC(i) - sngLow) * yProp + (iPosn - 1) * sngStudyHeight
                    xNew = xCurr + xProp
                    ' Segments up to index n are not drawn, though x and y still advance, so the
                    ' line begins in its proper place. With n 12, the first drawn segment runs
                    ' from point 12 to point 13.
                    If i > m_Studies.ROC.n Then
                        GR.DrawLine(pen, xCurr, yCurr, xNew, yNew)
                    End If
                    xCurr = xNew
                    yCurr = yNew
                Next

                sngLowerLim = (iPosn - 1) * sngStudyHeight
                ' The pen is released before the axis and guide routines, which create their own.
                pen.Dispose()
                Dim strAxisText As String = "Price ROC(" & m_Studies.ROC.n & ")"
                PlotStudyAxis(GR, sngLowerLim, sngStudyHeight, strAxisText)
                ' The same yProp is passed so each guide level maps exactly where a data point of
                ' that value would.
                PlotROCGuideLines(GR, sngLow, sngHigh, yProp, iPosn, sngStudyHeight)
            End If
        Catch ex As Exception
            ErrorLog(ex)
        End Try
    End Sub
    ''' <summary>
    ''' The caller's sngLow holds the data high (GetHighLow returns the high first), so in this
    ''' routine sngHigh holds the high and sngLow the low. The y formula below maps each level as
    ''' the series maps its points.
    ''' </summary>
    Private Sub PlotROCGuideLines(ByRef GR As Graphics, ByVal sngHigh As Single, ByVal sngLow As Single, ByVal sngProp As Single, _
                                ByVal iPosn As Int16, ByVal sngStudyHeight As Single)
        Try
            Dim VLine, sngUpperLim, sngLowerLim, yLine As Single
            Dim Pen As Pen, Font As Font, sngGuideLine As Single
            Pen = New Pen(Color.FromArgb(150, Color.Gray.R, Color.Gray.G, Color.Gray.B))
            Font = New Font("Arial Narrow", 8, FontStyle.Regular)
            VLine = picchart.DisplayRectangle.Width - TotMgn.Right
            sngUpperLim = iPosn * sngStudyHeight
            sngLowerLim = (iPosn - 1) * sngStudyHeight
            ' There is one level per unit step from the low upward, so the count grows with the
            ' range. A low of -3.7 and a high of 2.5 give levels -3.7, -2.7 and so on up to 2.3,
            ' labelled by rounding as -4 through 2. If the low exceeds the high, no level is
            ' drawn.
            For iLoop As Single = sngLow To sngHigh
                ' Clamping keeps each level inside this panel's band, so a value beyond the scale
                ' cannot spill onto a neighbouring panel.
                sngGuideLine = Min(Max((iLoop - sngHigh) * sngProp + (iPosn - 1) * sngStudyHeight, sngLowerLim), sngUpperLim)
                ' DrawGuideLine receives the label, its y 8 px above the line, the pen, the line y
                ' and the band limits.
                DrawGuideLine(GR, Format(iLoop, "#0"), Font, AxisBrushText, VLine, sngGuideLine - 8, Pen, sngGuideLine, _
                        sngLowerLim, sngUpperLim, False)
            Next iLoop
            ' This line is drawn at the y where a value of 0 plots. It is not clamped, so when 0
            ' lies outside the data range it lands outside this panel's band.
            sngGuideLine = ((-sngHigh) * sngProp) + ((iPosn - 1) * sngStudyHeight)
            GR.DrawLine(Pen, TotMgn.Left, sngGuideLine, VLine, sngGuideLine)
            Pen.Dispose()
            Font.Dispose()
        Catch ex As Exception
            ErrorLog(ex)
        End Try
    End Sub
#End Region
#Region "Money Flow Index"
    ''' <summary>
    ''' Draws the Money Flow Index on a fixed 0 to 100 scale rather than the data's own range. A
    ''' Nothing series is computed with period m_Studies.MFI.n and stored in m_Studies.MFI.Data.
    ''' </summary>
    Private Sub PlotMFI(ByVal MFI() As Single, ByVal iPosn As Int16, ByVal sngStudyHeight As Single, _
                               ByRef GR As System.Drawing.Graphics)
        Try
            Dim sngLow As Single, sngHigh As Single, MFI_1() As Single
            If MFI Is Nothing Then
                MFI = objBL.CalcMFI(ChartData, m_Studies.MFI.n)
                m_Studies.MFI.Data = MFI
            End If
            If Not MFI Is Nothing Then
                Dim pen As Pen, i As Integer, yTmp As Single, yCurr As Single, yNew As Single, xNew As Single
                Dim yProp As Single, xProp As Single, xCurr As Single, totWidth As Single, sngUpperLim As Single _
                    , sngLowerLim As Single, sngGuideLine As Single
                ' The negative factor puts 100 on the band's first edge and 0 on its second. With
                ' height 80 and iPosn 2, value 100 maps to 80, value 0 to 160 and value 25 to (25
                ' - 100) * -0.8 + 80 = 140. Values outside 0 to 100 are not clamped.
                yProp = sngStudyHeight / (-100)
                yCurr = (MFI(StartDataPoint) - 100) * yProp + (iPosn - 1) * sngStudyHeight
                totWidth = picchart.DisplayRectangle.Width - TotMgn.Left - TotMgn.Right
                xProp = totWidth / (EndDataPoint - StartDataPoint + 1)
                xCurr = TotMgn.Left


                pen = New Pen(Color.FromArgb(150, Color.AliceBlue.R, Color.AliceBlue.G, Color.AliceBlue.B))
                'Draw the bottom separation line for the study
                If iPosn > 1 Then
                    GR.DrawLine(pen, TotMgn.Left, (iPosn - 1) * sngStudyHeight, _
                            totWidth + TotMgn.Left, (iPosn - 1) * sngStudyHeight)
                End If
                For i = StartDataPoint + 1 To Min(EndDataPoint, MFI.GetUpperBound(0))
                    yNew = (MFI(i) - 100) * yProp + (iPosn - 1) * sngStudyHeight
                    xNew = xCurr + xProp
                    ' Segments up to index n are skipped while the position still advances, as in
                    ' Price ROC.
                    If i > m_Studies.MFI.n Then
                        GR.DrawLine(pen, xCurr, yCurr, xNew, yNew)
                    End If
                    xCurr = xNew
                    yCurr = yNew
                Next

                sngLowerLim = (iPosn - 1) * sngStudyHeight
                pen.Dispose()
                Dim strAxisText As String = "MoneyFlowIndex(" & m_Studies.MFI.n & ")"
                PlotStudyAxis(GR, sngLowerLim, sngStudyHeight, strAxisText)
                ' Fixed bounds 100 and 0 are passed with the series' yProp, so the guide levels
                ' use the series' mapping.
                PlotMFIGuideLines(GR, 100, 0, yProp, iPosn, sngStudyHeight)
            End If
        Catch ex As Exception
            ErrorLog(ex)
        End Try
    End Sub
    ''' <summary>
    ''' Labels every 20 from sngLow to sngHigh (six labels for 0 to 100) and draws dashed lines only
    ''' at 20 and 80.
    ''' </summary>
    Private Sub PlotMFIGuideLines(ByRef GR As Graphics, ByVal sngHigh As Single, ByVal sngLow As Single, ByVal sngProp As Single, _
                                ByVal iPosn As Int16, ByVal sngStudyHeight As Single)
        Try
            Dim VLine, sngUpperLim, sngLowerLim, yLine As Single
            Dim Pen As Pen, Font As Font, sngGuideLine As Single

            Pen = New Pen(Color.FromArgb(150, Color.Gray.R, Color.Gray.G, Color.Gray.B))
            Font = New Font("Arial Narrow", 8, FontStyle.Regular)
            VLine = picchart.DisplayRectangle.Width - TotMgn.Right
            sngUpperLim = iPosn * sngStudyHeight
            sngLowerLim = (iPosn - 1) * sngStudyHeight
            For iLoop As Single = sngLow To sngHigh Step 20
                sngGuideLine = Min(Max((iLoop - sngHigh) * sngProp + (iPosn - 1) * sngStudyHeight, sngLowerLim), sngUpperLim)
                If csmOpt_RightXAxis.Checked = True Then
                    GR.DrawString(Format(iLoop, "#0"), Font, AxisBrushText, VLine + 4, sngGuideLine - 8)
                End If
                If csmOpt_LeftXAxis.Checked = True Then
                    GR.DrawString(Format(iLoop, "#0"), Font, AxisBrushText, 2, sngGuideLine - 8)
                End If
                ' The counter steps in whole 20s from 0, so exact comparison with 20 and 80 holds
                ' for a Single. A low that is not a multiple of 20, such as 5, would never reach
                ' these values and no lines would be drawn.
                If iLoop = 20.0! Or iLoop = 80.0! Then
                    Pen.DashStyle = Drawing2D.DashStyle.Dash
                    GR.DrawLine(Pen, TotMgn.Left, sngGuideLine, VLine, sngGuideLine)
                End If

            Next iLoop
            Pen.Dispose()
            Font.Dispose()
        Catch ex As Exception
            ErrorLog(ex)
        End Try
    End Sub
#End Region
#Region "MACD"


    ''' <summary>
    ''' Draws MACD and its signal line on one scale. A Nothing series is computed from ChartData
    ''' with the long, short and signal periods and stored in m_Studies.MACD.Data. The signal series
    ''' is recomputed on every call as an EMA of MACD over SignalPeriods.
    ''' </summary>
    Private Sub PlotMACD(ByVal MACD() As Single, ByVal iPosn As Int16, ByVal sngStudyHeight As Single, _
                                ByRef GR As System.Drawing.Graphics)
        Try
            Dim sngHigh As Single, sngLow As Single, SignalPrices() As Single
            If MACD Is Nothing Then
                MACD = objBL.CalcMACD(ChartData, m_Studies.MACD.nLong, m_Studies.MACD.nShort, m_Studies.MACD.SignalPeriods)
                m_Studies.MACD.Data = MACD
            End If
            GetHighLow(MACD, m_Studies.MACD.nLong, sngLow, sngHigh)
            If Not MACD Is Nothing Then
                Dim pen As Pen, i As Integer, yTmp As Single, yCurr As Single, yNew As Single, xNew As Single, ySignalCurr As Single, ySignalNew As Single
                Dim yProp As Single, xProp As Single, xCurr As Single, totWidth As Single, sngUpperLim As Single _
                    , sngLowerLim As Single, sngGuideLine As Single

                yProp = sngStudyHeight / (sngHigh - sngLow)
                yCurr = (MACD(StartDataPoint) - sngLow) * yProp + (iPosn - 1) * sngStudyHeight
                totWidth = picchart.DisplayRectangle.Width - TotMgn.Left - TotMgn.Right
                xProp = totWidth / (EndDataPoint - StartDataPoint + 1)
                xCurr = TotMgn.Left

                ' The signal array is indexed with the same i as MACD below, so it must reach at
                ' least the last index drawn. It shares yProp and sngLow, so both lines use the
                ' MACD range.
                SignalPrices = objBL.CalcEMA(MACD, m_Studies.MACD.SignalPeriods)
                ySignalCurr = (SignalPrices(StartDataPoint) - sngLow) * yProp + (iPosn - 1) * sngStudyHeight
                pen = New Pen(Color.FromArgb(150, Color.AliceBlue.R, Color.AliceBlue.G, Color.AliceBlue.B))
                ' A dotted second pen sets the signal line apart from the solid MACD line.
                Dim Pen2 As New Pen(Color.FromArgb(150, Color.AliceBlue.R, Color.AliceBlue.G, Color.AliceBlue.B))
                Pen2.DashStyle = Drawing2D.DashStyle.Dot
                'Draw the bottom separation line for the study
                If iPosn > 1 Then
                    GR.DrawLine(pen, TotMgn.Left, (iPosn - 1) * sngStudyHeight, _
                            totWidth + TotMgn.Left, (iPosn - 1) * sngStudyHeight)
                End If


                For i = StartDataPoint + 1 To Min(EndDataPoint, MACD.GetUpperBound(0))
                    yNew = (MACD(i) - sngLow) * yProp + (iPosn - 1) * sngStudyHeight
                    xNew = xCurr + xProp
                    ' MACD segments start after index nLong, and signal segments only after
                    ' SignalPeriods + nLong. With nLong 26 and SignalPeriods 9, the first MACD
                    ' segment ends at point 27 and the first signal segment at point 36.
                    If i > m_Studies.MACD.nLong Then
                        GR.DrawLine(pen, xCurr, yCurr, xNew, yNew)
                    End If
                    ySignalNew = (SignalPrices(i) - sngLow) * yProp + (iPosn - 1) * sngStudyHeight
                    If i > (m_Studies.MACD.SignalPeriods + m_Studies.MACD.nLong) Then
                        GR.DrawLine(Pen2, xCurr, ySignalCurr, xNew, ySignalNew)
                    End If
                    ' The signal position is carried forward on every pass, even when not drawn,
                    ' so the first drawn segment starts from the right point.
                    ySignalCurr = ySignalNew
                    xCurr = xNew
                    yCurr = yNew
                Next
                sngLowerLim = (iPosn - 1) * sngStudyHeight
                pen.Dispose()
                Pen2.Dispose()
                ' The label lists the short period, the long period and the signal periods in that
                ' order, for example MACD(12,26,9).
                Dim sTxt As String = "MACD(" & m_Studies.MACD.nShort & "," & m_Studies.MACD.nLong & "," & m_Studies.MACD.SignalPeriods & ")"

                PlotStudyAxis(GR, sngLowerLim, sngStudyHeight, sTxt)

                PlotMACDGuideLines(GR, sngLow, sngHigh, yProp, iPosn, sngStudyHeight)
            End If
        Catch ex As Exception
            ErrorLog(ex)
        End Try
    End Sub
    ''' <summary>
    ''' This routine takes the same argument order as PlotROCGuideLines, with the data high passed
    ''' first into sngHigh. PlotMACD and PlotMomentum both call it that way.
    ''' </summary>
    Private Sub PlotMACDGuideLines(ByRef GR As Graphics, ByVal sngHigh As Single, ByVal sngLow As Single, ByVal sngProp As Single, _
                                ByVal iPosn As Int16, ByVal sngStudyHeight As Single)
        Try
            Dim VLine, sngUpperLim, sngLowerLim, yLine As Single
            Dim Pen As Pen, Font As Font, sngGuideLine As Single
            Pen = New Pen(Color.FromArgb(150, Color.Gray.R, Color.Gray.G, Color.Gray.B))
            Font = New Font("Arial Narrow", 8, FontStyle.Regular)
            VLine = picchart.DisplayRectangle.Width - TotMgn.Right
            sngUpperLim = iPosn * sngStudyHeight
            sngLowerLim = (iPosn - 1) * sngStudyHeight
            ' This uses the same level loop as PlotROCGuideLines, with one level per whole unit
            ' across the range, each clamped into the band.
            For iLoop As Single = sngLow To sngHigh
                sngGuideLine = Min(Max((iLoop - sngHigh) * sngProp + (iPosn - 1) * sngStudyHeight, sngLowerLim), sngUpperLim)
                DrawGuideLine(GR, Format(iLoop, "#0"), Font, AxisBrushText, VLine, sngGuideLine - 8, Pen, sngGuideLine, _
                        sngLowerLim, sngUpperLim, False)
            Next iLoop
            ' Marks where a value of 0 maps. This line is not clamped to the band.
            sngGuideLine = ((-sngHigh) * sngProp) + ((iPosn - 1) * sngStudyHeight)
            GR.DrawLine(Pen, TotMgn.Left, sngGuideLine, VLine, sngGuideLine)
            Pen.Dispose()
            Font.Dispose()
        Catch ex As Exception
            ErrorLog(ex)
        End Try
    End Sub
#End Region
#Region "Stochastics"
    ''' <summary>
    ''' Draws the stochastic series on a fixed 0 to 100 scale. A Nothing series is computed from
    ''' ChartData with KPeriod and NPeriod and stored in m_Studies.Stoc.Data.
    ''' </summary>
    Private Sub PlotStochastics(ByVal Stoc() As Single, ByVal iPosn As Int16, ByVal sngStudyHeight As Single, _
                               ByRef GR As System.Drawing.Graphics)
        Try
            Dim SignalPrices() As Single

            If Stoc Is Nothing Then
                Stoc = objBL.CalcStochastics(ChartData, m_Studies.Stoc.KPeriod, m_Studies.Stoc.NPeriod)
                m_Studies.Stoc.Data = Stoc
            End If
            If Not Stoc Is Nothing Then
                Dim pen As Pen, i As Integer, yTmp As Single, yCurr As Single, yNew As Single, xNew As Single
                Dim yProp As Single, xProp As Single, xCurr As Single, totWidth As Single, sngUpperLim As Single _
                    , sngLowerLim As Single, sngGuideLine As Single
                yProp = sngStudyHeight / (-100)
                yCurr = (Stoc(StartDataPoint) - 100) * yProp + (iPosn - 1) * sngStudyHeight
                totWidth = picchart.DisplayRectangle.Width - TotMgn.Left - TotMgn.Right
                xProp = totWidth / (EndDataPoint - StartDataPoint + 1)
                xCurr = TotMgn.Left


                pen = New Pen(Color.FromArgb(150, Color.AliceBlue.R, Color.AliceBlue.G, Color.AliceBlue.B))
                'Draw the bottom separation line for the study
                If iPosn > 1 Then
                    GR.DrawLine(pen, TotMgn.Left, (iPosn - 1) * sngStudyHeight, _
                            totWidth + TotMgn.Left, (iPosn - 1) * sngStudyHeight)
                End If
                For i = StartDataPoint + 1 To Min(EndDataPoint, Stoc.GetUpperBound(0))
                    yNew = (Stoc(i) - 100) * yProp + (iPosn - 1) * sngStudyHeight
                    xNew = xCurr + xProp
                    ' The gap test here looks at the value, not the period: a segment is drawn
                    ' only when the previous point is above 0. Leading zeros, and any later zero
                    ' or negative point, leave a gap.
                    If (Stoc(i - 1)) > 0 Then
                        GR.DrawLine(pen, xCurr, yCurr, xNew, yNew)
                    End If
                    xCurr = xNew
                    yCurr = yNew
                Next

                sngLowerLim = (iPosn - 1) * sngStudyHeight
                pen.Dispose()
                Dim sngTmp As String = "Stochastics(" & m_Studies.Stoc.KPeriod & "," & m_Studies.Stoc.NPeriod & ")"
                PlotStudyAxis(GR, sngLowerLim, sngStudyHeight, sngTmp)
                ' Fixed bounds 100 and 0 are passed with the series' yProp.
                PlotStocGuideLines(GR, 100, 0, yProp, iPosn, sngStudyHeight)
            End If
        Catch ex As Exception
            ErrorLog(ex)
        End Try
    End Sub
    ''' <summary>
    ''' Labels 0 to 100 every 20, draws dashed lines at 20 and 80, and finishes with a line at 50.
    ''' </summary>
    Private Sub PlotStocGuideLines(ByRef GR As Graphics, ByVal sngHigh As Single, ByVal sngLow As Single, ByVal sngProp As Single, _
                                ByVal iPosn As Int16, ByVal sngStudyHeight As Single)
        Try
            Dim VLine, sngUpperLim, sngLowerLim, yLine As Single
            Dim Pen As Pen, Font As Font, sngGuideLine As Single

            Pen = New Pen(Color.FromArgb(150, Color.Gray.R, Color.Gray.G, Color.Gray.B))
            Font = New Font("Arial Narrow", 8, FontStyle.Regular)
            VLine = picchart.DisplayRectangle.Width - TotMgn.Right
            sngUpperLim = iPosn * sngStudyHeight
            sngLowerLim = (iPosn - 1) * sngStudyHeight
            ' The loop ignores sngLow and uses fixed bounds 0 and 100, while sngHigh still sets
            ' the mapping.
            For iLoop As Single = 0 To 100 Step 20
                sngGuideLine = Min(Max((iLoop - sngHigh) * sngProp + (iPosn - 1) * sngStudyHeight, sngLowerLim), sngUpperLim)
                If csmOpt_RightXAxis.Checked = True Then
                    GR.DrawString(Format(iLoop, "#0"), Font, AxisBrushText, VLine + 4, sngGuideLine - 8)
                End If
                If csmOpt_LeftXAxis.Checked = True Then
                    GR.DrawString(Format(iLoop, "#0"), Font, AxisBrushText, 2, sngGuideLine - 8)
                End If
                If iLoop = 20.0! Or iLoop = 80.0! Then
                    Pen.DashStyle = Drawing2D.DashStyle.Dash
                    GR.DrawLine(Pen, TotMgn.Left, sngGuideLine, VLine, sngGuideLine)
                End If

            Next iLoop
            ' The 50 line is not clamped and uses the pen as last set in the loop, which is dashed
            ' from level 20 on. With sngHigh 100, sngProp -0.8 and iPosn 2, it lands at (50 - 100)
            ' * -0.8 + 80 = 120.
            sngGuideLine = ((50 - sngHigh) * sngProp) + ((iPosn - 1) * sngStudyHeight)
            GR.DrawLine(Pen, TotMgn.Left, sngGuideLine, VLine, sngGuideLine)
            Pen.Dispose()
            Font.Dispose()
        Catch ex As Exception
            ErrorLog(ex)
        End Try
    End Sub
#End Region
#Region "On Balance Volume"
    ''' <summary>
    ''' Draws On Balance Volume from a Long series scaled to its own high and low. A Nothing series
    ''' is computed from ChartData without a period and stored in m_Studies.OBV.Data. Only the axis
    ''' label follows, with no guide levels.
    ''' </summary>
    Private Sub PlotOnBalVol(ByVal OBV() As Long, ByVal iPosn As Int16, ByVal sngStudyHeight As Single, _
                               ByRef GR As System.Drawing.Graphics)
        Try
            Dim sngLow As Long, sngHigh As Long
            If OBV Is Nothing Then
                OBV = objBL.CalcOBV(ChartData)
                m_Studies.OBV.Data = OBV
            End If
            ' The count argument is 1 because this study has no period, and the range is held in
            ' Long variables.
            GetHighLow(OBV, 1, sngLow, sngHigh)
            If Not OBV Is Nothing Then
                Dim pen As Pen, i As Integer, yTmp As Long, yCurr As Single, yNew As Single, xNew As Single
                Dim yProp As Single, xProp As Single, xCurr As Single, totWidth As Single, sngUpperLim As Single _
                    , sngLowerLim As Single, sngGuideLine As Single
                ' The Long range converts to Single for this division. Equal high and low give an
                ' infinite factor.
                yProp = sngStudyHeight / (sngHigh - sngLow)
                yCurr = ((OBV(StartDataPoint)) - sngLow) * yProp + (iPosn - 1) * sngStudyHeight
                totWidth = picchart.DisplayRectangle.Width - TotMgn.Left - TotMgn.Right
                xProp = totWidth / (EndDataPoint - StartDataPoint + 1)
                xCurr = TotMgn.Left


                pen = New Pen(Color.FromArgb(150, Color.AliceBlue.R, Color.AliceBlue.G, Color.AliceBlue.B))
                'Draw the bottom separation line for the study
                If iPosn > 1 Then
                    GR.DrawLine(pen, TotMgn.Left, (iPosn - 1) * sngStudyHeight, _
                            totWidth + TotMgn.Left, (iPosn - 1) * sngStudyHeight)
                End If
                For i = StartDataPoint + 1 To Min(EndDataPoint, OBV.GetUpperBound(0))
                    yNew = ((OBV(i)) - sngLow) * yProp + (iPosn - 1) * sngStudyHeight
                    xNew = xCurr + xProp
                    ' Segments starting from a zero balance are not drawn, but the
                    ' point position still moves on.
                    If (OBV(i - 1)) <> 0 Then
                        GR.DrawLine(pen, xCurr, yCurr, xNew, yNew)
                    End If
                    ' Each pass, drawn or not, appends one CRLF-ended line of xCurr, yCurr, xNew
                    ' and yNew to the form's sTxt1 text.
                    Me.sTxt1 = Me.sTxt1 & xCurr & "," & yCurr & "," & xNew & "," & yNew & vbCrLf
                    xCurr = xNew
                    yCurr = yNew
                Next

                sngLowerLim = (iPosn - 1) * sngStudyHeight
                pen.Dispose()
                Dim sngTmp As String = "On Balance Volume"
                PlotStudyAxis(GR, sngLowerLim, sngStudyHeight, sngTmp)
            End If
        Catch ex As Exception
            ErrorLog(ex)
        End Try
    End Sub
#End Region
#Region "Momentum"
    ''' <summary>
    ''' Draws momentum with period m_Studies.Mome.n, scaled to its own range like Price ROC. A
    ''' Nothing series is computed and stored in m_Studies.Mome.Data. Gaps come from zero values
    ''' rather than from the period.
    ''' </summary>
    Private Sub PlotMomentum(ByVal Momentum() As Single, ByVal iPosn As Int16, ByVal sngStudyHeight As Single, _
                                ByRef GR As System.Drawing.Graphics)
        Try
            Dim sngLow As Single, sngHigh As Single
            If Momentum Is Nothing Then
                Momentum = objBL.CalcMomentum(ChartData, m_Studies.Mome.n)
                m_Studies.Mome.Data = Momentum
            End If
            GetHighLow(Momentum, m_Studies.Mome.n, sngLow, sngHigh)
            If Not Momentum Is Nothing Then
                Dim pen As Pen, i As Integer, yTmp As Single, yCurr As Single, yNew As Single, xNew As Single
                Dim yProp As Single, xProp As Single, xCurr As Single, totWidth As Single, sngUpperLim As Single _
                    , sngLowerLim As Single, sngGuideLine As Single
                yProp = sngStudyHeight / (sngHigh - sngLow)
                yCurr = ((Momentum(StartDataPoint)) - sngLow) * yProp + (iPosn - 1) * sngStudyHeight
                totWidth = picchart.DisplayRectangle.Width - TotMgn.Left - TotMgn.Right
                xProp = totWidth / (EndDataPoint - StartDataPoint + 1)
                xCurr = TotMgn.Left


                pen = New Pen(Color.FromArgb(150, Color.AliceBlue.R, Color.AliceBlue.G, Color.AliceBlue.B))
                'Draw the bottom separation line for the study
                If iPosn > 1 Then
                    GR.DrawLine(pen, TotMgn.Left, (iPosn - 1) * sngStudyHeight, _
                            totWidth + TotMgn.Left, (iPosn - 1) * sngStudyHeight)
                End If
                For i = StartDataPoint + 1 To Min(EndDataPoint, Momentum.GetUpperBound(0))
                    yNew = ((Momentum(i)) - sngLow) * yProp + (iPosn - 1) * sngStudyHeight
                    xNew = xCurr + xProp
                    ' Segments starting from a zero momentum value are skipped in the
                    ' same way.
                    If (Momentum(i - 1)) <> 0 Then
                        GR.DrawLine(pen, xCurr, yCurr, xNew, yNew)
                    End If
                    xCurr = xNew
                    yCurr = yNew
                Next

                sngLowerLim = (iPosn - 1) * sngStudyHeight
                pen.Dispose()
                Dim sngTmp As String = "Momentum(" & m_Studies.Mome.n & ")"
                PlotStudyAxis(GR, sngLowerLim, sngStudyHeight, sngTmp)
                ' Momentum reuses the MACD guide routine, with its unit-step levels and its zero
                ' line.
                PlotMACDGuideLines(GR, sngLow, sngHigh, yProp, iPosn, sngStudyHeight)
            End If
        Catch ex As Exception
            ErrorLog(ex)
        End Try
    End Sub
#End Region
#Region "Settings menu navigation events"
    ''' <summary>
    ''' Writes m_SettingsData to file as the defaults. It is refreshed from the current chart
    ''' settings first only when m_bSaveSettingsOnClose is set; otherwise the settings already held
    ''' are written unchanged.
    ''' </summary>
    Private Sub SaveSettingsAsDefault()
        Try
            If m_bSaveSettingsOnClose Then
                m_SettingsData = GetCurrSettings()
            End If
            SaveDefValToFile(m_SettingsData)
        Catch ex As Exception
            ErrorLog(ex)
        End Try
    End Sub
    

#End Region

    
End Class
