' Draws the chart's axes, grid lines, time labels, open/ATP/previous-close lines and best-five
' bid/offer bars onto the Graphics surfaces passed in, and works out the price and volume scaling
' behind them. GetHighLow scans only the visible points StartDataPoint..EndDataPoint, writes raw
' and widened extremes into ChartInfo, and returns the widened range to GetChartAdjData, which
' turns it into pixel proportions. The plotting routines place everything through GetYPos, GetXPos
' and GetYPosVol and the shared TotMgn margins, and check the context-menu options before drawing.
' ZoomIn and ZoomOut change the visible range and then call ReDrawChart. Each method catches its
' exceptions and passes them to ErrorLog.
Imports System.Math
Imports PriceCharts.mdlCommonFunctions
Imports PriceCharts.mdlSettings

Partial Public Class frmChart
    Inherits System.Windows.Forms.Form

#Region " Declarations & Variables "

    ''' <summary>
    ''' Five bid and five offer levels, each with a Price and Qty, read by PlotBest5 at indexes 0 to
    ''' 4.
    ''' </summary>
    Private Best5 As stBest5BO

    ''' <summary>
    ''' Brush for the value labels on both the price and the volume axes.
    ''' </summary>
    Private AxisBrushText As Brush      'Axis Text

#End Region

#Region " Subs & Functions "

#Region " Axis & Margin "

    ''' <summary>
    ''' Draw Axis and defines the Y Axis Margin
    ''' </summary>
    ''' <param name="GR"></param>
    ''' <param name="sngChartHeight"></param>
    ''' <remarks></remarks>
    Private Sub PlotPriceAxis(ByRef GR As Graphics, ByVal sngChartHeight As Single)

        Try

            ' Alpha 150 makes the axis line and its tick marks semi-transparent over the
            ' configured axis colour.
            Dim PenAxisLine As New Pen(Color.FromArgb(150, m_ChartColor.AxisLine.R, m_ChartColor.AxisLine.G, m_ChartColor.AxisLine.B))
            Dim sngAxisValue As Single
            Dim FontAxisValue As Font
            Dim intYMajor As Short
            Dim intXStart As Single
            Dim sngYHt As Single
            Dim sngHigh As Single
            Dim sngLow As Single
            Dim sngDiffHighLow As Single
            Dim sngGap As Single
            Dim sngStart As Single
            Dim sngEnd As Single
            Dim sngIncr As Single
            Dim sngYPos As Single

            ' intXStart is set only here, and every later use of it sits under the same right-axis
            ' check.
            If csmOpt_RightXAxis.Checked = True Then
                intXStart = picchart.DisplayRectangle.Width - TotMgn.Right
                '************ Drawing Right Side Axis Line
                GR.DrawLine(PenAxisLine, intXStart, TotMgn.Top, intXStart, picchart.DisplayRectangle.Height + TotMgn.Top)
            End If

            If csmOpt_LeftXAxis.Checked = True Then
                '************ Drawing Left Side Axis Line
                GR.DrawLine(PenAxisLine, TotMgn.Left, TotMgn.Top, TotMgn.Left, picchart.DisplayRectangle.Height + TotMgn.Top)
            End If

            '************ Calculation of High and Low
            If ChartInfo.High > 100 Then
                ' Prices above 100 are floored to whole units, so a high of 152.7 becomes 152.
                sngHigh = Int(ChartInfo.High)
                sngLow = Int(ChartInfo.Low)

            ElseIf ChartInfo.High > 10 Then
                ' Prices from 10 to 100 are floored to a 0.5 step, so 47.8 becomes Int(95.6) * 0.5
                ' = 47.5.
                sngHigh = Int(ChartInfo.High / 0.5) * 0.5
                sngLow = Int(ChartInfo.Low / 0.5) * 0.5
            Else
                ' Prices of 10 or less are floored to a 0.01 step.
                sngHigh = Int(ChartInfo.High / 0.01) * 0.01
                sngLow = Int(ChartInfo.Low / 0.01) * 0.01
            End If

            ' Forcing the range to at least 1 keeps the gap, and so the loop step, positive; a
            ' high of 5.23 and a low of 5.10 give a range of 1.
            sngDiffHighLow = Math.Max(sngHigh - sngLow, 1.0F)

            '************ Drawing X axis line for Right and Left
            intYMajor = Math.Max(Int(sngChartHeight / 80), 1.0F)

            ' intYMajor allows one label per 80 px of chart height, with a minimum of 1. A 400 px
            ' chart gets 5 labels, and a range of 20 then gives a gap of 20 / 4 = 5. With only one
            ' label the gap is the whole range.
            If intYMajor = 1 Then
                sngGap = sngDiffHighLow
            Else
                sngGap = Math.Max(sngDiffHighLow / (intYMajor - 1), 1.0F)
            End If

            FontAxisValue = New Font("Arial Narrow", 8, FontStyle.Regular)

            'axis values
            sngStart = sngLow
            sngEnd = sngHigh
            sngIncr = sngGap

            ' Labels run from the floored low in steps of the gap and never pass the floored high.
            ' When the real range is below 1 the gap is at least 1, so only the low is labelled.
            ' Each Y is clamped between 7 and the chart height plus margins less 6, so text drawn
            ' 8 px above the tick stays inside the picture.
            For sngAxisValue = sngStart To sngEnd Step sngIncr

                'axis line Y value
                sngYPos = Min(Max(GetYPos(sngAxisValue), 7.0F), sngChartHeight + TotMgn.Top + TotMgn.Bottom - 6)

                If csmOpt_RightXAxis.Checked = True Then
                    ' The label sits 4 px right of the axis and 8 px above the tick, and the tick
                    ' is a 4 px stroke across the axis line.
                    GR.DrawString(Format(sngAxisValue, "#0.00"), FontAxisValue, AxisBrushText, intXStart + 4, sngYPos - 8)
                    GR.DrawLine(PenAxisLine, intXStart - 2, sngYPos, intXStart + 2, sngYPos)
                End If

                If csmOpt_LeftXAxis.Checked = True Then
                    'also repeat y axis value towards the left
                    GR.DrawString(Format(sngAxisValue, "#0.00"), FontAxisValue, AxisBrushText, 2, sngYPos - 8)
                    ' The left label starts at x = 2, inside the left margin, and the tick crosses
                    ' the left axis line.
                    GR.DrawLine(PenAxisLine, TotMgn.Left - 2, sngYPos, TotMgn.Left + 2, sngYPos)
                End If
            Next

            Dim PenClose As New Pen(Color.FromArgb(150, Color.Gray.R, Color.Gray.G, Color.Gray.B))
            Dim BrushClose As Brush
            Dim FontClose As Font
            Dim sngClose As Single

            ' The closing value is drawn in the last-traded-price colour, so it stands out from
            ' the regular axis labels.
            BrushClose = New SolidBrush(m_ChartColor.LTP)
            FontClose = New Font("Arial Narrow", 8, FontStyle.Regular)

            ' The close of the last visible point is placed with the same clamping as the axis
            ' labels.
            sngClose = ChartData(EndDataPoint).sngClose
            sngYPos = Min(Max(GetYPos(sngClose), 7.0F), sngChartHeight + TotMgn.Top + TotMgn.Bottom - 6)

            If csmOpt_RightXAxis.Checked = True Then
                GR.DrawString(Format(sngClose, "#0.00"), FontClose, BrushClose, intXStart + 4, sngYPos - 8)
                GR.DrawLine(PenAxisLine, intXStart - 2, sngYPos, intXStart + 2, sngYPos)
            End If

            If csmOpt_LeftXAxis.Checked = True Then
                GR.DrawString(Format(sngClose, "#0.00"), FontClose, BrushClose, 2, sngYPos - 8)
                GR.DrawLine(PenAxisLine, TotMgn.Left - 2, sngYPos, TotMgn.Left + 2, sngYPos)

            End If

            PenAxisLine.Dispose()
            FontAxisValue.Dispose()
            PenClose.Dispose()
            BrushClose.Dispose()
            FontClose.Dispose()
        Catch ex As Exception
            ErrorLog(ex)
        End Try
    End Sub

    ''' <summary>
    ''' Draws date or time labels along the strip under the chart. The first and last visible points
    ''' are always candidates for a label, and hour or year changes are labelled in between.
    ''' </summary>
    Private Sub PlotTimeAxis(ByRef GRTime As Graphics)

        Try

            Dim PenAxisLine As New Pen(Color.FromArgb(150, Color.Gray.R, Color.Gray.G, Color.Gray.B))
            Dim BrushAxisValue As Brush
            Dim FontAxisValue As Font
            Dim intXGrid As Integer
            Dim I As Integer
            Dim sngXStart As Single
            Dim sngXPos As Single

            ' BrushText is borrowed rather than created here, so only the pen and font are
            ' disposed below.
            BrushAxisValue = BrushText
            ' A line along the top edge separates the time strip from the chart.
            GRTime.DrawLine(PenAxisLine, 0, 0, picTime.Width, 0)

            FontAxisValue = New Font("Arial Narrow", 8, FontStyle.Regular)

            sngXStart = TotMgn.Left

            ' For intraday data a label is drawn at each hour change. intXGrid is the minimum
            ' distance from the left margin before a label is drawn; it rises from 20 to 26 after
            ' the first hour change.
            If Chart = eChart.IntraDay Then
                intXGrid = 20

                'plot first day front
                GRTime.DrawString(Format(ChartData(StartDataPoint).dtmDateTime, "h:mm"), FontAxisValue, BrushAxisValue, TotMgn.Left, -1)

                For I = StartDataPoint + 1 To EndDataPoint
                    ' An hour change is detected by comparing the 12-hour "hh" text of
                    ' neighbouring points.
                    If Format(ChartData(I).dtmDateTime, "hh") <> Format(ChartData(I - 1).dtmDateTime, "hh") Then
                        sngXPos = GetXPos(I)
                        ' The distance is measured from sngXStart, which stays at the left margin
                        ' throughout the loop.
                        If sngXPos - sngXStart > intXGrid Then GRTime.DrawString(Format(ChartData(I).dtmDateTime, "h:mm"), FontAxisValue, BrushAxisValue, sngXPos, -1)
                        intXGrid = 26
                    End If
                    ' The loop stops at the first point whose hour matches the last point's hour.
                    ' If the last bar is at 15:20, nothing is labelled after the first bar in hour
                    ' 15.
                    If Hour(ChartData(I).dtmDateTime) = Hour(ChartData(EndDataPoint).dtmDateTime) Then Exit For
                Next

                'plot last day rear
                sngXPos = picchart.DisplayRectangle.Width - TotMgn.Right
                ' The end time is drawn 10 px left of the right-margin line, and only if that
                ' position is more than intXGrid from the left margin.
                If sngXPos - sngXStart > intXGrid Then GRTime.DrawString(Format(ChartData(EndDataPoint).dtmDateTime, "h:mm"), FontAxisValue, BrushAxisValue, sngXPos - 10, -1)

            ElseIf Chart = eChart.EoD Then
                ' For end-of-day data the first point gets a full date, year changes get only the
                ' year, and the loop stops at the first point in the last point's year.
                intXGrid = 24

                'plot first day front
                GRTime.DrawString(Format(ChartData(StartDataPoint).dtmDateTime, "ddMMMyyyy"), FontAxisValue, BrushAxisValue, TotMgn.Left, -1)

                For I = StartDataPoint + 1 To EndDataPoint
                    If Format(ChartData(I).dtmDateTime, "yyyy") <> Format(ChartData(I - 1).dtmDateTime, "yyyy") Then
                        sngXPos = GetXPos(I)
                        If sngXPos - sngXStart > intXGrid Then GRTime.DrawString(Format(ChartData(I).dtmDateTime, "yyyy"), FontAxisValue, BrushAxisValue, sngXPos, -1)
                    End If
                    If Year(ChartData(I).dtmDateTime) = Year(ChartData(EndDataPoint).dtmDateTime) Then Exit For
                Next

                'plot last day rear
                sngXPos = picchart.DisplayRectangle.Width - GRTime.MeasureString(Format(ChartData(EndDataPoint).dtmDateTime, "ddMMMyyyy"), FontAxisValue).Width
                ' Subtracting the measured text width from the picture width makes the last date
                ' end at the right edge.
                If sngXPos - sngXStart > intXGrid Then GRTime.DrawString(Format(ChartData(EndDataPoint).dtmDateTime, "ddMMMyyyy"), FontAxisValue, BrushAxisValue, sngXPos, -1)
            End If
            PenAxisLine.Dispose()
            FontAxisValue.Dispose()

        Catch ex As Exception
            ErrorLog(ex)
        End Try
    End Sub

#End Region

#Region " OAP Lines and Best 5 BO "

    ''' <summary>
    ''' Plot Best 5 Bid Offer Figures
    ''' </summary>
    ''' <param name="GR"></param>
    ''' <remarks></remarks>
    Private Sub PlotBest5(ByRef GR As Graphics)
        Dim PenOCG, PenORG As Pen
        Dim intBOMaxQty As Integer
        Dim sngEndX, sngStrtX, sngRightX As Single
        Dim sngYPos As Single
        Dim intCtr As Integer
        Dim sngLen As Single

        Try
            ' Depth bars are drawn only for intraday charts when the option is checked.
            If Chart = eChart.IntraDay Then

                If csmOpt_ShowBest5BO.Checked = True Then
                    PenOCG = New Pen(Color.FromArgb(120, ChartColor.TickUp.R, ChartColor.TickUp.G, ChartColor.TickUp.B))
                    PenORG = New Pen(Color.FromArgb(120, ChartColor.TickDown.R, ChartColor.TickDown.G, ChartColor.TickDown.B))

                    ' sngEndX is the plot width between the margins, and sngRightX is the x of the
                    ' right-margin edge where every bar ends.
                    sngEndX = picchart.DisplayRectangle.Width - TotMgn.Left - TotMgn.Right
                    sngRightX = sngEndX + TotMgn.Left
                    intBOMaxQty = GetMaxBOQty()

                    ' A maximum quantity below 1 would make the scale divide by zero or go
                    ' negative, so no bars are drawn then.
                    If intBOMaxQty >= 1 Then
                        ' The quantity from GetMaxBOQty maps to a bar 10% of the plot width. With
                        ' a 600 px plot and a maximum of 2000, each unit is 0.03 px, so a quantity
                        ' of 1000 draws 30 px.
                        sngLen = sngEndX * 0.1 / intBOMaxQty
                        For intCtr = 0 To 4
                            sngYPos = GetYPos(Best5.Bid(intCtr).Price)
                            ' Bars grow leftwards from the right edge at each level's price. Bids
                            ' use the TickUp colour and offers the TickDown colour.
                            sngStrtX = sngRightX - (Best5.Bid(intCtr).Qty * sngLen)
                            GR.DrawLine(PenOCG, sngStrtX, sngYPos, sngRightX, sngYPos)

                            sngYPos = GetYPos(Best5.Offer(intCtr).Price)
                            sngStrtX = sngRightX - (Best5.Offer(intCtr).Qty * sngLen)
                            GR.DrawLine(PenORG, sngStrtX, sngYPos, sngRightX, sngYPos)
                        Next
                    End If
                    ' The pens are created only inside this branch, so they are disposed here too.
                    PenOCG.Dispose()
                    PenORG.Dispose()

                End If
            End If

        Catch ex As Exception
            ErrorLog(ex)
        End Try

    End Sub

    ''' <summary>
    ''' Plot Open, ATP, Prev Close Line
    ''' </summary>
    ''' <param name="GR"></param>
    ''' <remarks></remarks>
    Private Sub PlotOAPLines(ByRef GR As Graphics)
        Dim PenOAP As Pen
        Dim sngYPos As Single
        Try
            If csmOpt_ShowLines.Checked = True Then
                ' One pen is reused for all three lines, and only its dash style changes: dashed
                ' for open, dotted for ATP, and solid for previous close.
                PenOAP = New Pen(Color.FromArgb(100, m_ChartColor.OAPLine.R, m_ChartColor.OAPLine.G, m_ChartColor.OAPLine.B))

                PenOAP.DashStyle = Drawing2D.DashStyle.Dash
                sngYPos = GetYPos(ChartInfoDisp.Open)
                GR.DrawLine(PenOAP, TotMgn.Left, sngYPos, picchart.DisplayRectangle.Width - TotMgn.Right, sngYPos)

                PenOAP.DashStyle = Drawing2D.DashStyle.Dot
                sngYPos = GetYPos(ChartInfoDisp.ATP)
                GR.DrawLine(PenOAP, TotMgn.Left, sngYPos, picchart.DisplayRectangle.Width - TotMgn.Right, sngYPos)

                PenOAP.DashStyle = Drawing2D.DashStyle.Solid
                sngYPos = GetYPos(ChartInfoDisp.PrevClose)
                GR.DrawLine(PenOAP, TotMgn.Left, sngYPos, picchart.DisplayRectangle.Width - TotMgn.Right, sngYPos)
                PenOAP.Dispose()

            End If

        Catch ex As Exception
            ErrorLog(ex)
        End Try
    End Sub

#End Region

#Region " Grid, Vol Axis, Highest Low "

    ''' <summary>
    ''' Plot Light Gray Dotted Gridlines
    ''' </summary>
    ''' <param name="GR"></param>
    ''' <remarks></remarks>
    Private Sub PlotGridLines(ByRef GR As Graphics, ByRef GRVol As Graphics)
        Dim PenGrid As Pen
        Dim sngStrt As Single
        Dim sngEnd As Single

        Try
            ' The pen is built only when at least one grid direction is enabled.
            If csmOpt_ShowHGrid.Checked = True Or csmOpt_ShowVGrid.Checked = True Then

                PenGrid = New Pen(Color.FromArgb(130, m_ChartColor.GridLine.R, m_ChartColor.GridLine.G, m_ChartColor.GridLine.B))
                PenGrid.DashStyle = Drawing2D.DashStyle.Custom
                ' The pattern is a long dash followed by two dots, with lengths scaled by the pen
                ' width.
                PenGrid.DashPattern = {5, 5, 1, 5, 1, 5}

                If csmOpt_ShowVGrid.Checked = True Then
                    '************ Vertical Gridlines in the chart and volume picture boxes
                    sngStrt = 80 + TotMgn.Left
                    sngEnd = picchart.DisplayRectangle.Width - TotMgn.Right
                    For sngXPos As Single = sngStrt To sngEnd Step 80
                        GR.DrawLine(PenGrid, sngXPos, TotMgn.Top, sngXPos, picchart.DisplayRectangle.Height - TotMgn.Bottom)
                        GRVol.DrawLine(PenGrid, sngXPos, 0, sngXPos, picVolume.DisplayRectangle.Height)
                    Next
                End If

                If csmOpt_ShowHGrid.Checked = True Then
                    '************ Horizontal Gridlines in the chart picture boxes only
                    sngStrt = 80 + TotMgn.Top
                    sngEnd = picchart.DisplayRectangle.Height - TotMgn.Bottom
                    For sngYPos As Single = sngStrt To sngEnd Step 80
                        GR.DrawLine(PenGrid, TotMgn.Left, sngYPos, picchart.DisplayRectangle.Width - TotMgn.Right, sngYPos)
                    Next
                End If
                PenGrid.Dispose()

            End If

        Catch ex As Exception
            ErrorLog(ex)
        End Try
    End Sub

    '---New Subs and Functions For Price Chart Studies---
    Private Sub PlotGridLinesInStudies(ByRef GR As Graphics)
        Dim PenGrid As Pen

        Try
            ' Only vertical lines are drawn here, at the same x positions as PlotGridLines, so the
            ' studies pane lines up with the chart above it.
            If csmOpt_ShowVGrid.Checked = True Then

                PenGrid = New Pen(Color.FromArgb(130, Color.DarkGray.R, Color.DarkGray.G, Color.DarkGray.B))

                PenGrid.DashStyle = Drawing2D.DashStyle.Custom
                PenGrid.DashPattern = {5, 5, 1, 5, 1, 5}

                For sngXPos As Single = 80 + TotMgn.Left To picchart.DisplayRectangle.Width - TotMgn.Right Step 80
                    GR.DrawLine(PenGrid, sngXPos, 0, sngXPos, picStudies.DisplayRectangle.Height)
                Next
                PenGrid.Dispose()
            End If

        Catch ex As Exception
            ErrorLog(ex)
        End Try
    End Sub

    ''' <summary>
    ''' Plot Y Axis for Volume Chart
    ''' </summary>
    ''' <param name="GRVol"></param>
    ''' <param name="lVol"></param>
    ''' <param name="sngPropVol"></param>
    ''' <remarks></remarks>
    Private Sub PlotVolumeAxis(ByRef GRVol As Graphics, ByVal lVol As Long, ByVal sngPropVol As Single)
        Dim PenAxisLine As Pen
        Dim sngVolStart As Long
        Dim sngVolIncr As Long
        Dim lVolAxisVal As Long
        Dim FontAxisValue As Font
        Dim shtYMajor As Short
        Dim intDivisor As Integer
        Dim sngAxisVal As Single
        Dim sngYPos As Single
        Dim sngXPos As Single
        Try
            ' Nothing is drawn unless the volume chart is enabled and its picture is visible.
            If DisplayVolumeChart And picVolume.Visible Then
                PenAxisLine = New Pen(Color.FromArgb(150, Color.Gray.R, Color.Gray.G, Color.Gray.B))
                If csmOpt_RightXAxis.Checked = True Then
                    ' sngXPos is set only when the right axis is checked, matching the guard on
                    ' its later use in the loop.
                    sngXPos = picchart.DisplayRectangle.Width - TotMgn.Right
                    GRVol.DrawLine(PenAxisLine, sngXPos, TotMgn.Top, sngXPos, picVolume.DisplayRectangle.Height - TotMgn.Bottom)
                End If
                If csmOpt_LeftXAxis.Checked = True Then
                    GRVol.DrawLine(PenAxisLine, TotMgn.Left, TotMgn.Top, TotMgn.Left, picVolume.DisplayRectangle.Height - TotMgn.Bottom)
                End If

                sngVolStart = lVol - 0
                ' One label is allowed per 50 px of volume-picture height.
                shtYMajor = Int(picVolume.DisplayRectangle.Height / 50)
                ' With one label or fewer, the step equals the maximum volume, so only 0 and lVol
                ' are labelled. Otherwise, a 200 px picture gives 4 labels, and lVol = 90000 gives
                ' steps of 30000.
                If shtYMajor <= 1 Then
                    sngVolIncr = sngVolStart
                Else
                    sngVolIncr = Max((sngVolStart / (shtYMajor - 1)), 1.0)
                End If

                'determine divisor for value
                intDivisor = Pow(10, lVol.ToString.Length - 6)
                ' The divisor is 10 raised to the digit count less 6. Volumes under 6 digits give
                ' a fraction such as 0.1, which becomes 0 as an Integer and is reset to 1. An
                ' 8-digit volume like 12345678 gives 100, so its label shows 123457.
                If intDivisor = 0 Then intDivisor = 1

                'volume text in front
                FontAxisValue = New Font("Arial Narrow", 8, FontStyle.Regular)
                ' The "Vol*" caption appears only when the labels are scaled down.
                If intDivisor > 1 Then GRVol.DrawString("Vol*" & intDivisor.ToString, FontAxisValue, AxisBrushText, TotMgn.Left + 10, 5)

                'draw vertical axis line
                For lVolAxisVal = 0 To lVol Step sngVolIncr
                    'axis line Y value
                    sngAxisVal = Max(GetYPosVol(lVolAxisVal, lVol, sngPropVol), 7.0F)
                    ' The Y from GetYPosVol is kept between 7 and the picture height less 6, so
                    ' labels drawn 8 px above stay visible.
                    sngYPos = Min(sngAxisVal, picVolume.DisplayRectangle.Height - 6)

                    'axis value
                    If csmOpt_RightXAxis.Checked = True Then
                        ' The "#0" format rounds the scaled volume to a whole number.
                        GRVol.DrawString(Format(lVolAxisVal / intDivisor, "#0"), FontAxisValue, AxisBrushText, sngXPos + 4, sngYPos - 8)
                        GRVol.DrawLine(PenAxisLine, sngXPos - 2, sngYPos, sngXPos + 2, sngYPos)
                    End If

                    If csmOpt_LeftXAxis.Checked = True Then
                        'also repeat y axis value towards the left
                        GRVol.DrawString(Format(lVolAxisVal / intDivisor, "#0"), FontAxisValue, AxisBrushText, 2, sngYPos - 8)
                        GRVol.DrawLine(PenAxisLine, TotMgn.Left - 2, sngYPos, TotMgn.Left + 2, sngYPos)
                    End If
                Next
                PenAxisLine.Dispose()
                FontAxisValue.Dispose()
            End If

        Catch ex As Exception
            ErrorLog(ex)
        End Try
    End Sub

    ''' <summary>
    ''' Calculates high, low and vol of ChartData array
    ''' </summary>
    ''' <remarks></remarks>
    Private Structure stChartAdjData
        Public High As Single
        Public Low As Single
        Public Prop As Single       'Entire Height - upper and lower margins Divided by Difference Between "Adjusted Highest High" and "Adjusted Lowest Low"
        ''' <summary>
        ''' Volume-picture height divided by the highest visible volume.
        ''' </summary>
        Public PropVol As Single
        Public XAxisGap As Single 'Width Divided by count of data for respective curve
        ''' <summary>
        ''' Highest volume among the visible points, raised to 1 when all are zero.
        ''' </summary>
        Public Vol As Long
    End Structure

    ''' <summary>
    ''' Returns the scaling values the plotting methods use, worked out from the current picture
    ''' sizes and margins.
    ''' </summary>
    Private Function GetChartAdjData() As stChartAdjData

        Dim ChartAdjData As stChartAdjData
        Dim sngHeight As Single
        Dim sngWidth As Single

        Try

            ' The High and Low returned here are the widened drawing values, not the raw extremes
            ' stored in ChartInfo.High and ChartInfo.Low.
            GetHighLow(ChartData, ChartAdjData.High, ChartAdjData.Low, ChartAdjData.Vol)

            'Set Proportion for Chart & Volume and X Axis Gap
            sngHeight = picchart.DisplayRectangle.Height - TotMgn.Top - TotMgn.Bottom
            ' Low - High is negative, so Prop maps higher prices to smaller Y values, which places
            ' them further up. A 300 px plot over 100 to 110 gives -30 px per unit.
            ChartAdjData.Prop = sngHeight / (ChartAdjData.Low - ChartAdjData.High)
            ' GetHighLow never returns a volume of 0, so this divisor is at least 1.
            ChartAdjData.PropVol = (picVolume.Height / ChartAdjData.Vol)
            sngWidth = picchart.DisplayRectangle.Width - TotMgn.Left - TotMgn.Right
            ' Width per visible point: a 600 px plot with 120 points gives 5 px.
            ChartAdjData.XAxisGap = (sngWidth / (EndDataPoint - StartDataPoint + 1))

            Return ChartAdjData

        Catch ex As Exception
            ErrorLog(ex)
        End Try
    End Function

    ''' <summary>
    ''' Scans the visible points for the highest high, lowest low and highest volume, and records
    ''' the open, close and raw extremes in ChartInfo. It then widens narrow ranges before returning
    ''' them and storing them as DrawHigh and DrawLow.
    ''' </summary>
    Private Sub GetHighLow(ByVal ChartData() As stChartData, ByRef sngHigh As Single, ByRef sngLow As Single, ByRef lHighVol As Long)
        Dim intDataPtCounter As Integer
        Dim sngM As Single
        Dim sngGap As Single

        Try
            sngHigh = ChartData(StartDataPoint).sngHigh
            sngLow = ChartData(StartDataPoint).sngLow
            lHighVol = ChartData(StartDataPoint).lVol
            ChartInfo.Open = ChartData(StartDataPoint).sngOpen

            '************ Getting Highest High and Lowest Low
            For intDataPtCounter = StartDataPoint + 1 To EndDataPoint
                If ChartData(intDataPtCounter).sngHigh > sngHigh Then sngHigh = ChartData(intDataPtCounter).sngHigh
                If ChartData(intDataPtCounter).sngLow < sngLow Then sngLow = ChartData(intDataPtCounter).sngLow
                If ChartData(intDataPtCounter).lVol > lHighVol Then lHighVol = ChartData(intDataPtCounter).lVol
            Next
            ' A zero maximum volume is raised to 1 so the volume proportion never divides by zero.
            If lHighVol = 0 Then lHighVol = 1

            '************ Getting Highest High and Lowest Low for drawing
            ChartInfo.High = sngHigh
            ChartInfo.Low = sngLow
            ChartInfo.Close = ChartData(EndDataPoint).sngClose
            sngM = (sngHigh + sngLow) / 2

            'If Range between Highest High and the Lowest Low is less than 1% 
            If ((sngHigh - sngLow) / sngM) < 0.01 Then
                ' A range under 1% of the midpoint is replaced by ±0.5% around it, rounded to
                ' 0.05. For a high of 40.1 and a low of 40.0, M is 40.05, giving 40.25 and 39.85.
                sngHigh = Round((sngM * 1.005) / 0.05, 0) * 0.05
                sngLow = Round((sngM * 0.995) / 0.05, 0) * 0.05
            End If

            'Upper and Lower shall be extended by fraction which is not shown from Average (M)
            'If more than 0.55 then M will be added to 0.05 and rounded Else Value less 0.05 will be added
            If (sngHigh - sngLow) < 1 Then
                ' Ranges under 1 are padded equally on both sides. For a high of 9.8 and a low of
                ' 9.2, M is 9.5 and the gap is Round(0.7 / 2 / 0.05) * 0.05 = 0.35, giving 10.15
                ' and 8.85. For 40.25 and 39.85 the gap is 0.4, giving 40.65 and 39.45.
                sngGap = Round((1 - (sngHigh - sngM)) / 2 / 0.05, 0) * 0.05
                sngHigh = sngHigh + sngGap
                sngLow = sngLow - sngGap
            End If

            ' The widened values are also returned through the ByRef parameters.
            ChartInfo.DrawHigh = sngHigh
            ChartInfo.DrawLow = sngLow
        Catch ex As Exception
            ErrorLog(ex)

        End Try
    End Sub

    ''' <summary>
    ''' Scans from index n to the end of the array. Both extremes start at aData(n), and the ElseIf
    ''' is enough because the low can never exceed the high.
    ''' </summary>
    Private Sub GetHighLow(ByVal aData() As Single, ByVal n As Short, ByRef sngHigh As Single, ByRef sngLow As Single)
        Dim intDataPtCounter As Integer

        Try
            sngHigh = aData(n)
            sngLow = aData(n)

            '************ Getting Highest High and Lowest Low
            For intDataPtCounter = n To aData.GetUpperBound(0)
                If aData(intDataPtCounter) > sngHigh Then
                    sngHigh = aData(intDataPtCounter)
                ElseIf aData(intDataPtCounter) < sngLow Then
                    sngLow = aData(intDataPtCounter)
                End If
            Next
        Catch ex As Exception
            ErrorLog(ex)

        End Try
    End Sub

    ''' <summary>
    ''' Same scan as the Single overload, for Long arrays.
    ''' </summary>
    Private Sub GetHighLow(ByVal aData() As Long, ByVal n As Short, ByRef sngHigh As Long, ByRef sngLow As Long)
        Dim intDataPtCounter As Integer

        Try
            sngHigh = aData(n)
            sngLow = aData(n)

            '************ Getting Highest High and Lowest Low
            For intDataPtCounter = n To aData.GetUpperBound(0)
                If aData(intDataPtCounter) > sngHigh Then
                    sngHigh = aData(intDataPtCounter)
                ElseIf aData(intDataPtCounter) < sngLow Then
                    sngLow = aData(intDataPtCounter)
                End If
            Next
        Catch ex As Exception
            ErrorLog(ex)

        End Try
    End Sub

#End Region

    ''' <summary>
    ''' Set the color of curve/bar based on previous and current close
    ''' </summary>
    ''' <param name="PrevClose"></param>
    ''' <param name="CurrClose"></param>
    ''' <returns>Color of curve/bar</returns>
    ''' <remarks></remarks>
    Private Function GetLineColor(ByVal PrevClose As Single, ByVal CurrClose As Single) As Color

        Try
            ' A rise from PrevClose to CurrClose returns ChartColor.TickDown. A fall or an
            ' unchanged close returns TickUp.
            If PrevClose < CurrClose Then
                Return ChartColor.TickDown
            Else
                Return ChartColor.TickUp
            End If
        Catch ex As Exception
            ErrorLog(ex)
        End Try
    End Function

    ''' <summary>
    ''' Zooms in the chart by increasing the start datapoint (OHLC bar)
    ''' </summary>
    ''' <remarks></remarks>
    Private Sub ZoomIn()
        Dim shtStep As Short
        Try
            ' The step is 10% of the visible span, converted to Short. A span of 200 moves the
            ' start forward by 20. A span of 4 gives 0.4, which rounds to 0, so the view stops
            ' narrowing.
            shtStep = (EndDataPoint - StartDataPoint) * 0.1
            StartDataPoint += shtStep
            ReDrawChart()
        Catch ex As Exception
            ErrorLog(ex)
        End Try
    End Sub

    ''' <summary>
    ''' Zooms out the chart by decreasing the start and increasing the end datapoint
    ''' </summary>
    ''' <remarks></remarks>
    Private Sub ZoomOut()
        Dim shtStep As Short
        Try
            ' The step is about one ninth of the span, rounded up. A span of 180 gives 20, so the
            ' start moves back 20 and the end forward 20, clamped to the first and last ChartData
            ' indexes.
            shtStep = Ceiling((EndDataPoint - StartDataPoint) * 0.111111)
            StartDataPoint = Max(StartDataPoint - shtStep, 0)
            EndDataPoint = Min(EndDataPoint + shtStep, UBound(ChartData))
            ReDrawChart()
        Catch ex As Exception
            ErrorLog(ex)
        End Try
    End Sub

#End Region

End Class
