' Handles the chart window's option menu. It exports the stacked chart panels to a bitmap or JPEG
' file, switches chart type and period, toggles overlays, grids, axes and the volume and studies
' panes, zooms, opens the tick list and adds technical studies. Each handler wraps its work in
' Try/Catch and passes any exception to ErrorLog, so bad input such as non-numeric dialog text
' quietly ends the handler. Most handlers change a flag or the shared study state m_Studies and
' then call ReDrawChart. Study handlers follow one sequence: tick the menu item, replace
' oFrmStudiesNew with a fresh frmStudies, hand it the visible range and m_Studies, and on OK copy
' the study set back, read parameters from its text boxes, compute the series through objBL, then
' place or refresh it.
Option Explicit On 

Partial Public Class frmChart
    Inherits System.Windows.Forms.Form

    ''' <summary>
    ''' The price bars behind the chart. Its upper bound sets the end of the full-range zoom, and it
    ''' is the input to every objBL calculation and to the tick list.
    ''' </summary>
    Dim ChartData() As stChartData
    ''' <summary>
    ''' Interval of the current data. An intraday chart with 0 here is treated as raw tick data, on
    ''' which ATR, Williams %R, MFI and Stochastics refuse to run.
    ''' </summary>
    Dim iTimeInterval As Int16


#Region "Chart Options Area"

#Region "Chart Types Properties"

    ''' <summary>
    ''' Composes the visible panels into one image from top to bottom and writes it as BMP or JPEG,
    ''' depending on the extension typed in the dialog.
    ''' </summary>
    Private Sub csmOpt_SaveJPG_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles csmOpt_SaveJPG.Click
        Try

            dlgSaveFileAs.Filter = "Bitmap Files|*.bmp|*.Jpeg|*.jpg"
            ' Clearing the name first means a cancelled dialog leaves it empty, so the block below
            ' is skipped and nothing is written.
            dlgSaveFileAs.FileName = ""
            dlgSaveFileAs.ShowDialog()

            If (dlgSaveFileAs.FileName <> "") Then
                ' Width comes from the chart image itself, while height adds up the control
                ' heights of each panel that will be drawn, so the bitmap holds the whole stack;
                ' hidden volume and studies panes add nothing.
                picSaveJPG.Width = picchart.Image.Width
                picSaveJPG.Height = picchart.Height + picTime.Height + picStatus.Height
                If picVolume.Visible = True Then picSaveJPG.Height = picSaveJPG.Height + picVolume.Height
                If picStudies.Visible = True Then picSaveJPG.Height = picSaveJPG.Height + picStudies.Height

                Dim myChartBitMap As New System.Drawing.Bitmap(picSaveJPG.Width, picSaveJPG.Height)
                Dim chartJPGGraphic As System.Drawing.Graphics = System.Drawing.Graphics.FromImage(myChartBitMap)

                chartJPGGraphic.CompositingQuality = Drawing2D.CompositingQuality.HighQuality
                chartJPGGraphic.PixelOffsetMode = Drawing2D.PixelOffsetMode.HighQuality

                picSaveJPG.BackColor = picchart.BackColor

                Dim iExtraHt As Int32
                ' iExtraHt is the running top edge: each panel is drawn at the current offset,
                ' then the offset grows by that panel's height. With a 300 px chart and a visible
                ' 80 px volume pane, the volume image lands at 300 and the next panel at 380.
                iExtraHt = 0

                chartJPGGraphic.DrawImage(picchart.Image, 0, iExtraHt)
                iExtraHt = iExtraHt + picchart.Height

                If picVolume.Visible Then
                    chartJPGGraphic.DrawImage(picVolume.Image, 0, iExtraHt)
                    iExtraHt = iExtraHt + picVolume.Height
                End If

                If picStudies.Visible Then
                    chartJPGGraphic.DrawImage(picStudies.Image, 0, iExtraHt)
                    iExtraHt = iExtraHt + picStudies.Height
                End If

                chartJPGGraphic.DrawImage(picTime.Image, 0, iExtraHt)
                iExtraHt = iExtraHt + picTime.Height

                chartJPGGraphic.DrawImage(picStatus.Image, 0, iExtraHt)
                ' The Graphics object is released before the bitmap is assigned and saved.
                chartJPGGraphic.Dispose()

                ' The bitmap from the previous save is disposed before this one takes its place on
                ' picSaveJPG.
                If picSaveJPG.Image IsNot Nothing Then picSaveJPG.Image.Dispose()
                picSaveJPG.Image = myChartBitMap
                ' The test only asks that ".bmp", ".jpg" or ".jpeg" appear after the first
                ' character, ignoring case. ".bmp" is tested first, so "chart.BMP" and also
                ' "a.bmp.jpg" are written as bitmaps, while "chart.png" gets the warning and
                ' nothing is saved.
                If dlgSaveFileAs.FileName.ToLower.IndexOf(".bmp") >= 1 Then
                    picSaveJPG.Image.Save(dlgSaveFileAs.FileName, System.Drawing.Imaging.ImageFormat.Bmp)
                ElseIf dlgSaveFileAs.FileName.ToLower.IndexOf(".jpg") >= 1 Or dlgSaveFileAs.FileName.ToLower.IndexOf(".jpeg") >= 1 Then
                    picSaveJPG.Image.Save(dlgSaveFileAs.FileName, System.Drawing.Imaging.ImageFormat.Jpeg)
                Else
                    MsgBox("Image " & dlgSaveFileAs.FileName & " not saved. Use a .bmp or .jpg file name.", MsgBoxStyle.Exclamation)
                    Exit Sub
                End If
                MsgBox("Image " & dlgSaveFileAs.FileName & " saved.", MsgBoxStyle.Information)
            End If

        Catch ex As Exception
            ErrorLog(ex)
        End Try
    End Sub

    ''' <summary>
    ''' One handler serves the three chart-type items: Line maps to 0, Bar to 1, and any other
    ''' sender, i.e. CandleStick, to 2.
    ''' </summary>
    Private Sub csmOpt_ChartType_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles csmOpt_Line.Click, csmOpt_Bar.Click, csmOpt_CandleStick.Click
        Try
            Dim iChartTypeSelected As Integer

            If sender Is csmOpt_Line Then
                iChartTypeSelected = 0
            ElseIf sender Is csmOpt_Bar Then
                iChartTypeSelected = 1
            Else
                iChartTypeSelected = 2
            End If

            ' The chart is redrawn only when SetChartType returns True.
            If SetChartType(iChartTypeSelected) Then ReDrawChart()

        Catch ex As Exception
            ErrorLog(ex)
        End Try
    End Sub


#End Region 'Chart Types

#Region "Chart Period Properties"

    ''' <summary>
    ''' All period menu items share this handler; the period is taken from the item's name rather
    ''' than its text.
    ''' </summary>
    Private Sub csmOpt_Period_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles csmOpt_Period00.Click, csmOpt_Period01.Click, csmOpt_Period02.Click, csmOpt_Period03.Click, csmOpt_Period05.Click, csmOpt_Period10.Click, csmOpt_Period15.Click, csmOpt_Period30.Click, csmOpt_Period60.Click
        Dim csmOpt_reportclick As ToolStripMenuItem
        Dim Period As Int16
        Try
            csmOpt_reportclick = CType(sender, ToolStripMenuItem)
            ' "csmOpt_Period" is 13 characters long, so the two digits after it are the period.
            ' csmOpt_Period05 gives 5, csmOpt_Period60 gives 60 and csmOpt_Period00 gives 0. A
            ' name without two trailing digits makes the conversion throw, and the exception goes
            ' to ErrorLog.
            Period = CType(csmOpt_reportclick.Name.Substring(13, 2), Int16)
            ' The clicked item is ticked before Reset4Period runs; nothing in this handler unticks
            ' the other period items.
            csmOpt_reportclick.Checked = True
            Reset4Period(Period)
        Catch ex As Exception
            ErrorLog(ex)
        End Try
    End Sub

#End Region 'Chart Periods

#Region "Show / Unshow Charts"

    Private Sub csmOpt_ShowStudies_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles csmOpt_ShowStudies.Click
        Try
            ' The tick is flipped first and then checked. Turning the pane on while no studies are
            ' plotted (iPlotted = 0) shows a message and reverts the tick. Turning it off is
            ' always allowed and collapses Panel2 of the split container.
            csmOpt_ShowStudies.Checked = Not csmOpt_ShowStudies.Checked
            If (m_Studies.iPlotted = 0) And (csmOpt_ShowStudies.Checked) Then
                MsgBox("No Studies loaded yet")
                csmOpt_ShowStudies.Checked = False
            Else
                sptVolStudies.Panel2Collapsed = Not csmOpt_ShowStudies.Checked
                Call ReDrawChart()
            End If
        Catch ex As Exception
            ErrorLog(ex)
        End Try
    End Sub

    ''' <summary>
    ''' Only redraws; this handler changes no state itself.
    ''' </summary>
    Private Sub csmOpt_ShowLines_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles csmOpt_ShowLines.Click
        Try
            ReDrawChart()
        Catch ex As Exception
            ErrorLog(ex)
        End Try
    End Sub

    ''' <summary>
    ''' Showing or hiding the volume pane is left entirely to ShowHideVolumeChart.
    ''' </summary>
    Private Sub csmOpt_ShowVolume_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles csmOpt_ShowVolume.Click
        Try
            Call ShowHideVolumeChart()
        Catch ex As Exception
            ErrorLog(ex)
        End Try
    End Sub

    Private Sub csmOpt_ShowBest5BO_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles csmOpt_ShowBest5BO.Click
        Try
            ' The tick is toggled here by hand, and the redraw follows.
            csmOpt_ShowBest5BO.Checked = Not csmOpt_ShowBest5BO.Checked
            ReDrawChart()
        Catch ex As Exception
            ErrorLog(ex)
        End Try
    End Sub

#End Region 'ShowCharts

#Region "Show Tick List"

    ''' <summary>
    ''' Reuses one tick-list window across clicks, creating it only on the first click, and pushes
    ''' this chart's current settings into it on every show.
    ''' </summary>
    Private Sub csmOpt_ShowTickList_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles csmOpt_ShowTickList.Click
        Try
            If IsNothing(ofrmTickList) Then
                ofrmTickList = New frmTickList
            End If
            With ofrmTickList
                ' The list gets the same MDI parent as this chart. IntraDay, interval, token,
                ' symbol and bars are all set before Show.
                .MdiParent = Me.ParentForm
                .IntraDay = (Chart = eChart.IntraDay)
                .TimeInterval = iTimeInterval
                .Token = CInt(m_ScripToken)
                .ScripName = m_Symbol
                .ChartData = ChartData
                .Show()
            End With
        Catch ex As Exception
            ErrorLog(ex)
        End Try
    End Sub

#End Region 'TickList

#Region "Show Grids"

    ''' <summary>
    ''' Both grid items only trigger a redraw.
    ''' </summary>
    Private Sub csmOpt_ShowGrid_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles csmOpt_ShowVGrid.Click, csmOpt_ShowHGrid.Click
        Try
            ReDrawChart()
        Catch ex As Exception
            ErrorLog(ex)
        End Try
    End Sub

#End Region 'ShowGrid

#Region "ZoomControls"

    Private Sub csmOpt_ZoomMinus_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles csmOpt_ZoomMinus.Click
        Try
            ZoomOut()
        Catch ex As Exception
            ErrorLog(ex)
        End Try
    End Sub

    Private Sub csmOpt_ZoomPlus_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles csmOpt_ZoomPlus.Click
        Try
            ZoomIn()
        Catch ex As Exception
            ErrorLog(ex)
        End Try
    End Sub

    ''' <summary>
    ''' Restores the full range, from bar 0 through the upper bound of ChartData; 500 bars give 0 to
    ''' 499. If ChartData was never filled, UBound throws and the error is logged without a redraw.
    ''' </summary>
    Private Sub csmOpt_ZoomReset_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles csmOpt_ZoomReset.Click
        Try
            StartDataPoint = 0
            EndDataPoint = UBound(ChartData)
            Call ReDrawChart()
        Catch ex As Exception
            ErrorLog(ex)
        End Try
    End Sub

    ''' <summary>
    ''' Toggles between normal and maximized; a minimized window falls to the Else branch and
    ''' becomes Normal. The redraw paints the chart at the new size.
    ''' </summary>
    Private Sub csmOpt_ZoomUnzoom_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles csmOpt_ZoomUnzoom.Click
        Try
            If Me.WindowState = FormWindowState.Normal Then
                Me.WindowState = FormWindowState.Maximized
            Else
                Me.WindowState = FormWindowState.Normal
            End If
            ReDrawChart()
        Catch ex As Exception
            ErrorLog(ex)
        End Try
    End Sub

#End Region 'Zoom

#Region "LeftXAxis"

    ''' <summary>
    ''' Both axis-side items just redraw.
    ''' </summary>
    Private Sub csmOpt_LeftXAxis_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles csmOpt_LeftXAxis.Click, csmOpt_RightXAxis.Click
        Try
            Call ReDrawChart()
        Catch ex As Exception
            ErrorLog(ex)
        End Try
    End Sub

#End Region 'LeftXAxis

#Region "Add Techincal Studies to Main Charts"

    ''' <summary>
    ''' Adds a moving-average overlay on the price chart for each distinct type and period, appended
    ''' to m_Studies.MA.
    ''' </summary>
    Private Sub csmOpt_MovAvg_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles csmOpt_MovAvg.Click
        Try
            Dim iLevel As Int16, np As Int16
            Dim [cType] As String
            Dim dlgRes As DialogResult
            ' The empty Then branch means the item ends up checked whatever its previous state.
            If csmOpt_MovAvg.CheckState = CheckState.Checked Then
            Else
                csmOpt_MovAvg.CheckState = CheckState.Checked
            End If

            ' Any earlier dialog is disposed and a fresh one built, so settings travel only
            ' through m_Studies and not through the dialog object.
            If oFrmStudiesNew IsNot Nothing Then oFrmStudiesNew.Dispose()
            oFrmStudiesNew = New frmStudies
            With oFrmStudiesNew
                .StudyToDisplay = eMainStudyType.MovingAverage
                .StartDataPoint = m_iStartDataPoint
                .EndDataPoint = m_iEndDataPoint
                .cboType.Text = "Simple"
                .Studies = m_Studies
                dlgRes = .ShowDialog
                ' m_Studies takes the dialog's copy before the duplicate check, so edits made in
                ' the dialog are kept even when the new average is rejected.
                If dlgRes = Windows.Forms.DialogResult.OK Then
                    m_Studies = .Studies
                    np = CShort(.txtPeriod_B.Text)
                    ' Only the first letter of the type name is kept, upper-cased, so "Simple" is
                    ' stored as "S".
                    [cType] = .cboType.Text.Substring(0, 1).ToUpper
                    ' With no MA array yet, the first entry goes at index 0. Otherwise FindMA
                    ' looks for an entry with the same type and period, and any result other than
                    ' -1 exits without adding, so an average is not plotted twice. A new average
                    ' goes one past the current upper bound: entries 0 and 1 give index 2.
                    If m_Studies.MA Is Nothing Then
                        iLevel = 0
                    Else
                        iLevel = FindMA([cType], np)
                        If iLevel <> -1 Then Exit Sub
                        iLevel = m_Studies.MA.GetUpperBound(0) + 1
                    End If
                    ' ReDim Preserve grows the array while keeping the existing averages.
                    ReDim Preserve m_Studies.MA(iLevel)
                    m_Studies.MA(iLevel).n = np
                    m_Studies.MA(iLevel).Type = [cType]
                    m_Studies.MA(iLevel).Data = SetMA([cType], np)
                    PlotMA(m_Studies.MA(iLevel).Data)
                End If
            End With
        Catch ex As Exception
            ErrorLog(ex)
        End Try
    End Sub

    ''' <summary>
    ''' Sets up Bollinger Bands on the price chart. Only one band set is held, so each OK replaces
    ''' the previous one.
    ''' </summary>
    Private Sub csmOpt_BollBand_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles csmOpt_BollBand.Click
        Try
            Dim dlgRes As DialogResult

            If csmOpt_BollBand.CheckState = CheckState.Checked Then
            Else
                csmOpt_BollBand.CheckState = CheckState.Checked
            End If

            If oFrmStudiesNew IsNot Nothing Then oFrmStudiesNew.Dispose()
            oFrmStudiesNew = New frmStudies
            With oFrmStudiesNew
                .StudyToDisplay = eMainStudyType.Bollinger_Bands
                .StartDataPoint = m_iStartDataPoint
                .EndDataPoint = m_iEndDataPoint
                ' Defaults of 20 periods and 2 deviations are written into m_Studies before it is
                ' handed to the dialog.
                m_Studies.BollBand.n = CShort("20")
                m_Studies.BollBand.sd = CShort("2")
                .Studies = m_Studies
                dlgRes = .ShowDialog
                If dlgRes = Windows.Forms.DialogResult.OK Then
                    m_Studies = .Studies
                    m_Studies.BollBand.n = CShort(.txtPeriod_B.Text)
                    ' CShort yields whole numbers only. A deviation typed as 2.5 becomes 2, and
                    ' non-numeric text throws to ErrorLog.
                    m_Studies.BollBand.sd = CShort(.txtParam2_B.Text)
                    m_Studies.BollBand.Data = objBL.CalcBollBand(ChartData, m_Studies.BollBand.n, m_Studies.BollBand.sd)
                    PlotBollBand(m_Studies.BollBand.Data)
                End If
            End With
        Catch ex As Exception
            ErrorLog(ex)
        End Try
    End Sub

#End Region 'Technical Studies to Main Charts

#Region "Add Techincal Studies to Individual Charts"

    ''' <summary>
    ''' Adds Average True Range to the separate studies pane, or recomputes it there.
    ''' </summary>
    Private Sub csmOpt_ATR_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles csmOpt_ATR.Click
        Try
            Dim sngPosn As Int16
            Dim dlgRes As DialogResult
            If csmOpt_ATR.CheckState = CheckState.Checked Then
            Else
                csmOpt_ATR.CheckState = CheckState.Checked
            End If

            ' This guard runs after the menu item is ticked, so a refused request still leaves the
            ' item checked.
            If Chart = eChart.IntraDay And iTimeInterval = 0 Then
                MsgBox("Average True Range cannot be plotted on intraday tickdata with a Period 0")
                Exit Sub
            End If
            If oFrmStudiesNew IsNot Nothing Then oFrmStudiesNew.Dispose()
            oFrmStudiesNew = New frmStudies
            With oFrmStudiesNew
                .StudyToDisplay = eMainStudyType.AverageTrueRange
                .StartDataPoint = m_iStartDataPoint
                .EndDataPoint = m_iEndDataPoint
                .Studies = m_Studies
                dlgRes = .ShowDialog
                If dlgRes = Windows.Forms.DialogResult.OK Then
                    m_Studies = .Studies
                    m_Studies.ATR.n = CShort(.txtPeriod_A.Text)
                    m_Studies.ATR.Data = objBL.CalcATR(ChartData, m_Studies.ATR.n)
                    ' FindStudyPosn returns 0 when the study has no slot in the studies pane yet.
                    ' In that case the plotted count rises and becomes the new study's slot: with
                    ' two studies already shown, ATR takes slot 3. Heights are reworked before the
                    ' redraw so the new panel is sized first. A study that already has a slot is
                    ' passed to HandleStudies after its data is recomputed.
                    sngPosn = FindStudyPosn(eMainStudyType.AverageTrueRange)
                    If sngPosn = 0 Then
                        m_Studies.iPlotted += 1
                        m_Studies.ATR.Posn = m_Studies.iPlotted
                        ' iPlotted is at least 1 here, so this always ticks Show Studies and
                        ' expands the pane.
                        csmOpt_ShowStudies.Checked = (m_Studies.iPlotted > 0)
                        sptVolStudies.Panel2Collapsed = Not csmOpt_ShowStudies.Checked
                        ReWorkHeight()
                        ReDrawChart()
                    Else
                        Call HandleStudies()
                    End If
                End If
            End With
        Catch ex As Exception
            ErrorLog(ex)
        End Try
    End Sub

    ''' <summary>
    ''' Williams %R follows the same flow as ATR: it refuses intraday tick data, then on OK
    ''' recomputes with the period from txtPeriod_A and places or refreshes the study.
    ''' </summary>
    Private Sub csmOpt_WilliamsR_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles csmOpt_WilliamsR.Click
        Try
            Dim sngPosn As Int16
            Dim dlgRes As DialogResult

            If csmOpt_WilliamsR.CheckState = CheckState.Checked Then
            Else
                csmOpt_WilliamsR.CheckState = CheckState.Checked
            End If

            If Chart = eChart.IntraDay And iTimeInterval = 0 Then
                MsgBox("Williams %R cannot be plotted on intraday tickdata with a Period 0")
                Exit Sub
            End If
            If oFrmStudiesNew IsNot Nothing Then oFrmStudiesNew.Dispose()
            oFrmStudiesNew = New frmStudies
            With oFrmStudiesNew
                .StudyToDisplay = eMainStudyType.WilliamsPercentageR
                .StartDataPoint = m_iStartDataPoint
                .EndDataPoint = m_iEndDataPoint
                .Studies = m_Studies
                dlgRes = .ShowDialog
                If dlgRes = Windows.Forms.DialogResult.OK Then
                    m_Studies = .Studies
                    m_Studies.WillR.n = CShort(.txtPeriod_A.Text)
                    m_Studies.WillR.Data = objBL.CalcWilliamsR(ChartData, m_Studies.WillR.n)
                    sngPosn = FindStudyPosn(eMainStudyType.WilliamsPercentageR)
                    If sngPosn = 0 Then
                        m_Studies.iPlotted += 1
                        m_Studies.WillR.Posn = m_Studies.iPlotted
                        csmOpt_ShowStudies.Checked = (m_Studies.iPlotted > 0)
                        sptVolStudies.Panel2Collapsed = Not csmOpt_ShowStudies.Checked
                        ReWorkHeight()
                        ReDrawChart()
                    Else
                        Call HandleStudies()
                    End If
                End If
            End With
        Catch ex As Exception
            ErrorLog(ex)
        End Try

    End Sub

    ''' <summary>
    ''' RSI follows the ATR flow but has no intraday tick-data check, so it runs for any period.
    ''' </summary>
    Private Sub csmOpt_RSI_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles csmOpt_RSI.Click
        Try
            Dim sngPosn As Int16
            Dim dlgRes As DialogResult

            If csmOpt_RSI.CheckState = CheckState.Checked Then
            Else
                csmOpt_RSI.CheckState = CheckState.Checked
            End If

            If oFrmStudiesNew IsNot Nothing Then oFrmStudiesNew.Dispose()
            oFrmStudiesNew = New frmStudies
            With oFrmStudiesNew
                .StudyToDisplay = eMainStudyType.RelativeStrengthIndex
                .StartDataPoint = m_iStartDataPoint
                .EndDataPoint = m_iEndDataPoint
                .Studies = m_Studies
                dlgRes = .ShowDialog
                If dlgRes = Windows.Forms.DialogResult.OK Then
                    m_Studies = .Studies
                    m_Studies.RSI.n = CShort(.txtPeriod_A.Text)
                    m_Studies.RSI.Data = objBL.CalcRSI(ChartData, m_Studies.RSI.n)
                    sngPosn = FindStudyPosn(eMainStudyType.RelativeStrengthIndex)
                    If sngPosn = 0 Then
                        m_Studies.iPlotted += 1
                        m_Studies.RSI.Posn = m_Studies.iPlotted
                        csmOpt_ShowStudies.Checked = (m_Studies.iPlotted > 0)
                        sptVolStudies.Panel2Collapsed = Not csmOpt_ShowStudies.Checked
                        ReWorkHeight()
                        ReDrawChart()
                    Else
                        Call HandleStudies()
                    End If
                End If
            End With
        Catch ex As Exception
            ErrorLog(ex)
        End Try

    End Sub

    ''' <summary>
    ''' Rate of change has no tick-data check either; its period comes from txtPeriod_A.
    ''' </summary>
    Private Sub csmOpt_ROC_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles csmOpt_ROC.Click
        Try
            Dim sngPosn As Int16
            Dim dlgRes As DialogResult

            If csmOpt_ROC.CheckState = CheckState.Checked Then
            Else
                csmOpt_ROC.CheckState = CheckState.Checked
            End If

            If oFrmStudiesNew IsNot Nothing Then oFrmStudiesNew.Dispose()
            oFrmStudiesNew = New frmStudies
            With oFrmStudiesNew
                .StudyToDisplay = eMainStudyType.PriceRateofChange
                .StartDataPoint = m_iStartDataPoint
                .EndDataPoint = m_iEndDataPoint
                .Studies = m_Studies
                dlgRes = .ShowDialog
                If dlgRes = Windows.Forms.DialogResult.OK Then
                    m_Studies = .Studies
                    m_Studies.ROC.n = CShort(.txtPeriod_A.Text)
                    m_Studies.ROC.Data = objBL.CalcPriceROC(ChartData, m_Studies.ROC.n)
                    sngPosn = FindStudyPosn(eMainStudyType.PriceRateofChange)
                    If sngPosn = 0 Then
                        m_Studies.iPlotted += 1
                        m_Studies.ROC.Posn = m_Studies.iPlotted
                        csmOpt_ShowStudies.Checked = (m_Studies.iPlotted > 0)
                        sptVolStudies.Panel2Collapsed = Not csmOpt_ShowStudies.Checked
                        ReWorkHeight()
                        ReDrawChart()
                    Else
                        Call HandleStudies()
                    End If
                End If
            End With
        Catch ex As Exception
            ErrorLog(ex)
        End Try
    End Sub

    ''' <summary>
    ''' Money Flow Index uses the ATR flow, including the refusal for intraday tick data with period
    ''' 0.
    ''' </summary>
    Private Sub csmOpt_MFI_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles csmOpt_MFI.Click
        Try
            Dim sngPosn As Int16
            Dim dlgRes As DialogResult

            If csmOpt_MFI.CheckState = CheckState.Checked Then
            Else
                csmOpt_MFI.CheckState = CheckState.Checked
            End If

            If Chart = eChart.IntraDay And iTimeInterval = 0 Then
                MsgBox("Money Flow Index cannot be plotted on intraday tickdata with a Period 0")
                Exit Sub
            End If
            If oFrmStudiesNew IsNot Nothing Then oFrmStudiesNew.Dispose()
            oFrmStudiesNew = New frmStudies
            With oFrmStudiesNew
                .StudyToDisplay = eMainStudyType.MoneyFlowIndex
                .StartDataPoint = m_iStartDataPoint
                .EndDataPoint = m_iEndDataPoint
                .Studies = m_Studies
                dlgRes = .ShowDialog
                If dlgRes = Windows.Forms.DialogResult.OK Then
                    m_Studies = .Studies
                    m_Studies.MFI.n = CShort(.txtPeriod_A.Text)
                    m_Studies.MFI.Data = objBL.CalcMFI(ChartData, m_Studies.MFI.n)
                    sngPosn = FindStudyPosn(eMainStudyType.MoneyFlowIndex)
                    If sngPosn = 0 Then
                        m_Studies.iPlotted += 1
                        m_Studies.MFI.Posn = m_Studies.iPlotted
                        csmOpt_ShowStudies.Checked = (m_Studies.iPlotted > 0)
                        sptVolStudies.Panel2Collapsed = Not csmOpt_ShowStudies.Checked
                        ReWorkHeight()
                        ReDrawChart()
                    Else
                        Call HandleStudies()
                    End If
                End If
            End With
        Catch ex As Exception
            ErrorLog(ex)
        End Try
    End Sub

    ''' <summary>
    ''' MACD takes three parameters: long periods, short periods and signal periods.
    ''' </summary>
    Private Sub csmOpt_MACD_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles csmOpt_MACD.Click
        Try
            Dim sngPosn As Int16
            Dim dlgRes As DialogResult

            If csmOpt_MACD.CheckState = CheckState.Checked Then
            Else
                csmOpt_MACD.CheckState = CheckState.Checked
            End If

            If oFrmStudiesNew IsNot Nothing Then oFrmStudiesNew.Dispose()
            oFrmStudiesNew = New frmStudies
            With oFrmStudiesNew
                .StudyToDisplay = eMainStudyType.MACD
                .StartDataPoint = m_iStartDataPoint
                .EndDataPoint = m_iEndDataPoint
                ' Before the dialog is shown, whatever its three text boxes hold on construction
                ' is copied into m_Studies, so the study set handed over carries those values.
                ' After OK they are read again to pick up the user's edits.
                m_Studies.MACD.nLong = CShort(.txtLongN.Text)
                m_Studies.MACD.nShort = CShort(.txtShortN.Text)
                m_Studies.MACD.SignalPeriods = CShort(.txtSngPer.Text)
                .Studies = m_Studies
                dlgRes = .ShowDialog
                If dlgRes = Windows.Forms.DialogResult.OK Then
                    m_Studies = .Studies
                    m_Studies.MACD.nLong = CShort(.txtLongN.Text)
                    m_Studies.MACD.nShort = CShort(.txtShortN.Text)
                    m_Studies.MACD.SignalPeriods = CShort(.txtSngPer.Text)
                    m_Studies.MACD.Data = objBL.CalcMACD(ChartData, m_Studies.MACD.nLong, m_Studies.MACD.nShort, m_Studies.MACD.SignalPeriods)
                    sngPosn = FindStudyPosn(eMainStudyType.MACD)
                    If sngPosn = 0 Then
                        m_Studies.iPlotted += 1
                        m_Studies.MACD.Posn = m_Studies.iPlotted
                        csmOpt_ShowStudies.Checked = (m_Studies.iPlotted > 0)
                        sptVolStudies.Panel2Collapsed = Not csmOpt_ShowStudies.Checked
                        ReWorkHeight()
                        ReDrawChart()
                    Else
                        Call HandleStudies()
                    End If
                End If
            End With
        Catch ex As Exception
            ErrorLog(ex)
        End Try
    End Sub

    ''' <summary>
    ''' Stochastics takes a K period from txtPeriod_B and a second period from txtParam2_B, and
    ''' refuses intraday tick data.
    ''' </summary>
    Private Sub csmOpt_Stochastics_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles csmOpt_Stochastics.Click
        Try
            Dim sngPosn As Int16
            Dim dlgRes As DialogResult

            If csmOpt_Stochastics.CheckState = CheckState.Checked Then
            Else
                csmOpt_Stochastics.CheckState = CheckState.Checked
            End If

            If Chart = eChart.IntraDay And iTimeInterval = 0 Then
                MsgBox("Stochastics cannot be plotted on intraday tickdata with a Period 0")
                Exit Sub
            End If

            If oFrmStudiesNew IsNot Nothing Then oFrmStudiesNew.Dispose()
            oFrmStudiesNew = New frmStudies
            With oFrmStudiesNew
                .StudyToDisplay = eMainStudyType.Stochastics
                .StartDataPoint = m_iStartDataPoint
                .EndDataPoint = m_iEndDataPoint
                ' As with MACD, the new dialog's initial text is copied into m_Studies before it
                ' is handed over, then read again after OK.
                m_Studies.Stoc.KPeriod = CShort(.txtPeriod_B.Text)
                m_Studies.Stoc.NPeriod = CShort(.txtParam2_B.Text)
                .Studies = m_Studies
                dlgRes = .ShowDialog
                If dlgRes = Windows.Forms.DialogResult.OK Then
                    m_Studies = .Studies
                    m_Studies.Stoc.KPeriod = CShort(.txtPeriod_B.Text)
                    m_Studies.Stoc.NPeriod = CShort(.txtParam2_B.Text)
                    m_Studies.Stoc.Data = objBL.CalcStochastics(ChartData, m_Studies.Stoc.KPeriod, m_Studies.Stoc.NPeriod)
                    sngPosn = FindStudyPosn(eMainStudyType.Stochastics)
                    If sngPosn = 0 Then
                        m_Studies.iPlotted += 1
                        m_Studies.Stoc.Posn = m_Studies.iPlotted
                        csmOpt_ShowStudies.Checked = (m_Studies.iPlotted > 0)
                        sptVolStudies.Panel2Collapsed = Not csmOpt_ShowStudies.Checked
                        ReWorkHeight()
                        ReDrawChart()
                    Else
                        Call HandleStudies()
                    End If
                End If
            End With
        Catch ex As Exception
            ErrorLog(ex)
        End Try
    End Sub


#End Region 'Technical Studies to Separate Charts


#End Region 'ChartOptionsArea

End Class
