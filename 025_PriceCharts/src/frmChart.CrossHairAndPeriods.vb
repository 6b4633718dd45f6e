' Converts between pixel positions on the price chart and data points, times and prices, and uses
' those conversions to draw the cross-hair, the status strip and the price-level tooltip. It also
' regroups intraday tick data into bars of a chosen number of minutes, recalculates the enabled
' studies and redraws the chart. It keeps the five best bid and offer levels as well. All of this
' shares form state: TickData, ChartData, StartDataPoint and EndDataPoint for the visible range,
' TotMgn for the plot margins and ChartInfo for the drawn price range. The margins must be set
' before any position is converted, and after a regroup ChartData must be replaced before studies
' are recalculated and the chart is redrawn.
Imports C1.Win.C1FlexGrid
Imports System.Threading.Thread
Imports System.Net.Sockets

Partial Public Class frmChart
    Inherits System.Windows.Forms.Form

#Region " Private groupings around areas in the stockchart control "

#Region " Drawing of the Chart - Methods "
    ''' <summary>
    ''' A new bar opens when a tick's minute of day is at least iInterval past the minute that
    ''' opened the current bar; otherwise the tick is merged into that bar. Example with interval 5:
    ''' ticks at 09:15, 09:17 and 09:20 are minutes 555, 557 and 560, giving a bar at 555 that takes
    ''' in 557 and a new bar at 560. Interval 0 makes each tick its own bar. With no ticks, one
    ''' default element is returned. The method also moves StartDataPoint and EndDataPoint onto the
    ''' new array.
    ''' </summary>
    Private Function GroupTickDataByInterval(ByVal pTickData() As stChartData, ByVal iInterval As Integer) As stChartData()
        Try
            Dim rTickData(0) As stChartData
            Dim iInd = -1, iTotMin, iLastTotMin As Integer
            Dim dtmStartRange As DateTime

            ' The time of the first visible point is read from the data that is current before
            ' regrouping, so the caller must assign the result to ChartData only after this
            ' returns.
            If ChartData Is Nothing Then
                dtmStartRange = TickData(StartDataPoint).dtmDateTime
            Else
                dtmStartRange = ChartData(StartDataPoint).dtmDateTime
            End If
            ' We need to change the start and end datapoint based upon the interval
            ' Changed on 06/Mar/07 to ensure correct locn of start & end dp
            ' without this correction some studies will not be calculated when the chartinfo changes
            For iCtr = 0 To pTickData.Length - 1
                ' Int drops the seconds, so 09:15:40 and 09:15:05 both count as minute 555.
                iTotMin = Int(pTickData(iCtr).dtmDateTime.TimeOfDay.TotalMinutes)
                ' The start time must match exactly. iInd is advanced by one when this tick opens
                ' a new bucket. Math.Max covers the first tick, when iInd is -1. If no
                ' tick matches, StartDataPoint keeps its old value.
                If pTickData(iCtr).dtmDateTime = dtmStartRange Then
                    StartDataPoint = Math.Max(iInd + If(iTotMin - iLastTotMin >= iInterval, 1, 0), 0)
                End If
                If iTotMin - iLastTotMin >= iInterval Then
                    iLastTotMin = iTotMin
                    ' Group Data into intervals
                    iInd += 1
                    ReDim Preserve rTickData(iInd)
                    rTickData(iInd).dtmDateTime = pTickData(iCtr).dtmDateTime
                    ' Only the tick's sngClose is read, so a new bar's open, high, low and close
                    ' all start at that one price.
                    rTickData(iInd).sngOpen = pTickData(iCtr).sngClose
                    rTickData(iInd).sngHigh = pTickData(iCtr).sngClose
                    rTickData(iInd).sngLow = pTickData(iCtr).sngClose
                    rTickData(iInd).sngClose = pTickData(iCtr).sngClose
                    rTickData(iInd).lVol = pTickData(iCtr).lVol
                Else
                    ' If within the interval, then modify High, Low and vol
                    rTickData(iInd).sngHigh = Math.Max(rTickData(iInd).sngHigh, pTickData(iCtr).sngClose)
                    rTickData(iInd).sngLow = Math.Min(rTickData(iInd).sngLow, pTickData(iCtr).sngClose)
                    rTickData(iInd).sngClose = pTickData(iCtr).sngClose
                    rTickData(iInd).lVol += pTickData(iCtr).lVol
                End If
            Next
            ' After regrouping, the visible range runs up to the newest bar.
            EndDataPoint = UBound(rTickData)
            Return rTickData
        Catch ex As Exception
            ' Nothing is returned on error, and callers store it straight into ChartData.
            ErrorLog(ex)
            Return Nothing
        End Try
    End Function
    ''' <summary>
    ''' Applies the single background colour to the form and to all five picture boxes.
    ''' </summary>
    Private Sub SetBackColor()
        Try
            picchart.BackColor = ChartColor.Background
            picVolume.BackColor = ChartColor.Background
            picTime.BackColor = ChartColor.Background
            picStudies.BackColor = ChartColor.Background
            picStatus.BackColor = ChartColor.Background
            Me.BackColor = ChartColor.Background
        Catch ex As Exception
            ErrorLog(ex)
        End Try
    End Sub
    ''' <summary>
    ''' Draws the status strip into a fresh bitmap split into six equal columns by five separator
    ''' lines: time or date, then O, H, L, C and V. In intraday tick mode (interval 0), open, high
    ''' and low come from m_ChartInfoDisp, while close and volume come from the point passed in.
    ''' Otherwise all values come from that point. When the close is below 1, only the separator
    ''' lines are drawn.
    ''' </summary>
    Private Sub DispInfoAtMouse(ByVal pSTChartData As stChartData)
        Try
            Dim xbitmap As Bitmap
            Dim xBrush As Brush
            Dim xFont As Font
            Dim graph As Graphics
            Dim iEachPart As Integer
            Dim iXCtr As Integer
            Dim hpen As Pen
            Dim sTitle As String = "(Close)"
            Dim xCtr As Integer
            Dim iSepX As Integer

            If Chart = eChart.IntraDay Then
                sTitle = "( LTP )"
            End If

            xFont = New Font("Arial Narrow", 8, FontStyle.Regular)
            xBrush = New SolidBrush(Color.FromArgb(255, 181, 181, 92))

            xbitmap = New Bitmap(picStatus.DisplayRectangle.Width, picStatus.DisplayRectangle.Height)

            graph = Graphics.FromImage(xbitmap)

            hpen = New Pen(Color.FromArgb(150, Color.Gray.R, Color.Gray.G, Color.Gray.B))
            graph.DrawLine(hpen, 0, 0, picStatus.Width, 0)
            ' The Double result of / is rounded into an Integer. Example: width 600 gives 100 per
            ' column and separators at x = 97, 197, 297, 397 and 497.
            iEachPart = picStatus.DisplayRectangle.Width / 6
            iXCtr = 2
            For xCtr = 1 To 5
                iSepX = iXCtr + (iEachPart * xCtr) - 5
                hpen.Dispose()
                hpen = New Pen(Color.FromArgb(120, Color.Gray.R, Color.Gray.G, Color.Gray.B))
                graph.DrawLine(hpen, iSepX, 0, iSepX, picStatus.Height)
            Next
            If Chart = eChart.IntraDay And iTimeInterval = 0 Then
                If pSTChartData.sngClose >= 1 Then
                    ' The "hh" pattern is a 12-hour clock, so 13:05:10 shows as 01:05:10.
                    graph.DrawString(Format(pSTChartData.dtmDateTime, "hh:mm:ss"), xFont, xBrush, iXCtr, -1)
                    iXCtr = iXCtr + iEachPart
                    graph.DrawString("O:" + Format(m_ChartInfoDisp.Open, "0.00"), xFont, xBrush, iXCtr, -1)
                    iXCtr = iXCtr + iEachPart
                    graph.DrawString("H:" + Format(m_ChartInfoDisp.High, "0.00"), xFont, xBrush, iXCtr, -1)
                    iXCtr = iXCtr + iEachPart
                    graph.DrawString("L:" + Format(m_ChartInfoDisp.Low, "0.00"), xFont, xBrush, iXCtr, -1)
                    iXCtr = iXCtr + iEachPart
                    graph.DrawString("C:" + Format(pSTChartData.sngClose, "0.00"), xFont, xBrush, iXCtr, -1)
                    iXCtr = iXCtr + iEachPart
                    graph.DrawString("V:" + Format(pSTChartData.lVol, "0"), xFont, xBrush, iXCtr, -1)
                End If
            Else
                If pSTChartData.sngClose >= 1 Then
                    If Chart = eChart.IntraDay Then
                        graph.DrawString(Format(pSTChartData.dtmDateTime, "hh:mm"), xFont, xBrush, iXCtr, -1)
                    Else
                        graph.DrawString(Format(pSTChartData.dtmDateTime, "dd/MM/yy"), xFont, xBrush, iXCtr, -1)
                    End If
                    iXCtr = iXCtr + iEachPart
                    graph.DrawString("O:" + Format(pSTChartData.sngOpen, "0.00"), xFont, xBrush, iXCtr, -1)
                    iXCtr = iXCtr + iEachPart
                    graph.DrawString("H:" + Format(pSTChartData.sngHigh, "0.00"), xFont, xBrush, iXCtr, -1)
                    iXCtr = iXCtr + iEachPart
                    graph.DrawString("L:" + Format(pSTChartData.sngLow, "0.00"), xFont, xBrush, iXCtr, -1)
                    iXCtr = iXCtr + iEachPart
                    graph.DrawString("C:" + Format(pSTChartData.sngClose, "0.00"), xFont, xBrush, iXCtr, -1)
                    iXCtr = iXCtr + iEachPart
                    graph.DrawString("V:" + Format(pSTChartData.lVol, "0"), xFont, xBrush, iXCtr, -1)
                End If
            End If
            graph.Dispose()
            hpen.Dispose()
            xBrush.Dispose()
            xFont.Dispose()
            ' The new bitmap is assigned before the old one is disposed, so the control never
            ' holds a disposed image and each mouse move does not leak a bitmap.
            Dim oldImage As Image = picStatus.Image
            picStatus.Image = xbitmap
            If oldImage IsNot Nothing Then oldImage.Dispose()
        Catch ex As Exception
            ErrorLog(ex)
        End Try
    End Sub
    ''' <summary>
    ''' The plot width is divided evenly among the visible points, the position is divided by one
    ''' slot width and rounded, and 1 is subtracted. The result is clamped to the visible range.
    ''' Example: a 500-pixel plot and 50 points from StartDataPoint 100 give 10-pixel slots, so
    ''' position 237 rounds to 24 and maps to point 123.
    ''' </summary>
    Private Function GetDataPointAtPos(ByVal iMousePos As Single) As Integer
        Try
            Dim sngTotLength As Single
            Dim iElem As Integer
            Dim sngEachPortion As Single

            sngTotLength = picchart.DisplayRectangle.Width - TotMgn.Left - TotMgn.Right
            sngEachPortion = sngTotLength / (EndDataPoint - StartDataPoint + 1)
            iElem = Math.Max(StartDataPoint, Math.Min(StartDataPoint + CInt(Math.Round(iMousePos / sngEachPortion, 0)) - 1, EndDataPoint))

            Return iElem
        Catch ex As Exception
            ErrorLog(ex)
            ' Nothing converts to 0 for an Integer, so an error maps to point 0.
            Return Nothing
        End Try
    End Function
    ''' <summary>
    ''' Inverse of GetDataPointAtPos, with the left margin not added. Line charts place a point at
    ''' the right edge of its slot and bar or candle charts at the left edge. Example: with 10-pixel
    ''' slots and StartDataPoint 100, point 123 is at 240 on a line chart and 230 otherwise. Returns
    ''' -1 on error.
    ''' </summary>
    Private Function GetXPos(ByVal iElem As Integer) As Single
        Dim sngXPos, sngTotLength, sngEachPortion As Single


        Try
            sngTotLength = picchart.DisplayRectangle.Width - TotMgn.Left - TotMgn.Right
            sngEachPortion = sngTotLength / (EndDataPoint - StartDataPoint + 1)
            If ChartType = eChartType.Line Then
                sngXPos = (iElem - StartDataPoint + 1) * sngEachPortion
            Else
                sngXPos = (iElem - StartDataPoint) * sngEachPortion
            End If
            Return sngXPos
        Catch ex As Exception
            ErrorLog(ex)
            Return -1
        End Try
    End Function

    ''' <summary>
    ''' When the lines option is on, converts the cursor Y to a price and shows a tooltip if that
    ''' price is within 0.05% of ATP, Open or PrevClose, tested in that order, so ATP wins when the
    ''' levels overlap. Example: ATP 200 matches prices strictly between 199.9 and 200.1.
    ''' </summary>
    Private Sub DispOAPToolTip(ByVal X As Integer, ByVal Y As Integer)
        Dim dblATPYPos As Double
        If csmOpt_ShowLines.Checked Then
            dblATPYPos = Math.Round(GetPriceFromPosn(Y), 2)
            If dblATPYPos > (ChartInfoDisp.ATP * 0.9995) And _
                dblATPYPos < (ChartInfoDisp.ATP * 1.0005) Then
                ToolTip1.Show("ATP " & Format(ChartInfoDisp.ATP, "#.00"), picchart, X + 13, Y + 1)
            ElseIf dblATPYPos > (ChartInfoDisp.Open * 0.9995) And _
                dblATPYPos < (ChartInfoDisp.Open * 1.0005) Then
                ToolTip1.Show("Open " & Format(ChartInfoDisp.Open, "#.00"), picchart, X + 13, Y + 1)
            ElseIf dblATPYPos > (ChartInfoDisp.PrevClose * 0.9995) And _
                dblATPYPos < (ChartInfoDisp.PrevClose * 1.0005) Then
                ToolTip1.Show("PrevClose " & Format(ChartInfoDisp.PrevClose, "#.00"), picchart, X + 13, Y + 1)
            Else
                ToolTip1.Hide(picchart)
            End If
        Else
            ToolTip1.Hide(picchart)
        End If
    End Sub
    Public Sub RefreshChart()
        Try
            ' This is only for the selected chart not for all the charts
            SetBackColor()
            ' PlotPriceVolChart runs after the colours are set, so the redraw uses the new
            ' background.
            PlotPriceVolChart()
        Catch ex As Exception
            ErrorLog(ex)
        End Try
    End Sub
#End Region

#Region " Re-Draw Events "
    Private Sub ReDrawChart()
        Try
            ' The flag is cleared here, so any earlier setting of DontReDraw does not carry into
            ' this plot.
            DontReDraw = False
            PlotPriceVolChart()
        Catch ex As Exception
            ErrorLog(ex)
        End Try
    End Sub
    Private Sub ShowHideVolumeChart()
        Try
            ' Only triggers a full redraw; no panel visibility is changed in this method.
            ReDrawChart()
        Catch ex As Exception
            ErrorLog(ex)
        End Try
    End Sub
#End Region

#Region " Cross HairLines "
    ''' <summary>
    ''' Refits the cross-hair lines and labels to the current margins and picture sizes, so it must
    ''' run after SetMargins or a resize. DispVLine sets the volume and study line heights again to
    ''' the full panel height when it shows them.
    ''' </summary>
    Private Sub ResizeCrossHair()
        Try
            picHLineChart.Width = picchart.DisplayRectangle.Width - TotMgn.Right - TotMgn.Left
            lblCrossHairTopDetails.Top = CInt(TotMgn.Top) + 1
            lblCrossHairLeftDetails.Left = TotMgn.Left
            picVLineChart.Height = picchart.DisplayRectangle.Height - TotMgn.Bottom
            picVLineVol.Height = picVolume.DisplayRectangle.Height - TotMgn.Bottom
            picVLineStudy.Height = picStudies.DisplayRectangle.Height - TotMgn.Bottom
        Catch ex As Exception
            ErrorLog(ex)
        End Try
    End Sub
    ''' <summary>
    ''' A YPos of -1 means only the vertical line and the time label are shown. Otherwise the full
    ''' cross-hair is drawn only when the point lies inside the plot margins, and a point outside
    ''' leaves the previous lines as they were. A pStatus of False hides all six cross-hair
    ''' controls.
    ''' </summary>
    Private Sub ShowHideCrossHair(ByVal XPos As Single, ByVal YPos As Single, ByVal pStatus As Boolean)
        Try
            If pStatus Then
                If YPos = -1 Then
                    ' Indicates only display verticle line
                    DispVLine(XPos)
                    DispCrossHairDet(XPos, YPos)
                Else
                    ' Since point will be within the chart area, it will always be > 0
                    If XPos >= TotMgn.Left And XPos <= picchart.DisplayRectangle.Width - TotMgn.Right And _
                        YPos >= TotMgn.Top And YPos <= picchart.DisplayRectangle.Height - TotMgn.Bottom Then
                        DispHLine(YPos)
                        DispVLine(XPos)
                        DispCrossHairDet(XPos, YPos)
                    End If
                End If
            Else
                lblCrossHairTopDetails.Visible = False
                lblCrossHairLeftDetails.Visible = False
                picHLineChart.Visible = False
                picVLineChart.Visible = False
                picVLineVol.Visible = False
                picVLineStudy.Visible = False
            End If
        Catch ex As Exception
            ErrorLog(ex)
        End Try
    End Sub
    ''' <summary>
    ''' The horizontal line spans exactly the plot width between the left and right margins.
    ''' </summary>
    Private Sub DispHLine(ByVal YPos As Single)
        Try
            With picHLineChart
                .Left = TotMgn.Left
                .Width = picchart.DisplayRectangle.Width - TotMgn.Right - TotMgn.Left
                .Top = YPos
                .Height = 1
                .BackColor = ChartColor.CrossHair
                .Visible = True
            End With
        Catch ex As Exception
            ErrorLog(ex)
        End Try
    End Sub
    ''' <summary>
    ''' The same X is applied in the chart, volume and studies panes so that the vertical line runs
    ''' through all three. The study line shows only while the studies panel is not collapsed.
    ''' </summary>
    Private Sub DispVLine(ByVal XPos As Single)
        Try
            With picVLineChart
                .Left = XPos
                .Top = TotMgn.Top
                .Width = 1
                .Height = picchart.DisplayRectangle.Height - TotMgn.Bottom
                .BackColor = ChartColor.CrossHair
                .Visible = True
            End With
            'Volume PictureBox
            With picVLineVol
                .Left = XPos
                .Top = 0
                .Width = 1
                .Height = picVolume.DisplayRectangle.Height
                .BackColor = ChartColor.CrossHair
                .Visible = True
            End With
            'Studies PictureBox
            With picVLineStudy
                .Left = XPos
                .Top = 0
                .Width = 1
                .Height = picStudies.DisplayRectangle.Height
                .BackColor = ChartColor.CrossHair
                .Visible = (sptVolStudies.Panel2Collapsed = False)
            End With
        Catch ex As Exception
            ErrorLog(ex)
        End Try
    End Sub
    ''' <summary>
    ''' The top label shows the time (intraday) or date of the data point under XPos. The left label
    ''' shows the price at YPos, placed 15 pixels above the line, and is skipped for the
    ''' vertical-only case.
    ''' </summary>
    Private Sub DispCrossHairDet(ByVal XPos As Single, ByVal YPos As Single)
        Try
            With lblCrossHairTopDetails
                .Top = CInt(TotMgn.Top) + 1
                .Left = CInt(XPos) + 2
                If Chart = eChart.IntraDay Then
                    .Text = Format(GetDateFromPosn(XPos), "hh:mm")
                Else
                    .Text = Format(GetDateFromPosn(XPos), "dd/MM/yyyy")
                End If
                .Visible = True
            End With
            If YPos <> -1 Then
                With lblCrossHairLeftDetails
                    .Top = YPos - 15
                    .Left = TotMgn.Left
                    .Text = Format(GetPriceFromPosn(YPos), "#0.00")
                    .Visible = True
                End With
            End If
        Catch ex As Exception
            ErrorLog(ex)
        End Try
    End Sub
    ''' <summary>
    ''' Linear map in which the top margin edge is DrawHigh and the bottom margin edge is DrawLow.
    ''' Example: a 400-pixel plot with top margin 10, DrawHigh 110 and DrawLow 90 gives -20 pixels
    ''' per unit, so Y = 110 gives 100 / -20 + 110 = 105. The Catch path returns 0.
    ''' </summary>
    Private Function GetPriceFromPosn(ByVal YPos As Single) As Single
        Try
            Dim sngTotLength, sngEachPortion As Single
            sngTotLength = picchart.DisplayRectangle.Height - TotMgn.Bottom - TotMgn.Top
            sngEachPortion = sngTotLength / (ChartInfo.DrawLow - ChartInfo.DrawHigh)
            Return ((YPos - TotMgn.Top) / sngEachPortion) + ChartInfo.DrawHigh

        Catch ex As Exception
            ErrorLog(ex)
        End Try
    End Function
    ''' <summary>
    ''' Reads ChartData directly, so ChartData must be set and must reach EndDataPoint.
    ''' </summary>
    Private Function GetDateFromPosn(ByVal XPos As Single) As DateTime
        Dim iElem As Integer
        iElem = GetDataPointAtPos(XPos)
        Return ChartData(iElem).dtmDateTime
    End Function
#End Region

#Region " Period Buttons "
    ''' <summary>
    ''' Applies only to intraday charts. Leaving a line chart while in tick mode (interval 0) forces
    ''' 1-minute bars and records iLastInterval 0, so that a later newChTyp of 0 can return to raw
    ''' ticks.
    ''' </summary>
    Private Sub GetNewTimeIntervalAndData(ByVal oldChTyp As eChartType, ByVal newChTyp As Integer)
        Dim iMinutes As Int32
        Try
            If Chart = eChart.IntraDay Then
                If oldChTyp = eChartType.Line And iTimeInterval = 0 Then
                    iLastInterval = 0
                    iTimeInterval = 1
                    ChartData = GroupTickDataByInterval(TickData, iTimeInterval)
                    ReCalcStudies()
                    ShowPeriodChecked(iTimeInterval)
                ElseIf newChTyp = 0 And iLastInterval = 0 Then
                    iTimeInterval = iLastInterval
                    ' The tick start point is looked up from the current first bar's minute before
                    ' ChartData is replaced, because that value is lost afterwards.
                    iMinutes = Int(ChartData(StartDataPoint).dtmDateTime.TimeOfDay.TotalMinutes)
                    StartDataPoint = GetStDP(TickData, iMinutes)
                    ' Arrays are references, so ChartData and TickData now refer to the same array
                    ' until the next regroup.
                    ChartData = TickData
                    EndDataPoint = UBound(ChartData)
                    ReCalcStudies()
                    ShowPeriodChecked(iTimeInterval)
                End If
            End If

        Catch ex As Exception
            ErrorLog(ex)
        End Try
    End Sub
    ''' <summary>
    ''' The menu check is set first and reverted only in the rejected case. For non-intraday charts,
    ''' only the check marks change. An accepted interval is regrouped, remembered in iLastInterval,
    ''' and then studies and drawing follow in that order.
    ''' </summary>
    Private Sub Reset4Period(ByVal iInterval As Int16)
        Try
            ShowPeriodChecked(iInterval)
            If Chart = eChart.IntraDay Then
                ' Interval 0 is not applied to bar or candlestick charts, so the menu check is
                ' put back on the current interval.
                If (iInterval = 0 And (ChartType = eChartType.Bar Or _
                    ChartType = eChartType.CandleStick)) Then
                    ShowPeriodChecked(iTimeInterval)
                Else
                    iTimeInterval = iInterval
                    ChartData = GroupTickDataByInterval(TickData, iTimeInterval)
                    iLastInterval = iTimeInterval
                    ReCalcStudies()
                    ReDrawChart()
                End If
            End If
        Catch ex As Exception
            ErrorLog(ex)
        End Try
    End Sub
    ''' <summary>
    ''' Checks the one item matching 0, 1, 2, 3, 5, 10, 15, 30 or 60; any other value leaves every
    ''' item unchecked.
    ''' </summary>
    Private Sub ShowPeriodChecked(ByVal iInterval As Int16)
        csmOpt_Period00.Checked = iInterval = 0
        csmOpt_Period01.Checked = iInterval = 1
        csmOpt_Period02.Checked = iInterval = 2
        csmOpt_Period03.Checked = iInterval = 3
        csmOpt_Period05.Checked = iInterval = 5
        csmOpt_Period10.Checked = iInterval = 10
        csmOpt_Period15.Checked = iInterval = 15
        csmOpt_Period30.Checked = iInterval = 30
        csmOpt_Period60.Checked = iInterval = 60
    End Sub
    ''' <summary>
    ''' Recomputes each enabled study from the current ChartData so that study values line up with
    ''' the bars. A study counts as enabled when its Posn is above 0, and Bollinger Bands when its
    ''' Data is already set.
    ''' </summary>
    Private Sub ReCalcStudies()
        ReCalcMAs()
        If m_Studies.BollBand.Data IsNot Nothing Then
            m_Studies.BollBand.Data = objBL.CalcBollBand(ChartData, m_Studies.BollBand.n, m_Studies.BollBand.sd)
        End If
        If m_Studies.ATR.Posn > 0 Then
            m_Studies.ATR.Data = objBL.CalcATR(ChartData, m_Studies.ATR.n)
        End If
        If m_Studies.WillR.Posn > 0 Then
            m_Studies.WillR.Data = objBL.CalcWilliamsR(ChartData, m_Studies.WillR.n)
        End If
        If m_Studies.RSI.Posn > 0 Then
            m_Studies.RSI.Data = objBL.CalcRSI(ChartData, m_Studies.RSI.n)
        End If
        If m_Studies.ROC.Posn > 0 Then
            m_Studies.ROC.Data = objBL.CalcPriceROC(ChartData, m_Studies.ROC.n)
        End If
        If m_Studies.MFI.Posn > 0 Then
            m_Studies.MFI.Data = objBL.CalcMFI(ChartData, m_Studies.MFI.n)
        End If
        If m_Studies.MACD.Posn > 0 Then
            m_Studies.MACD.Data = objBL.CalcMACD(ChartData, m_Studies.MACD.nLong, m_Studies.MACD.nShort, m_Studies.MACD.SignalPeriods)
        End If
        If m_Studies.Stoc.Posn > 0 Then
            m_Studies.Stoc.Data = objBL.CalcStochastics(ChartData, m_Studies.Stoc.KPeriod, m_Studies.Stoc.NPeriod)
        End If
        If m_Studies.OBV.Posn > 0 Then
            m_Studies.OBV.Data = objBL.CalcOBV(ChartData)
        End If
        If m_Studies.Mome.Posn > 0 Then
            m_Studies.Mome.Data = objBL.CalcMomentum(ChartData, m_Studies.Mome.n)
        End If
    End Sub
    ''' <summary>
    ''' Each configured moving average is recalculated using its own type code and period.
    ''' </summary>
    Private Sub ReCalcMAs()
        If m_Studies.MA IsNot Nothing Then
            For iCtr As Int16 = 0 To m_Studies.MA.GetUpperBound(0)
                m_Studies.MA(iCtr).Data = ReCalcMA(m_Studies.MA(iCtr).Type, m_Studies.MA(iCtr).n)
            Next
        End If
    End Sub
    ''' <summary>
    ''' The codes "S", "W" and "E" select CalcSMA, CalcWMA and CalcEMA; any other code gives
    ''' Nothing.
    ''' </summary>
    Private Function ReCalcMA(ByVal sMA As String, ByVal n As Int32) As Single()
        ReCalcMA = Nothing
        If sMA = "S" Then
            ReCalcMA = objBL.CalcSMA(ChartData, n)
        ElseIf sMA = "W" Then
            ReCalcMA = objBL.CalcWMA(ChartData, n)
        ElseIf sMA = "E" Then
            ReCalcMA = objBL.CalcEMA(ChartData, n)
        End If
    End Function
#End Region

#Region " General Private "
    ''' <summary>
    ''' Minimum margins are 1% of the chart picture's size, plus sngMgn4PriceLbls on each side whose
    ''' price axis is enabled. Example: an 800-pixel width gives a left margin of 8, or 48 when the
    ''' left axis is on and sngMgn4PriceLbls is 40. Since the margins depend on the picture size,
    ''' this must run again after a resize.
    ''' </summary>
    Private Sub SetMargins()
        Try
            MinMgn.Top = picchart.Height * 0.01
            MinMgn.Left = picchart.Width * 0.01
            MinMgn.Bottom = MinMgn.Top
            MinMgn.Right = MinMgn.Left
            If csmOpt_RightXAxis.Checked Then
                MinMgn.Right = MinMgn.Right + sngMgn4PriceLbls
            End If
            If csmOpt_LeftXAxis.Checked Then
                MinMgn.Left = MinMgn.Left + sngMgn4PriceLbls
            End If
            SetTotMgn()
        Catch ex As Exception
            ErrorLog(ex)
        End Try
    End Sub
    ''' <summary>
    ''' TotMgn is the margin every position conversion reads: the minimum margins plus AddlMgn on
    ''' each side.
    ''' </summary>
    Private Sub SetTotMgn()
        Try
            TotMgn.Top = MinMgn.Top + AddlMgn.Top
            TotMgn.Left = MinMgn.Left + AddlMgn.Left
            TotMgn.Bottom = MinMgn.Bottom + AddlMgn.Bottom
            TotMgn.Right = MinMgn.Right + AddlMgn.Right
        Catch ex As Exception
            ErrorLog(ex)
        End Try
    End Sub
    ''' <summary>
    ''' Calls from another thread are re-sent to the UI thread with Invoke, which blocks until done.
    ''' Rows 0–4 of aBidOff are bids and rows 5–9 are offers, with quantity in column 0 and price in
    ''' column 1, so at least 10 rows and 2 columns are needed.
    ''' </summary>
    Public Sub UpdateBest5(ByVal aBidOff(,) As Single)
        Try
            Dim d As uUpdateBest5
            If Me.InvokeRequired Then
                d = New uUpdateBest5(AddressOf UpdateBest5)
                Me.Invoke(d, New Object() {aBidOff})
            Else
                ' Both arrays are allocated again before filling, so if input is short the error
                ' is logged with the arrays only partly filled.
                ReDim Best5.Bid(4)
                ReDim Best5.Offer(4)
                For iCtr As Int32 = 0 To 4
                    Best5.Bid(iCtr).Qty = aBidOff(iCtr, 0)
                    Best5.Bid(iCtr).Price = aBidOff(iCtr, 1)
                Next
                For iCtr As Int32 = 5 To 9
                    Best5.Offer(iCtr - 5).Qty = aBidOff(iCtr, 0)
                    Best5.Offer(iCtr - 5).Price = aBidOff(iCtr, 1)
                Next
            End If
        Catch ex As Exception
            ErrorLog(ex)
        End Try
    End Sub
    ''' <summary>
    ''' Inverse of GetPriceFromPosn. With the same example, price 105 maps to (105 − 110) × −20 + 10
    ''' = 110.
    ''' </summary>
    Private Function GetYPos(ByVal sngPrice As Single) As Single
        Try
            Dim sngTotLength, sngEachPortion As Single
            sngTotLength = picchart.DisplayRectangle.Height - TotMgn.Bottom - TotMgn.Top
            sngEachPortion = sngTotLength / (ChartInfo.DrawLow - ChartInfo.DrawHigh)
            Return ((sngPrice - ChartInfo.DrawHigh) * sngEachPortion) + TotMgn.Top
        Catch ex As Exception
            ErrorLog(ex)
        End Try
    End Function
    ''' <summary>
    ''' Returns the largest quantity among the five bids and five offers, rounded to an Integer. It
    ''' returns 0 when Best5 or either array is Nothing.
    ''' </summary>
    Private Function GetMaxBOQty() As Int32
        Dim iMaxBO As Integer
        Try
            iMaxBO = 0
            If Not IsNothing(Best5) And _
                (Not IsNothing(Best5.Bid)) And (Not IsNothing(Best5.Offer)) Then
                For iBO As Integer = 0 To 4
                    If Best5.Bid(iBO).Qty > iMaxBO Then
                        iMaxBO = Best5.Bid(iBO).Qty
                    End If
                    If Best5.Offer(iBO).Qty > iMaxBO Then
                        iMaxBO = Best5.Offer(iBO).Qty
                    End If
                Next
            End If
            Return iMaxBO
        Catch ex As Exception
            ErrorLog(ex)
        End Try
    End Function

#End Region

#End Region

End Class
