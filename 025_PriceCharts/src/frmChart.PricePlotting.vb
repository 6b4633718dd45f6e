' Partial form class that loads price series, draws them as line, bar or candlestick charts with
' volume bars, and manages the study (indicator) sub-charts below them. OpenChartIntraday and
' OpenChartEOD store the incoming array in TickData, derive ChartData from it (grouped by
' iTimeInterval for intraday when the interval is non-zero), set EndDataPoint and call
' ReDrawChart. PlotPriceVolChart draws off-screen bitmaps for the price, volume and time panes. It
' hands them to the plotter chosen by m_ChartType, which scales values with GetChartAdjData and
' the TotMgn margins, then swaps the bitmaps in through ReplaceImage. The study menu handlers
' store study data in m_Studies and give each new study the next 1-based slot from iPlotted.
' ReWorkHeight then resizes the splitters, and HandleStudies draws every study whose Posn is above
' zero into its slot.
Partial Public Class frmChart
    Inherits System.Windows.Forms.Form

    ''' <summary>
    ''' Holds the series exactly as passed to OpenChartIntraday or OpenChartEOD. ChartData is either
    ''' this same array or, for a non-zero intraday interval, a grouped copy of it.
    ''' </summary>
    Private TickData() As stChartData 'filtered by the time corresponding to the screen
    Private ChartInfo As stChartInfo
    Private TotMgn As stMargin
    ''' <summary>
    ''' Clamped to the upper bound of ChartData in PlotPriceVolChart before it is used as an index,
    ''' so a shorter new series cannot push it out of range.
    ''' </summary>
    Private iLastDataPoint As Integer 'This keeps a track of the last data point

    ''' <summary>
    ''' Brush for the chart caption drawn by DispChartDet.
    ''' </summary>
    Private BrushText As Brush
    ''' <summary>
    ''' Pen for the volume bars drawn by all three plotters.
    ''' </summary>
    Private PenVolBar As Pen
    ''' <summary>
    ''' When True, candlesticks whose close is above their open are drawn hollow: filled with the
    ''' background colour and outlined. Otherwise every body is filled with the price colour.
    ''' </summary>
    Private bDispJapCandleSticks As Boolean

    ''' <summary>
    ''' Set True by ReWorkHeight, and around the volume-pane collapse in PlotPriceVolChart, just
    ''' before splitter changes made by code.
    ''' </summary>
    Private m_bFromCode As Boolean 'This flag is used to differentiate between the changed event by user action and change event 
    'caused by code

    Private Sub csmOpt_OnBalVol_Click(ByVal sender As Object, ByVal e As System.EventArgs) Handles csmOpt_OnBalVol.Click

        Try
            ' The menu item is forced to checked because a click always adds or refreshes the
            ' study. It never toggles it off.
            If csmOpt_OnBalVol.CheckState <> CheckState.Checked Then
                csmOpt_OnBalVol.CheckState = CheckState.Checked
            End If

            ' OBV is recalculated from the full ChartData on every click, so a study already on
            ' screen picks up the current series.
            m_Studies.OBV.Data = objBL.CalcOBV(ChartData)
            Dim iPosn As Short = FindStudyPosn(eMainStudyType.OnBalanceVolume)
            ' A position of 0 means the study is not yet plotted. It then takes the next slot
            ' (iPlotted + 1), the studies pane is shown, and the splitter heights are recomputed
            ' for the new count before the full redraw. An existing study only needs its pane
            ' redrawn.
            If iPosn = 0 Then
                m_Studies.iPlotted += 1S
                m_Studies.OBV.Posn = m_Studies.iPlotted
                csmOpt_ShowStudies.Checked = (m_Studies.iPlotted > 0)
                sptVolStudies.Panel2Collapsed = Not csmOpt_ShowStudies.Checked
                ReWorkHeight()
                ReDrawChart()
            Else
                HandleStudies()
            End If
        Catch ex As Exception
            ErrorLog(ex)
        End Try
    End Sub

    Private Sub csmOpt_Momentum_Click(ByVal sender As Object, ByVal e As System.EventArgs) Handles csmOpt_Momentum.Click

        Try
            If csmOpt_Momentum.CheckState <> CheckState.Checked Then
                csmOpt_Momentum.CheckState = CheckState.Checked
            End If

            ' The dialog gets the visible data range and a reference to m_Studies. On OK its
            ' Studies value is taken back, so settings changed in the dialog replace the form's
            ' copy.
            oFrmStudiesNew = New frmStudies
            With oFrmStudiesNew
                .StudyToDisplay = eMainStudyType.Momentum
                .StartDataPoint = m_iStartDataPoint
                .EndDataPoint = m_iEndDataPoint
                .Studies = m_Studies

                If .ShowDialog() = DialogResult.OK Then
                    m_Studies = .Studies
                    ' CShort on the period text raises InvalidCastException for a non-numeric
                    ' entry. The Catch sends that to ErrorLog and leaves the study unchanged.
                    m_Studies.Mome.n = CShort(.txtPeriod_A.Text)
                    m_Studies.Mome.Data = objBL.CalcMomentum(ChartData, m_Studies.Mome.n)
                    Dim iPosn As Short = FindStudyPosn(eMainStudyType.Momentum)
                    If iPosn = 0 Then
                        m_Studies.iPlotted += 1S
                        m_Studies.Mome.Posn = m_Studies.iPlotted
                        csmOpt_ShowStudies.Checked = (m_Studies.iPlotted > 0)
                        sptVolStudies.Panel2Collapsed = Not csmOpt_ShowStudies.Checked
                        ReWorkHeight()
                        ReDrawChart()
                    Else
                        HandleStudies()
                    End If
                Else
                    ' On Cancel the menu check is made to reflect whether momentum is already
                    ' plotted, undoing the forced check above.
                    csmOpt_Momentum.Checked = (FindStudyPosn(eMainStudyType.Momentum) <> 0)
                End If
            End With


        Catch ex As Exception
            ErrorLog(ex)
        Finally
            ' The Finally block disposes the dialog whether it was confirmed, cancelled or an
            ' error occurred.
            If oFrmStudiesNew IsNot Nothing Then oFrmStudiesNew.Dispose()
        End Try
    End Sub

    Private Sub csmOpt_RemoveStudies_Click(ByVal sender As Object, ByVal e As System.EventArgs) Handles csmOpt_RemoveStudies.Click

        Try
            ' The menu item is disabled while the modal remove dialog is open and re-enabled after
            ' the redraw.
            csmOpt_RemoveStudies.Enabled = False
            Dim oRemStudies As New frmRemoveStudies
            With oRemStudies
                .Studies = m_Studies
                .ChartForm = Me
                .ShowDialog()
                ' The remove dialog may clear any number of studies, so the plotted count is
                ' recomputed with GetPlotted rather than decremented. The pane is hidden when the
                ' count reaches zero.
                m_Studies.iPlotted = GetPlotted()
                csmOpt_ShowStudies.Checked = (m_Studies.iPlotted > 0)
                sptVolStudies.Panel2Collapsed = Not csmOpt_ShowStudies.Checked
                ReWorkHeight()
                ReDrawChart() 'Need to reconsider positions of the studies
            End With
            oRemStudies.Dispose()
            csmOpt_RemoveStudies.Enabled = True
        Catch ex As Exception
            ErrorLog(ex)
        End Try
    End Sub

    ''' <summary>
    ''' Sets both splitters from a table of percentage splits indexed by the number of plotted
    ''' studies. Only the first two numbers of each entry are read: s(0) places the price/lower-pane
    ''' splitter and s(1) the volume/studies splitter.
    ''' </summary>
    Private Sub ReWorkHeight()
        Try
            ' Entries are filled for 0 through 9 plotted studies. Each string lists the price
            ' share first, then the remaining shares.
            Dim sng_Cl(10) As String
            sng_Cl(0) = "70,30"
            sng_Cl(1) = "70,15,15"
            sng_Cl(2) = "70,10,10,10"
            sng_Cl(3) = "68,8,8,8,8"
            sng_Cl(4) = "60,8,8,8,8,8"
            sng_Cl(5) = "58,7,7,7,7,7,7"
            sng_Cl(6) = "58,6,6,6,6,6,6,6"
            sng_Cl(7) = "52,6,6,6,6,6,6,6,6"
            sng_Cl(8) = "55,5,5,5,5,5,5,5,5,5"
            sng_Cl(9) = "50,5,5,5,5,5,5,5,5,5,5"

            Dim s() As String = Split(sng_Cl(m_Studies.iPlotted), ",")
            ' The total is the sum of the three pane heights. Example: 400 + 100 + 100 = 600 with
            ' one study gives "70,15,15", so sptChart.SplitterDistance = 600*70/100 = 420 and
            ' sptVolStudies.SplitterDistance = 600*15/100 = 90.
            Dim iHeight As Integer = picchart.Height + picVolume.Height + picStudies.Height
            m_bFromCode = True
            ' The "/" operator gives a Double, and CInt then rounds it to the nearest integer
            ' pixel.
            sptChart.SplitterDistance = CInt(iHeight * CInt(s(0)) / 100)
            sptVolStudies.SplitterDistance = CInt(iHeight * CInt(s(1)) / 100)

        Catch ex As Exception
            ErrorLog(ex)
        End Try
    End Sub

    Public Sub ClearChart()
        'Clear the charts back to the default
        Try
            ' ReDim with upper bound -1 makes an empty array. EndDataPoint therefore becomes -1,
            ' and the same grouping path as OpenChartIntraday runs on it.
            ReDim TickData(-1)
            ChartData = TickData
            If iTimeInterval <> 0 Then
                ChartData = GroupTickDataByInterval(TickData, iTimeInterval)
            End If
            EndDataPoint = ChartData.GetUpperBound(0)
            ' Each pane gets a fresh blank bitmap the size of its display area, replacing whatever
            ' was drawn.
            ClearPic(picchart)
            ClearPic(picVolume)
            ClearPic(picStudies)
        Catch ex As Exception
            ErrorLog(ex)
        End Try
    End Sub
#Region "Preliminary Function that need to be called before plotting"
    Private Sub ClearPic(ByRef PicBox As PictureBox)
        ' A new Bitmap starts with every pixel transparent, so the pane shows only its control
        ' background.
        Dim bm As New Bitmap(PicBox.DisplayRectangle.Width, PicBox.DisplayRectangle.Height)
        Dim GR As Graphics = Graphics.FromImage(bm)
        GR.Dispose()
        ReplaceImage(PicBox, bm)
    End Sub

    ''' <summary>
    ''' PictureBox does not dispose an image it stops showing, so the old one is disposed here after
    ''' the swap. The identity check keeps an image that is assigned again from being disposed while
    ''' still displayed.
    ''' </summary>
    Private Sub ReplaceImage(ByVal PicBox As PictureBox, ByVal img As Image)
        Dim oldImg As Image = PicBox.Image
        PicBox.Image = img
        If oldImg IsNot Nothing AndAlso oldImg IsNot img Then oldImg.Dispose()
    End Sub

    ''' <summary>
    ''' Intraday charts always open as line charts. The period menu is synced to the current
    ''' iTimeInterval before the data is grouped.
    ''' </summary>
    Public Sub OpenChartIntraday(ByVal iScripCode As Integer, ByVal sSymbol As String, ByVal Data() As stChartData)

        Try
            Chart = eChart.IntraDay
            ChartType = eChartType.Line

            ShowPeriodChecked(iTimeInterval)
            Symbol = Trim(sSymbol)
            ScripToken = iScripCode

            TickData = Data
            ChartData = TickData

            ' An interval of 0 plots the raw ticks. Any other value replaces ChartData with ticks
            ' grouped into bars of that interval, while TickData keeps the ungrouped series for
            ' later regrouping.
            If iTimeInterval <> 0 Then
                ChartData = GroupTickDataByInterval(TickData, iTimeInterval)
            End If

            ' EndDataPoint defaults to the last index, so a new series opens showing its latest
            ' data.
            EndDataPoint = ChartData.GetUpperBound(0)

            sptVolStudies.Panel2Collapsed = Not csmOpt_ShowStudies.Checked

            Me.Text = Trim(Symbol & "-")
            ReDrawChart()

        Catch ex As Exception
            ErrorLog(ex)
        End Try
    End Sub

    ''' <summary>
    ''' End-of-day charts open as bar charts and are never grouped by interval.
    ''' </summary>
    Public Sub OpenChartEOD(ByVal iScripCode As Integer, ByVal sSymbol As String, ByVal Data() As stChartData)

        Try
            Chart = eChart.EoD
            ChartType = eChartType.Bar

            Symbol = Trim(sSymbol)
            ScripToken = iScripCode

            TickData = Data
            ChartData = TickData
            EndDataPoint = ChartData.GetUpperBound(0)

            sptVolStudies.Panel2Collapsed = Not csmOpt_ShowStudies.Checked
            ReDrawChart()
        Catch ex As Exception
            ErrorLog(ex)
        End Try
    End Sub

    ''' <summary>
    ''' InStr is 1-based and returns 0 when nothing matches, so "L", "B" and "C" map to 0, 1 and 2
    ''' in any letter case. An unrecognised string maps to -1. The resulting number is passed on as
    ''' the chart type.
    ''' </summary>
    Private Function SetChartType(ByVal sChartType As String) As Boolean
        'This function tell what to do when chartype is changed. Present options are time intervals for line chart and 
        'data for time interval to be selected for bar or candle chart only in case of EOD data
        Return SetChartType(InStr("LBC", sChartType, CompareMethod.Text) - 1)
    End Function

    Private Function SetChartType(ByVal iChartType As Integer) As Boolean

        ' Returns False without touching data or menus when the type is unchanged. Callers can use
        ' the result to decide whether a redraw is needed.
        If iChartType = m_ChartType Then Return False

        ' Called before m_ChartType is overwritten, so it still sees both the old and the new
        ' type.
        GetNewTimeIntervalAndData(m_ChartType, iChartType)
        m_ChartType = CType(iChartType, eChartType)

        ' The active type is checked and disabled so it cannot be chosen again. The other two stay
        ' enabled.
        csmOpt_Line.Checked = (m_ChartType = eChartType.Line)
        csmOpt_Line.Enabled = (m_ChartType <> eChartType.Line)

        csmOpt_Bar.Checked = (m_ChartType = eChartType.Bar)
        csmOpt_Bar.Enabled = (m_ChartType <> eChartType.Bar)

        csmOpt_CandleStick.Checked = (m_ChartType = eChartType.CandleStick)
        csmOpt_CandleStick.Enabled = (m_ChartType <> eChartType.CandleStick)

        ' Period00 is offered only for line charts.
        csmOpt_Period00.Enabled = csmOpt_Line.Checked
        Return True
    End Function
#End Region

#Region "Plot the price volume graph"

    Private Sub PlotPriceVolChart()

        Try
            'Clear any earlier plotting
            Dim dtStart As Date = Now
            Dim sMsg As String = ""
            ' Nothing is drawn until data is loaded or while redrawing is suppressed. The existing
            ' images stay in place.
            If isDataLoaded = True And DontReDraw = False Then
                Dim bmPrice As Bitmap, bmVol As Bitmap, bmTime As Bitmap
                Dim GRPrice As Graphics, GRVol As Graphics, GRTime As Graphics
                Dim pn As Pen

                m_bFromCode = True
                ' The volume pane is shown only when volume display is on and the chart is not an
                ' index chart. m_bFromCode brackets the change so the splitter handlers know it
                ' came from code.
                sptChart.Panel2Collapsed = Not (csmOpt_ShowVolume.Checked And Not m_IndexChart)
                m_bFromCode = False

                bmPrice = New Bitmap(picchart.DisplayRectangle.Width, picchart.DisplayRectangle.Height)
                GRPrice = Graphics.FromImage(bmPrice)

                bmTime = New Bitmap(picTime.DisplayRectangle.Width, picTime.DisplayRectangle.Height)
                GRTime = Graphics.FromImage(bmTime)

                ' A collapsed volume pane can report zero height, and a Bitmap cannot be created
                ' with a zero dimension, so the height is held at one pixel or more.
                bmVol = New Bitmap(picVolume.DisplayRectangle.Width, Math.Max(picVolume.DisplayRectangle.Height, 1))
                GRVol = Graphics.FromImage(bmVol)
                ' Margins must be set before plotting because every plotter converts prices to
                ' pixels with TotMgn.
                SetMargins()

                If m_ChartType = eChartType.Line Then
                    PlotLineChart(GRPrice, GRVol, GRTime)
                ElseIf m_ChartType = eChartType.Bar Then
                    PlotBarChart(GRPrice, GRVol)
                ElseIf m_ChartType = eChartType.CandleStick Then
                    PlotCandleStickChart(GRPrice, GRVol)
                End If

                ' The caption, the bottom border, the best-five and OAP overlays and the grid
                ' lines are all drawn on top of the plotted prices. The price Graphics is disposed
                ' only after the last of them.
                DispChartDet(GRPrice)
                pn = New Pen(Color.FromArgb(150, Color.Gray.R, Color.Gray.G, Color.Gray.B))
                ' The 0.5 offset places the one-pixel border on the last visible row rather than
                ' straddling the bitmap edge.
                Dim sngY As Single = CSng(picchart.DisplayRectangle.Height - 0.5)
                GRPrice.DrawLine(pn, 0, sngY, picchart.Width, sngY)

                PlotBest5(GRPrice)
                PlotOAPLines(GRPrice)
                PlotGridLines(GRPrice, GRVol)
                GRPrice.Dispose()
                ReplaceImage(picchart, bmPrice)
                If m_Studies.MA IsNot Nothing Then
                    DispMABollDet()
                End If
                ReplaceImage(picVolume, bmVol)
                ' Studies are redrawn after the price and volume images are in place, with their
                ' own bitmap for picStudies.
                HandleStudies()
                PlotTimeAxis(GRTime)
                ReplaceImage(picTime, bmTime)
                GRVol.Dispose()
                GRTime.Dispose()
                pn.Dispose()

                'Show the last tick or latest data point on screen
                iLastDataPoint = Math.Min(iLastDataPoint, UBound(ChartData))

                ' After each redraw the info display shows the clamped last data point.
                DispInfoAtMouse(ChartData(iLastDataPoint))

            End If
        Catch ex As Exception
            ErrorLog(ex)
        End Try
    End Sub

    Private Sub HandleStudies()
        Dim bm As Bitmap
        Dim GR As Graphics
        'Check the position of each of the MA or oscillators and plot accordingly
        'Plot the Bollinger Band if needed first
        Dim sngHeightOfSubChart As Single
        Try
            ' Bollinger Bands are handled before, and apart from, the sub-chart slots. They are
            ' plotted whenever their data exists, even when the studies pane is collapsed.
            If m_Studies.BollBand.Data IsNot Nothing Then
                PlotBollBand(m_Studies.BollBand.Data)
            End If

            bm = New Bitmap(picStudies.DisplayRectangle.Width, picStudies.DisplayRectangle.Height)
            GR = Graphics.FromImage(bm)

            If sptVolStudies.Panel2Collapsed = False Then
                ' Each plotted study gets an equal horizontal strip, and its Posn (1-based) picks
                ' the strip. Example: a 300-pixel pane with 3 studies gives 100-pixel strips. A
                ' study at Posn 2 draws in the second strip.
                sngHeightOfSubChart = CSng(picStudies.DisplayRectangle.Height / m_Studies.iPlotted)

                ' Each study is drawn only when it holds a slot. Because the slot comes from Posn,
                ' the order of these checks does not decide the order on screen.
                If m_Studies.ATR.Posn > 0 Then
                    'Plot ATR
                    PlotATR(m_Studies.ATR.Data, m_Studies.ATR.Posn, sngHeightOfSubChart, GR)
                End If

                If m_Studies.WillR.Posn > 0 Then
                    'Plot Williams %R 
                    PlotWilliamsR(m_Studies.WillR.Data, m_Studies.WillR.Posn, sngHeightOfSubChart, GR)
                End If

                If m_Studies.RSI.Posn > 0 Then
                    'Plot RSI 
                    PlotRSI(m_Studies.RSI.Data, m_Studies.RSI.Posn, sngHeightOfSubChart, GR)
                End If

                If m_Studies.ROC.Posn > 0 Then
                    'Plot Price ROC
                    PlotPriceROC(m_Studies.ROC.Data, m_Studies.ROC.Posn, sngHeightOfSubChart, GR)
                End If

                If m_Studies.MFI.Posn > 0 Then
                    'Plot MFI
                    PlotMFI(m_Studies.MFI.Data, m_Studies.MFI.Posn, sngHeightOfSubChart, GR)
                End If

                If m_Studies.MACD.Posn > 0 Then
                    'Plot MACD and Signalline
                    PlotMACD(m_Studies.MACD.Data, m_Studies.MACD.Posn, sngHeightOfSubChart, GR)
                End If

                If m_Studies.Stoc.Posn > 0 Then
                    'Plot Slow and Fast Stochastics
                    PlotStochastics(m_Studies.Stoc.Data, m_Studies.Stoc.Posn, sngHeightOfSubChart, GR)
                End If

                If m_Studies.OBV.Posn > 0 Then
                    'Plot On Balance Volume
                    PlotOnBalVol(m_Studies.OBV.Data, m_Studies.OBV.Posn, sngHeightOfSubChart, GR)
                End If

                If m_Studies.Mome.Posn > 0 Then
                    'Plot Momentum
                    PlotMomentum(m_Studies.Mome.Data, m_Studies.Mome.Posn, sngHeightOfSubChart, GR)
                End If

                PlotGridLinesInStudies(GR)
                GR.Dispose()
                ReplaceImage(picStudies, bm)
                picStudies.Visible = True
            Else
                GR.Dispose()
                bm.Dispose()
            End If
        Catch ex As Exception
            ErrorLog(ex)
        End Try
    End Sub

    Private Sub PlotLineChart(ByRef GR As Graphics, ByRef GRVol As Graphics, ByVal GrTime As Graphics)

        'Declarations are made here
        Try
            Dim StAdj As stChartAdjData
            StAdj = GetChartAdjData()
            Dim sngCurX As Single, sngCurY As Single
            Dim sngLowCurY As Single
            Dim LVolbar As Long

            sngCurX = TotMgn.Left
            ' Prices map to y as (value - High) * Prop + TotMgn.Top, so a price equal to
            ' StAdj.High lands on the top margin. The first point only sets the starting y and
            ' draws its volume bar.
            sngCurY = ((ChartData(m_iStartDataPoint).sngClose - StAdj.High) * StAdj.Prop) + TotMgn.Top
            ' Volume bars use their own scale. Example: a volume of 5000 with PropVol 0.01 gives a
            ' 50-pixel bar rising from the bottom of picVolume.
            LVolbar = CLng(ChartData(m_iStartDataPoint).lVol * StAdj.PropVol)

            'Take the first data point and plot 
            GRVol.DrawLine(PenVolBar, sngCurX, CSng(picVolume.Height - LVolbar), sngCurX, picVolume.Height)
            Dim penMA As New Pen(Color.FromArgb(150, Color.AliceBlue.R, Color.AliceBlue.G, Color.AliceBlue.B))
            Dim sngMaxHeight As Single = picchart.DisplayRectangle.Height - TotMgn.Top - TotMgn.Bottom
            ' The loop starts one past the first visible point, so cnt - 1 is always a valid
            ' index.
            For cnt As Integer = m_iStartDataPoint + 1 To m_iEndDataPoint
                sngLowCurY = ((ChartData(cnt).sngClose - StAdj.High) * StAdj.Prop) + TotMgn.Top
                LVolbar = CLng(ChartData(cnt).lVol * StAdj.PropVol)
                ' Each segment is coloured by comparing its close with the previous close. The pen
                ' is made and disposed per segment.
                Dim pn As Pen = New Pen(GetLineColor(ChartData(cnt).sngClose, ChartData(cnt - 1).sngClose))

                sngCurX += StAdj.XAxisGap

                ' Each segment runs from the previous x, one XAxisGap back, to the new x.
                GR.DrawLine(pn, sngCurX - StAdj.XAxisGap, sngCurY, sngCurX, sngLowCurY)
                pn.Dispose()
                sngCurY = sngLowCurY

                If m_Studies.MA IsNot Nothing Then
                    For iCnt As Integer = 0 To m_Studies.MA.GetUpperBound(0)

                        Dim sngMAPrevY As Single, sngMACurY As Single

                        ' Moving averages are scaled against ChartInfo.DrawHigh rather than
                        ' StAdj.High. A segment is skipped when its starting y is not below
                        ' sngMaxHeight.
                        sngMAPrevY = (m_Studies.MA(iCnt).Data(cnt - 1) - ChartInfo.DrawHigh) * StAdj.Prop + TotMgn.Top
                        sngMACurY = (m_Studies.MA(iCnt).Data(cnt) - ChartInfo.DrawHigh) * StAdj.Prop + TotMgn.Top
                        If sngMAPrevY < sngMaxHeight Then GR.DrawLine(penMA, sngCurX - StAdj.XAxisGap, sngMAPrevY, sngCurX, sngMACurY)
                    Next
                End If
                GRVol.DrawLine(PenVolBar, sngCurX, CSng(picVolume.Height - LVolbar), sngCurX, picVolume.Height)
            Next cnt

            ' The price and volume axes are drawn after all points, with the same scale values
            ' used above.
            PlotPriceVolScale(GR, GRVol, StAdj.High, StAdj.Low, StAdj.Prop, StAdj.Vol, StAdj.PropVol, sngMaxHeight)
            penMA.Dispose()

        Catch ex As Exception
            ErrorLog(ex)
        End Try
    End Sub

    Private Sub PlotBarChart(ByRef GR As Graphics, ByRef GRVol As Graphics)
        Try
            Dim StAdj As stChartAdjData
            StAdj = GetChartAdjData
            Dim sngCurX As Single, sngCurY As Single
            Dim sngHighCurY As Single, sngLowCurY As Single
            Dim LVolbar As Long
            Dim sngMaxHeight As Single

            Dim sngOpenY As Single, sngCloseY As Single
            ' x starts one gap left of the margin, so the first increment inside the loop places
            ' the first bar exactly at TotMgn.Left.
            sngCurX = TotMgn.Left - StAdj.XAxisGap

            'Draw Reference lines for MA IF options are checked

            Dim penMA As New Pen(Color.FromArgb(150, Color.AliceBlue.R, Color.AliceBlue.G, Color.AliceBlue.B))
            sngMaxHeight = picchart.DisplayRectangle.Height - TotMgn.Top - TotMgn.Bottom
            For cnt As Integer = StartDataPoint To EndDataPoint

                sngOpenY = ((ChartData(cnt).sngOpen - StAdj.High) * StAdj.Prop) + TotMgn.Top
                sngHighCurY = ((ChartData(cnt).sngHigh - StAdj.High) * StAdj.Prop) + TotMgn.Top
                sngLowCurY = ((ChartData(cnt).sngLow - StAdj.High) * StAdj.Prop) + TotMgn.Top
                sngCloseY = ((ChartData(cnt).sngClose - StAdj.High) * StAdj.Prop) + TotMgn.Top
                LVolbar = CLng(ChartData(cnt).lVol * StAdj.PropVol)

                Dim pn As Pen
                ' The first element of the whole series has no previous close to compare with, so
                ' it is drawn in the up-tick colour.
                If cnt > 0 Then
                    pn = New Pen(GetLineColor(ChartData(cnt).sngClose, ChartData(cnt - 1).sngClose))
                Else
                    pn = New Pen(ChartColor.TickUp)
                End If

                sngCurX += StAdj.XAxisGap

                '(A) The vertical line
                GR.DrawLine(pn, sngCurX, sngHighCurY, sngCurX, sngLowCurY)

                '(B) The horizontal open line
                GR.DrawLine(pn, sngCurX, sngOpenY, CSng(sngCurX - StAdj.XAxisGap * 0.45), sngOpenY)

                '(C) The horizontal close line
                GR.DrawLine(pn, sngCurX, sngCloseY, CSng(sngCurX + StAdj.XAxisGap * 0.45), sngCloseY)
                pn.Dispose()

                ' The moving-average segment for a bar joins the previous bar's value to this one,
                ' so index 0 has nothing to join and is skipped.
                If cnt > 0 Then
                    If m_Studies.MA IsNot Nothing Then
                        For iCnt As Integer = 0 To m_Studies.MA.GetUpperBound(0)

                            sngHighCurY = (m_Studies.MA(iCnt).Data(cnt - 1) - ChartInfo.DrawHigh) * StAdj.Prop + TotMgn.Top
                            sngLowCurY = (m_Studies.MA(iCnt).Data(cnt) - ChartInfo.DrawHigh) * StAdj.Prop + TotMgn.Top
                            If sngHighCurY < sngMaxHeight Then GR.DrawLine(penMA, sngCurX - StAdj.XAxisGap, sngHighCurY, sngCurX, sngLowCurY)
                        Next
                    End If
                End If

                GRVol.DrawLine(PenVolBar, sngCurX, CSng(picVolume.Height - LVolbar), sngCurX, picVolume.Height)
            Next cnt

            PlotPriceVolScale(GR, GRVol, StAdj.High, StAdj.Low, StAdj.Prop, StAdj.Vol, StAdj.PropVol, sngMaxHeight)
            penMA.Dispose()
        Catch ex As Exception
            ErrorLog(ex)
        End Try
    End Sub

    Private Sub PlotCandleStickChart(ByRef GR As Graphics, ByRef GRVol As Graphics)
        Try
            Dim StAdj As stChartAdjData
            StAdj = GetChartAdjData
            Dim sngCurX As Single, sngCurY As Single
            Dim sngHighCurY As Single, sngLowCurY As Single
            Dim LVolbar As Long
            Dim sngMaxHeight As Single

            Dim sngOpenY As Single, sngCloseY As Single
            ' Same positioning, scaling and colouring as the bar chart. The open and close ticks
            ' are replaced by a body between the open and close prices.
            sngCurX = TotMgn.Left - StAdj.XAxisGap

            'Draw Reference lines for MA IF options are checked

            Dim penMA As New Pen(Color.FromArgb(150, Color.AliceBlue.R, Color.AliceBlue.G, Color.AliceBlue.B))
            sngMaxHeight = picchart.DisplayRectangle.Height - TotMgn.Top - TotMgn.Bottom

            For cnt As Integer = StartDataPoint To EndDataPoint

                sngOpenY = ((ChartData(cnt).sngOpen - StAdj.High) * StAdj.Prop) + TotMgn.Top
                sngHighCurY = ((ChartData(cnt).sngHigh - StAdj.High) * StAdj.Prop) + TotMgn.Top
                sngLowCurY = ((ChartData(cnt).sngLow - StAdj.High) * StAdj.Prop) + TotMgn.Top
                sngCloseY = ((ChartData(cnt).sngClose - StAdj.High) * StAdj.Prop) + TotMgn.Top
                LVolbar = CLng(ChartData(cnt).lVol * StAdj.PropVol)

                Dim pn As Pen
                If cnt > 0 Then
                    pn = New Pen(GetLineColor(ChartData(cnt).sngClose, ChartData(cnt - 1).sngClose))
                Else
                    pn = New Pen(ChartColor.TickUp)
                End If

                sngCurX += StAdj.XAxisGap

                'The vertical line
                GR.DrawLine(pn, sngCurX, sngHighCurY, sngCurX, sngLowCurY)

                Dim brFill As New SolidBrush(pn.Color) 'The price color
                Dim brJap As New SolidBrush(ChartColor.Background) 'The background for the white candlestick
                ' A rising candle is hollow only in this mode: its body is painted in the
                ' background colour, hiding the wick inside it, then outlined in the price colour.
                ' Falling candles, and all candles in the other mode, get a solid body.
                If bDispJapCandleSticks = True Then
                    If ChartData(cnt).sngClose > ChartData(cnt).sngOpen Then
                        'Price has gone up
                        FillRect(GR, brJap, sngCurX, StAdj.XAxisGap, sngOpenY, sngCloseY)
                        DrawRect(GR, pn, sngCurX, StAdj.XAxisGap, sngOpenY, sngCloseY)
                    Else
                        'Price has gone down
                        FillRect(GR, brFill, sngCurX, StAdj.XAxisGap, sngOpenY, sngCloseY)
                    End If
                Else
                    FillRect(GR, brFill, sngCurX, StAdj.XAxisGap, sngOpenY, sngCloseY)
                End If
                brFill.Dispose()
                brJap.Dispose()
                pn.Dispose()

                If cnt > 0 Then
                    If m_Studies.MA IsNot Nothing Then
                        For iCnt As Integer = 0 To m_Studies.MA.GetUpperBound(0)

                            sngHighCurY = (m_Studies.MA(iCnt).Data(cnt - 1) - ChartInfo.DrawHigh) * StAdj.Prop + TotMgn.Top
                            sngLowCurY = (m_Studies.MA(iCnt).Data(cnt) - ChartInfo.DrawHigh) * StAdj.Prop + TotMgn.Top
                            If sngHighCurY < sngMaxHeight Then GR.DrawLine(penMA, sngCurX - StAdj.XAxisGap, sngHighCurY, sngCurX, sngLowCurY)
                        Next
                    End If
                End If

                GRVol.DrawLine(PenVolBar, sngCurX, CSng(picVolume.Height - LVolbar), sngCurX, picVolume.Height)
            Next cnt

            PlotPriceVolScale(GR, GRVol, StAdj.High, StAdj.Low, StAdj.Prop, StAdj.Vol, StAdj.PropVol, sngMaxHeight)
            penMA.Dispose()

        Catch ex As Exception
            ErrorLog(ex)
        End Try
    End Sub

    ''' <summary>
    ''' Draws a candle body centred on sngMidPoint, 0.7 of the bar spacing wide. The two branches
    ''' put the smaller y first so the height is never negative. Example: midpoint 100 and a gap of
    ''' 10 give x = 96.5 and width 7.
    ''' </summary>
    Private Sub FillRect(ByRef GR As Graphics, ByVal br As SolidBrush, ByVal sngMidPoint As Single, ByVal sngTotWidth As Single, ByVal sngTop As Single, ByVal sngBottom As Single)

        Try
            If sngBottom > sngTop Then
                GR.FillRectangle(br, CSng(sngMidPoint - sngTotWidth * 0.35), sngTop, CSng(sngTotWidth * 0.7), sngBottom - sngTop)
            Else
                GR.FillRectangle(br, CSng(sngMidPoint - sngTotWidth * 0.35), sngBottom, CSng(sngTotWidth * 0.7), sngTop - sngBottom)
            End If
        Catch ex As Exception
            ErrorLog(ex)
        End Try
    End Sub

    ''' <summary>
    ''' Outline companion to FillRect, 0.9 of the bar spacing wide and normalised the same way.
    ''' Example: midpoint 100 and a gap of 10 give x = 95.5 and width 9.
    ''' </summary>
    Private Sub DrawRect(ByRef GR As Graphics, ByVal pn As Pen, ByVal sngMidPoint As Single, ByVal sngTotWidth As Single, ByVal sngTop As Single, ByVal sngBottom As Single)

        Try
            If sngBottom > sngTop Then
                GR.DrawRectangle(pn, CSng(sngMidPoint - sngTotWidth * 0.45), sngTop, CSng(sngTotWidth * 0.9), sngBottom - sngTop)
            Else
                GR.DrawRectangle(pn, CSng(sngMidPoint - sngTotWidth * 0.45), sngBottom, CSng(sngTotWidth * 0.9), sngTop - sngBottom)
            End If
        Catch ex As Exception
            ErrorLog(ex)
        End Try
    End Sub

    ''' <summary>
    ''' Writes the chart type and time interval in the top-left corner of the price pane, just
    ''' inside the left margin. Example: a bar chart at interval 5 shows "Bar(5); ".
    ''' </summary>
    Private Sub DispChartDet(ByVal GR As Graphics)
        Dim fnt As New Font("Arial Narrow", 8, FontStyle.Regular)
        Dim br As Brush = BrushText
        Dim sTxt As String = String.Empty
        If m_ChartType = eChartType.Line Then
            sTxt &= "Line(" & iTimeInterval.ToString() & "); "
        ElseIf m_ChartType = eChartType.Bar Then
            sTxt &= "Bar(" & iTimeInterval.ToString() & "); "
        ElseIf m_ChartType = eChartType.CandleStick Then
            sTxt &= "Candle(" & iTimeInterval.ToString() & "); "
        End If

        GR.DrawString(sTxt, fnt, br, TotMgn.Left + 10, 5)
    End Sub

    Private Sub DispMsg(ByVal iDataPktsRem As Integer)

        ' When called from a non-UI thread, the call is marshalled to the form's thread with
        ' Invoke, because the form caption must be set on the UI thread.
        If Me.InvokeRequired Then
            Dim dg As dgDispMsg = AddressOf DispMsg
            Me.Invoke(dg, New Object() {iDataPktsRem})
        Else
            Try
                ' A value of zero or more shows the number of packets still to download, and -1
                ' reports that the server has no data. Other negative values leave the caption
                ' unchanged.
                If iDataPktsRem >= 0 Then
                    Text = "Downloading Tick Data ...[" & iDataPktsRem.ToString & "]"
                ElseIf iDataPktsRem = -1 Then
                    Text = m_Symbol & ": No data available on Server"
                End If
            Catch ex As Exception
                ErrorLog(ex)
            End Try
        End If
    End Sub

    ''' <summary>
    ''' Draws the price axis from the usable chart height, and the volume axis from the volume value
    ''' and scale, after the plotters finish.
    ''' </summary>
    Private Sub PlotPriceVolScale(ByRef GR As Graphics, ByRef GRVol As Graphics, _
                                ByVal sngHigh As Single, ByVal sngLow As Single, ByVal sngProp As Single, _
                                ByVal lVol As Long, ByVal sngPropVol As Single, ByVal sngChartHeight As Single)

        Try
            PlotPriceAxis(GR, sngChartHeight)
            PlotVolumeAxis(GRVol, lVol, sngPropVol)
        Catch ex As Exception
            ErrorLog(ex)
        End Try

    End Sub
#End Region

End Class
