' Hosts one price chart with its volume and studies panes, and turns keyboard, mouse-wheel,
' mouse-drag and splitter input into display changes, mostly followed by a call to ReDrawChart.
' StartDataPoint and EndDataPoint mark the slice of ChartData that is drawn, and the A key, the
' Ctrl-drag zoom and the zoom helpers all work through them. The pointer handlers share the flags
' bCtrlPressed, bStartZoom and bShowCrossHair, so a Ctrl key press must come before the mouse
' press that starts a zoom, and the mouse release ends it. A separate chart-properties window is
' created on demand, kept beside this form when the form activates, and closed when the form is
' disposed. Closing the form saves its settings as the defaults, and the ChartColor setter
' rebuilds the brushes and pen used for drawing.
Partial Public Class frmChart
    Inherits System.Windows.Forms.Form

    Friend WithEvents sptVolStudies As System.Windows.Forms.SplitContainer
    Friend WithEvents picVolume As System.Windows.Forms.PictureBox
    Friend WithEvents picStudies As System.Windows.Forms.PictureBox
    Friend WithEvents csmOpt_RemoveStudies As System.Windows.Forms.ToolStripMenuItem
    Friend WithEvents csmOpt_Sep7d As System.Windows.Forms.ToolStripSeparator
    ''' <summary>
    ''' Mouse moves over picVLineChart and picHLineChart are forwarded to ShowHideCrossHair, so the
    ''' crosshair keeps following the pointer while it is over these controls rather than over
    ''' picchart.
    ''' </summary>
    Friend WithEvents picVLineChart As System.Windows.Forms.PictureBox
    Friend WithEvents picHLineChart As System.Windows.Forms.PictureBox
    Friend WithEvents picVLineVol As System.Windows.Forms.PictureBox
    Friend WithEvents picVLineStudy As System.Windows.Forms.PictureBox
    Friend WithEvents ToolTip1 As System.Windows.Forms.ToolTip
    Friend WithEvents PictureBox1 As System.Windows.Forms.PictureBox

#Region " Variables "

    Public WithEvents oFrmStudiesNew As frmStudies

    Private m_IndexChart As Boolean

    ''' <summary>
    ''' Start and end of the ChartData index range being drawn. The A key sets them to 0 and
    ''' UBound(ChartData), so the end index is inclusive, and the drag zoom always stores the
    ''' smaller index as the start.
    ''' </summary>
    Private m_iStartDataPoint As Integer
    Private m_iEndDataPoint As Integer
    Private m_bDontReDraw As Boolean
    Private m_Symbol As String
    ''' <summary>
    ''' MeLeft, MeTop, MeHeight and MeWidth only store and return these values; nothing shown here
    ''' applies them to the form's real bounds.
    ''' </summary>
    Private m_iLeft As Integer
    Private m_iTop As Integer
    Private m_iHeight As Integer
    Private m_iWidth As Integer

    Private m_AfterReqCurrentChartTick As String
    Private m_Studies As stStudies
    Private m_ChartColor As mdlSettings.stColor
    Private m_SettingsData() As Byte
    Private m_ChartInfoDisp As stChartInfo
    ''' <summary>
    ''' Together with m_DataPktRecd, this holds the count of data packets expected and the count
    ''' received so far, so that DispMsg can show how many are still pending.
    ''' </summary>
    Private m_TotDataPkts As Integer
    Private m_DataPktRecd As Integer
#End Region

#Region " Properties "
    Public Property IndexChart() As Boolean
        Get
            Return m_IndexChart
        End Get
        Set(ByVal Value As Boolean)
            m_IndexChart = Value
        End Set
    End Property


    Public Property Chart() As eChart
        Get
            Return m_Chart
        End Get
        Set(ByVal value As eChart)
            m_Chart = value
            mdlCommonFunctions.Chart = value   'To reflect to other Common pieces of code like mdlCommonFunction
        End Set
    End Property
    Public Property ChartType() As eChartType
        Get
            Return m_ChartType
        End Get

        Set(ByVal Value As eChartType)
            m_ChartType = Value
        End Set
    End Property
    Public Property StartDataPoint() As Integer
        Get
            Return m_iStartDataPoint
        End Get

        Set(ByVal Value As Integer)
            m_iStartDataPoint = Value
        End Set
    End Property
    Public Property EndDataPoint() As Integer
        Get
            Return m_iEndDataPoint
        End Get

        Set(ByVal Value As Integer)
            m_iEndDataPoint = Value
        End Set
    End Property
    Public Property ShowStudiesChart() As Boolean
        Get
            Return m_bShowStudiesChart
        End Get

        Set(ByVal Value As Boolean)
            m_bShowStudiesChart = Value
        End Set
    End Property
    ''' <summary>
    ''' Reads the context-menu check mark directly, so the V key and the menu item stay in step
    ''' without a separate field. IsVolumeDisplayed is a different, independently stored flag.
    ''' </summary>
    Public ReadOnly Property DisplayVolumeChart() As Boolean
        Get
            Return csmOpt_ShowVolume.Checked
        End Get

    End Property
    Public Property DrawTrendLine() As Boolean
        Get
            Return m_DrawTrendLine
        End Get

        Set(ByVal Value As Boolean)
            m_DrawTrendLine = Value
        End Set
    End Property
    Public Property DragStartPosition() As Single
        Get
            Return m_sngDragStartPosition
        End Get

        Set(ByVal Value As Single)
            m_sngDragStartPosition = Value
        End Set
    End Property
    Public Property DontReDraw() As Boolean
        Get
            Return m_bDontReDraw
        End Get

        Set(ByVal Value As Boolean)
            m_bDontReDraw = Value
        End Set
    End Property
    Public Property ScripToken() As Long
        Get
            Return m_ScripToken
        End Get

        Set(ByVal Value As Long)
            m_ScripToken = Value
        End Set
    End Property
    Public Property Symbol() As String
        Get
            Return m_Symbol
        End Get

        Set(ByVal Value As String)
            m_Symbol = Value
        End Set
    End Property
    Public Property MeLeft() As Integer
        Get
            Return m_iLeft
        End Get

        Set(ByVal Value As Integer)
            m_iLeft = Value
        End Set
    End Property
    Public Property MeTop() As Integer
        Get
            Return m_iTop
        End Get

        Set(ByVal Value As Integer)
            m_iTop = Value
        End Set
    End Property
    Public Property MeHeight() As Integer
        Get
            Return m_iHeight
        End Get

        Set(ByVal Value As Integer)
            m_iHeight = Value
        End Set
    End Property
    Public Property MeWidth() As Integer
        Get
            Return m_iWidth
        End Get

        Set(ByVal Value As Integer)
            m_iWidth = Value
        End Set
    End Property
    Public Property IsVolumeDisplayed() As Boolean
        Get
            Return m_bisVolumeDisplayed
        End Get

        Set(ByVal Value As Boolean)
            m_bisVolumeDisplayed = Value
        End Set
    End Property

    Public Property AfterReqCurrentChartTick() As String
        Get
            Return m_AfterReqCurrentChartTick
        End Get
        Set(ByVal Value As String)
            m_AfterReqCurrentChartTick = Value
        End Set

    End Property
    ''' <summary>
    ''' Load sets ChartData to Nothing, so this is False until data arrives, and the splitter
    ''' handlers skip their redraws until then.
    ''' </summary>
    Public ReadOnly Property isDataLoaded() As Boolean
        Get
            Return IsArray(ChartData)
        End Get
    End Property

    Public Property AverageTradedPrice() As Single
        Get
            Return ChartInfo.ATP
        End Get
        Set(ByVal Value As Single)
            ChartInfo.ATP = Value
        End Set
    End Property
    Public Property PreviousClose() As Single
        Get
            Return ChartInfo.PrevClose
        End Get

        Set(ByVal Value As Single)
            ChartInfo.PrevClose = Value
        End Set
    End Property

    Public Property Studies() As frmChart.stStudies
        Get
            Return m_Studies
        End Get
        Set(ByVal Value As frmChart.stStudies)
            m_Studies = Value
        End Set
    End Property

    ''' <summary>
    ''' Disposes the old text brush, axis brush and volume pen before creating new ones from the
    ''' Text, AxisLabel and VolBar colours, so repeated assignments do not pile up undisposed GDI
    ''' objects. The Nothing checks let the first assignment pass.
    ''' </summary>
    Public Property ChartColor() As mdlSettings.stColor
        Get
            Return m_ChartColor
        End Get
        Set(ByVal Value As mdlSettings.stColor)
            m_ChartColor = Value
            If BrushText IsNot Nothing Then BrushText.Dispose()
            If AxisBrushText IsNot Nothing Then AxisBrushText.Dispose()
            If PenVolBar IsNot Nothing Then PenVolBar.Dispose()
            BrushText = New SolidBrush(m_ChartColor.Text)
            AxisBrushText = New SolidBrush(m_ChartColor.AxisLabel)
            PenVolBar = New Pen(m_ChartColor.VolBar)
        End Set
    End Property


    ''' <summary>
    ''' Each read rebuilds the bytes from GetCurrSettings, so a value assigned through the setter is
    ''' replaced on the next read.
    ''' </summary>
    Public Property SettingsData() As Byte()
        Get
            m_SettingsData = GetCurrSettings()
            Return m_SettingsData
        End Get

        Set(ByVal Value As Byte())
            m_SettingsData = Value
        End Set

    End Property
    Public Property SaveSettingsOnClose() As Boolean
        Get
            Return m_bSaveSettingsOnClose
        End Get

        Set(ByVal value As Boolean)
            m_bSaveSettingsOnClose = value
        End Set
    End Property
    Public Property ChartInfoDisp() As stChartInfo
        Get
            Return m_ChartInfoDisp
        End Get
        Set(ByVal Value As stChartInfo)
            m_ChartInfoDisp = Value
        End Set
    End Property
    ''' <summary>
    ''' Shows the full total as soon as it is set. It must be set before DataPktRecd, because the
    ''' pending count shown there is computed from this total.
    ''' </summary>
    Public WriteOnly Property TotDataPkts() As Integer
        Set(ByVal Value As Integer)
            m_TotDataPkts = Value
            DispMsg(m_TotDataPkts)
        End Set
    End Property
    Public WriteOnly Property DataPktRecd() As Integer
        Set(ByVal Value As Integer)
            m_DataPktRecd = Value
            ' Shows the packets still pending. With 10 in total, 3
            ' received shows 7 and 8 received shows 2.
            DispMsg(m_TotDataPkts - m_DataPktRecd)
        End Set
    End Property
#End Region

#Region " Events "

    ''' <summary>
    ''' Keeps the properties window docked to the chart's right edge, clamped 2 px inside the
    ''' working area. Example: chart Left 100, Width 800, screen 1280 and window width 300 give
    ''' Min(900, 978) = 900; with chart Left 600 it gives Min(1400, 978) = 978.
    ''' </summary>
    Private Sub frmChart_Activated(ByVal sender As Object, ByVal e As System.EventArgs) Handles Me.Activated
        Try
            If IsNothing(oFrmChartProperties) = False Then
                With oFrmChartProperties
                    .Left = Math.Min(Me.Left + Me.Width, Screen.PrimaryScreen.WorkingArea.Width - .Width - 2)
                    .Top = Me.Top
                End With
            End If
        Catch ex As Exception
            PriceCharts.ErrorLog(ex)
        End Try

    End Sub

    ''' <summary>
    ''' Closes the companion properties window along with the chart; any exception from the call is
    ''' logged instead of raised.
    ''' </summary>
    Private Sub frmChart_Disposed(ByVal sender As Object, ByVal e As System.EventArgs) Handles Me.Disposed
        Try
            oFrmChartProperties.Close()
        Catch ex As Exception
            PriceCharts.ErrorLog(ex)
        End Try
    End Sub
    ''' <summary>
    ''' Saves the current settings as the defaults each time the form closes; an error while saving
    ''' is logged and does not cancel the close.
    ''' </summary>
    Private Sub frmChart_FormClosing(ByVal sender As Object, ByVal e As System.Windows.Forms.FormClosingEventArgs) Handles Me.FormClosing
        Try
            SaveSettingsAsDefault()
        Catch ex As Exception
            ErrorLog(ex)
        End Try
    End Sub
    Private Sub frmChart_KeyDown(ByVal sender As Object, ByVal e As System.Windows.Forms.KeyEventArgs) Handles Me.KeyDown
        Try
            ' This is True only when the key pressed is Ctrl itself, so any other key clears a
            ' pending Ctrl-zoom request.
            bCtrlPressed = e.KeyCode = Keys.ControlKey
            If e.KeyCode = Keys.Escape Then
                Me.Close()
            ElseIf e.KeyCode = Keys.F4 And e.Alt = False Then
                'No Action.
            ElseIf e.KeyCode = Keys.Z Then
                ' Only the menu check mark and the window state change here; the Resize handler
                ' then performs the redraw.
                csmOpt_ZoomUnzoom.Checked = Not csmOpt_ZoomUnzoom.Checked
                If Me.WindowState = FormWindowState.Normal Then
                    Me.WindowState = FormWindowState.Maximized
                Else
                    Me.WindowState = FormWindowState.Normal
                End If
            Else
                If e.KeyCode = Keys.L Or e.KeyCode = Keys.B Or e.KeyCode = Keys.C Then
                    ' The key code is the upper-case character code, for example Keys.L is 76,
                    ' which gives "L". A False return leaves the chart undrawn.
                    If SetChartType(Chr(CInt(e.KeyCode))) = False Then Exit Sub
                ElseIf e.KeyCode = Keys.Oemplus Or e.KeyCode = Keys.Add Then 'Zoom In
                    ZoomIn()
                ElseIf e.KeyCode = Keys.OemMinus Or e.KeyCode = Keys.Subtract Then 'Zoom Out
                    ZoomOut()
                ElseIf e.KeyCode = Keys.V Then
                    csmOpt_ShowVolume.Checked = Not csmOpt_ShowVolume.Checked
                    ShowHideVolumeChart()
                ElseIf e.KeyCode = Keys.H Then
                    bShowHGridLines = Not bShowHGridLines
                    csmOpt_ShowHGrid.Checked = bShowHGridLines
                ElseIf e.KeyCode = Keys.T Then
                    bShowVGridLines = Not bShowVGridLines
                    csmOpt_ShowVGrid.Checked = bShowVGridLines
                ElseIf e.KeyCode = Keys.A Then
                    StartDataPoint = 0
                    ' Shows the whole data set: from the first index through the last.
                    EndDataPoint = UBound(ChartData)
                ElseIf (e.KeyCode >= Keys.D0 And e.KeyCode <= Keys.D3) Or e.KeyCode = Keys.D5 Then
                    Reset4Period(CShort(e.KeyCode - Keys.D0))
                Else
                    Exit Sub
                End If
                ReDrawChart()
            End If

        Catch ex As Exception
            ErrorLog(ex)
        End Try

    End Sub
    Private Sub frmChart_KeyUp(ByVal sender As Object, ByVal e As System.Windows.Forms.KeyEventArgs) Handles Me.KeyUp
        ' Pairs with KeyDown: releasing Ctrl before clicking cancels the zoom request.
        If bCtrlPressed And e.KeyCode = Keys.ControlKey Then
            bCtrlPressed = False
        End If
    End Sub
    ''' <summary>
    ''' Returns the index of the first tick whose time of day, in whole minutes, is strictly later
    ''' than iStartTime. Example: with iStartTime 555, a tick at 09:15:40 floors to 555 and is
    ''' skipped, while one at 09:16:00 gives 556 and is returned. With no such tick, or on an error,
    ''' the function returns Integer's default of 0.
    ''' </summary>
    Private Function GetStDP(ByVal pTickData() As stChartData, ByVal iStartTime As Integer) As Integer
        Dim iMins As Integer
        Try
            For ctr As Integer = 0 To pTickData.Length - 1
                iMins = CInt(Math.Floor(pTickData(ctr).dtmDateTime.TimeOfDay.TotalMinutes))
                If iMins > iStartTime Then
                    Return ctr

                End If
            Next

        Catch ex As Exception
            ErrorLog(ex)
        End Try
    End Function
    Private Sub picHLineChart_MouseMove(ByVal sender As System.Object, ByVal e As System.Windows.Forms.MouseEventArgs) Handles picHLineChart.MouseMove
        Try
            If bShowCrossHair Then
                ' The pointer X is relative to the line control, so TotMgn.Left is added to move
                ' it into chart coordinates; Y is fixed at the control's Top.
                ShowHideCrossHair(e.X + TotMgn.Left, picHLineChart.Top, True)
                ' Forces an immediate repaint so the crosshair keeps up with the pointer instead
                ' of waiting for queued paint messages.
                Me.Refresh()
            End If
        Catch ex As Exception
            ErrorLog(ex)
        End Try
    End Sub
    Private Sub picVLineChart_MouseMove(ByVal sender As System.Object, ByVal e As System.Windows.Forms.MouseEventArgs) Handles picVLineChart.MouseMove
        Try
            If bShowCrossHair Then
                ShowHideCrossHair(picVLineChart.Left, e.Y + TotMgn.Top, True)

                Me.Refresh()
            End If
        Catch ex As Exception
            ErrorLog(ex)
        End Try
    End Sub

#Region "frmChart_Load"
    Private Sub frmChart_Load(ByVal sender As Object, ByVal e As System.EventArgs) Handles MyBase.Load
        Try
            ' Defaults are loaded first so that SetBackColor and the first redraw use them.
            ' Clearing ChartData and TickData makes isDataLoaded False until data arrives.
            GetDefaultSetting()

            SetBackColor()
            ChartData = Nothing
            TickData = Nothing
            Best5 = New stBest5BO

            ' Intraday charts hide these margin tool strips.
            If Chart = eChart.IntraDay Then
                TlsLeftBottom_forBottomMargin.Visible = False
                TlsRightBottom_forBottomMargin.Visible = False
                TlsRightBottom_forRightMargin.Visible = False
                TlsRightTop_forRightMargin.Visible = False
                TlsRightTop_forTopMargin.Visible = False
            End If
            ' Starts with an empty tooltip on the chart picture.
            ToolTip1.SetToolTip(Me.picchart, "")
            SetChartType(0)
            ReDrawChart()

        Catch ex As Exception
            ErrorLog(ex)
        End Try
    End Sub
#End Region 'frmChart_Load

#Region "frmChart_MaximumSizeChanged"
    Private Sub frmChart_MaximumSizeChanged(ByVal sender As Object, ByVal e As System.EventArgs) Handles Me.MaximumSizeChanged

    End Sub
#End Region 'frmChart_MaximumSizeChanged

#Region "Form_MouseWheel"
    Private Sub frmChart_MouseWheel(ByVal sender As Object, ByVal e As System.Windows.Forms.MouseEventArgs) Handles Me.MouseWheel
        Try
            ' A delta of exactly zero also counts as zoom-in. Each wheel event gives one ZoomIn or
            ' ZoomOut call whatever the size of the delta.
            If e.Delta >= 0 Then '/* Zoom-in */
                ZoomIn()
            ElseIf e.Delta < 0 Then '/* Zoom-out */
                ZoomOut()
            End If
        Catch ex As Exception
            ErrorLog(ex)
        End Try

    End Sub
#End Region 'Form_MouseWheel

#Region "frmChart_Resize"
    Private Sub frmChart_Resize(ByVal sender As Object, ByVal e As System.EventArgs) Handles Me.Resize
        Try

            ' Skips drawing while hidden or minimized. The crosshair is hidden after each redraw
            ' so it is not left at a position that no longer matches the new layout.
            If Me.Visible And WindowState <> FormWindowState.Minimized Then
                ReDrawChart()
                ShowHideCrossHair(0, 0, False)
            End If
        Catch ex As Exception
            ErrorLog(ex)
        End Try
    End Sub
    ''' <summary>
    ''' Repeats the Resize work once the user finishes a drag-resize.
    ''' </summary>
    Private Sub frmChart_ResizeEnd(ByVal sender As Object, ByVal e As System.EventArgs) Handles Me.ResizeEnd
        Try

            If Me.Visible And WindowState <> FormWindowState.Minimized Then
                ReDrawChart()
                ShowHideCrossHair(0, 0, False)
            End If
        Catch ex As Exception
            ErrorLog(ex)
        End Try
    End Sub
#End Region 'frmChart_Resize

    Private Sub picchart_DragEnter(ByVal sender As Object, ByVal e As System.Windows.Forms.DragEventArgs) Handles picchart.DragEnter
        Try
            ' Accepts drops only of text data; otherwise Effect keeps its default, and the pointer
            ' shows that no drop is allowed.
            If e.Data.GetDataPresent(DataFormats.Text) Then
                e.Effect = DragDropEffects.All
            End If
        Catch ex As Exception
            ErrorLog(ex)

        End Try
    End Sub

#Region "picChart MouseDown"
    Private Sub picchart_MouseDown(ByVal sender As Object, ByVal e As System.Windows.Forms.MouseEventArgs) Handles picchart.MouseDown
        Try
            ' A click after Ctrl starts a drag zoom. The flag is cleared at once, so a later click
            ' without a fresh Ctrl press shows the crosshair instead.
            If bCtrlPressed Then
                bCtrlPressed = False
                bStartZoom = True

                ' Draws a 1-pixel white marker at the press position, as tall as picchart's
                ' display area; MouseUp later reads its Left as one end of the zoom range.
                With lblStartPosForZoom
                    .Height = picchart.DisplayRectangle.Height
                    .Top = picchart.DisplayRectangle.Top
                    .BackColor = Color.White
                    .Visible = True
                    .Left = e.X
                    .Width = 1
                End With

            Else
                ' In this branch bCtrlPressed is already False, so the crosshair is always
                ' switched on here.
                bShowCrossHair = Not bCtrlPressed
            End If

        Catch ex As Exception
            ErrorLog(ex)
        End Try
    End Sub
#End Region

#Region "picChart_MouseMove"
    Private Sub picChart_MouseMove(ByVal sender As Object, ByVal e As System.Windows.Forms.MouseEventArgs) Handles picchart.MouseMove
        Try


            If bStartZoom Then

                ' While a zoom drag is in progress, the end marker follows the pointer.
                With lblEndPosForZoom
                    .Height = picchart.DisplayRectangle.Height
                    .Top = picchart.DisplayRectangle.Top
                    .BackColor = Color.White
                    .Visible = True
                    .Left = e.X
                    .Width = 1
                End With
            End If

            If bShowCrossHair Then
                ShowHideCrossHair(e.X, e.Y, True)
                Me.Refresh()
            End If

            ' The data point under the pointer is kept in iLastDataPoint, and its values are shown
            ' when data is loaded.
            iLastDataPoint = GetDataPointAtPos(e.X)

            If IsNothing(ChartData) = False Then
                DispInfoAtMouse(ChartData(iLastDataPoint))
            End If

            DispOAPToolTip(e.X, e.Y)
        Catch ex As Exception
            ' An out-of-range index, for example when the pointer is past the last data point, is
            ' expected here and is not logged; other errors are logged.
            If ex.Message <> "Index was outside the bounds of the array." Then
                ErrorLog(ex)
            End If
        End Try
    End Sub
#End Region

#Region "picChart MouseUp"
    Private Sub picChart_MouseUp(ByVal sender As Object, ByVal e As System.Windows.Forms.MouseEventArgs) Handles picchart.MouseUp
        Dim iStartDP As Integer
        Dim iEndDP As Integer
        Try
            If bStartZoom Then
                With lblEndPosForZoom
                    .Height = picchart.DisplayRectangle.Height
                    .Top = picchart.DisplayRectangle.Top
                    .BackColor = Color.White
                    .Visible = True
                    .Left = e.X
                    .Width = 1
                End With
                bStartZoom = False
                lblEndPosForZoom.Visible = False
                lblStartPosForZoom.Visible = False

                ' The start index comes from the release position and the end index from the press
                ' marker, so they may be in either order; the branches below store the smaller as
                ' StartDataPoint. Example: press at point 80 and release at point 20 give Start 20
                ' and End 80.
                iStartDP = GetDataPointAtPos(e.X)
                iEndDP = GetDataPointAtPos(lblStartPosForZoom.Left)

                ' Press and release on the same data point leave the range unchanged and skip the
                ' redraw.
                If iStartDP = iEndDP Then Exit Sub

                If iStartDP < iEndDP Then
                    EndDataPoint = iEndDP
                    StartDataPoint = iStartDP
                ElseIf iStartDP > iEndDP Then
                    EndDataPoint = iStartDP
                    StartDataPoint = iEndDP
                End If
                ReDrawChart()
            Else
                ' A plain click-release hides the crosshair that MouseDown switched on.
                bShowCrossHair = False
                ShowHideCrossHair(e.X, e.Y, bShowCrossHair)
            End If
        Catch ex As Exception
            ErrorLog(ex)
        End Try

    End Sub
#End Region

    ''' <summary>
    ''' Handles moves over both the volume and the studies panes; only the pointer's X is passed on,
    ''' with -1 in place of Y.
    ''' </summary>
    Private Sub picVolume_MouseMove(ByVal sender As Object, ByVal e As System.Windows.Forms.MouseEventArgs) Handles picVolume.MouseMove, picStudies.MouseMove
        Try
            If bShowCrossHair Then
                ShowHideCrossHair(e.X, -1, True)
                Me.Refresh()
            End If
        Catch ex As Exception
            ErrorLog(ex)
        End Try
    End Sub

#Region "Form Splitter"

    ''' <summary>
    ''' Redraws only when SplitterMoving set the flag first, once per move, and only after the form
    ''' exists and data is loaded. The crosshair is then resized to the new pane sizes.
    ''' </summary>
    Private Sub sptChart_SplitterMoved(ByVal sender As Object, ByVal e As System.Windows.Forms.SplitterEventArgs) Handles sptChart.SplitterMoved
        Try
            If Me.Created And isDataLoaded Then
                If m_bSptChtMvd Then
                    m_bSptChtMvd = False
                    ReDrawChart()
                    ResizeCrossHair()
                End If
            End If
        Catch ex As Exception
            ErrorLog(ex)

        End Try
    End Sub


    Private Sub sptChart_SplitterMoving(ByVal sender As Object, ByVal e As System.Windows.Forms.SplitterCancelEventArgs) Handles sptChart.SplitterMoving
        ' Marks that a splitter drag is in progress, so SplitterMoved knows it must redraw.
        m_bSptChtMvd = True
    End Sub


    ''' <summary>
    ''' Works like the sptChart pair, but for the splitter between the volume and studies panes.
    ''' </summary>
    Private Sub sptVolStudies_SplitterMoved(ByVal sender As Object, ByVal e As System.Windows.Forms.SplitterEventArgs) Handles sptVolStudies.SplitterMoved
        Try
            If Me.Created And isDataLoaded Then
                If m_bSptVolMvd Then
                    m_bSptVolMvd = False
                    ReDrawChart()
                    ResizeCrossHair()
                End If
            End If
        Catch ex As Exception
            ErrorLog(ex)

        End Try
    End Sub


    Private Sub sptVolStudies_SplitterMoving(ByVal sender As Object, ByVal e As System.Windows.Forms.SplitterCancelEventArgs) Handles sptVolStudies.SplitterMoving
        m_bSptVolMvd = True
    End Sub

#End Region

#Region "Chart Prop"
    Private Sub csmOpt_DispProp_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles csmOpt_DispProp.Click
        Try
            ' The properties window is created only once and reused after that; it shares this
            ' form's MDI parent and receives the current colours before it is shown.
            If oFrmChartProperties Is Nothing Then oFrmChartProperties = New frmChartProperties
            With oFrmChartProperties
                .ChartForm = Me
                .MdiParent = Me.MdiParent
                ' Uses the same right-edge placement rule as the Activated handler.
                .Left = Math.Min(Me.Left + Me.Width, Screen.PrimaryScreen.WorkingArea.Width - .Width - 2)
                .Top = Me.Top
                .ChartColor = m_ChartColor
                .Show()
            End With

        Catch ex As Exception
            ErrorLog(ex)
        End Try
    End Sub
#End Region

#End Region

End Class
