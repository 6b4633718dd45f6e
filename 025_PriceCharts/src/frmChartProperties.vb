''' <summary>
''' Edits the colour scheme of a chart window in a small fixed-size dialog. Each setting pairs a
''' PictureBox swatch with a NumericUpDown opacity percentage, and the two find each other through
''' their Tag, which holds the name of the partner control. The caller sets ChartColor and ChartForm
''' before the form loads. Load shows the colours and keeps the starting scheme in oldChartColor.
''' Edits go into m_ChartColor and reach frmChart on Apply, or at once when Preview is ticked, and
''' closing without Apply puts back the starting scheme if a preview was pushed.
''' </summary>
Public Class frmChartProperties
    ''' <summary>
    ''' Working scheme that every edit writes into and Apply or preview hands to the chart.
    ''' </summary>
    Private m_ChartColor As mdlSettings.stColor
    ''' <summary>
    ''' Scheme captured at Load, pushed back to the chart when a previewed change is discarded on
    ''' close.
    ''' </summary>
    Private oldChartColor As mdlSettings.stColor
    Private m_ChartForm As frmChart
    ''' <summary>
    ''' True while m_ChartColor holds changes not yet shown on the chart; a preview clears it.
    ''' </summary>
    Private isDirty As Boolean
    ''' <summary>
    ''' Set once any edit has been pushed to the chart through preview, so closing knows the chart
    ''' must be restored.
    ''' </summary>
    Private bPreviewDone As Boolean
    ''' <summary>
    ''' Raised while DispColorInUI fills the spinners so that nudValueChanged ignores those
    ''' programmatic changes.
    ''' </summary>
    Private bFromCode As Boolean

    Public Property ChartColor() As mdlSettings.stColor
        Get
            Return m_ChartColor
        End Get
        Set(ByVal Value As mdlSettings.stColor)
            m_ChartColor = Value
        End Set
    End Property

    Public WriteOnly Property ChartForm() As frmChart
        Set(ByVal Value As frmChart)
            m_ChartForm = Value
        End Set
    End Property

#Region " Form Controls' Events "
    Private Sub btnApply_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles btnApply.Click
        Try
            ' When isDirty is false nothing is pushed; after a preview the chart already shows the
            ' current scheme.
            If isDirty Then
                m_ChartForm.ChartColor = m_ChartColor
                m_ChartForm.RefreshChart()
            End If
            Me.Dispose()
        Catch ex As Exception
            ErrorLog(ex)
        End Try
    End Sub
    Private Sub btnCancel_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles btnCancel.Click
        Me.Close()
    End Sub
    Private Sub btnFactorySettings_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles btnFactorySettings.Click
        ' Pressing this changes only the dialog, not the chart; the defaults reach the chart
        ' through Apply, or are dropped on close after a prompt because isDirty is set.
        m_ChartColor.Background = Color.Black
        m_ChartColor.Text = Color.FromArgb(200, 125, 82, 26)
        m_ChartColor.TickUp = Color.FromArgb(200, 1, 205, 2)
        m_ChartColor.TickDown = Color.FromArgb(200, 255, 0, 0)
        m_ChartColor.VolBar = Color.FromArgb(100, 180, 180, 180)
        m_ChartColor.CrossHair = Color.FromArgb(130, 255, 255, 255)
        m_ChartColor.AxisLine = Color.Gray
        ' Axis labels and the Best5 lines reuse colours set just above, so they always start out
        ' matching them.
        m_ChartColor.AxisLabel = m_ChartColor.Text
        m_ChartColor.GridLine = Color.DarkGray
        m_ChartColor.OAPLine = Color.Yellow
        m_ChartColor.Best5Bid = m_ChartColor.TickUp
        m_ChartColor.Best5Off = m_ChartColor.TickDown
        m_ChartColor.LTP = Color.Fuchsia
        DispColorInUI()
        isDirty = True
        btnApply.Enabled = True
    End Sub
    Private Sub frmChartProperties_FormClosing(ByVal sender As Object, ByVal e As System.Windows.Forms.FormClosingEventArgs) Handles Me.FormClosing
        Dim result As Boolean
        Try
            result = True
            If isDirty Then
                result = MsgBox("Are you sure you want to discard changes?", MsgBoxStyle.OkCancel Or MsgBoxStyle.Question) = MsgBoxResult.Ok
            End If
            ' A confirmed close, or a close with no pending edits, undoes any preview; an answer
            ' of Cancel keeps the form open.
            If bPreviewDone And result Then
                m_ChartForm.ChartColor = oldChartColor
                m_ChartForm.RefreshChart()
                Me.Dispose()
            ElseIf Not result Then
                e.Cancel = True
            End If
        Catch ex As Exception
            ErrorLog(ex)
        End Try
    End Sub

    Private Sub frmChartProperties_KeyDown(ByVal sender As Object, ByVal e As System.Windows.Forms.KeyEventArgs) Handles Me.KeyDown
        Try
            ' Escape goes through the Cancel path, so the same discard prompt and restore in
            ' FormClosing apply.
            If (e.KeyCode = Keys.Escape) Then btnCancel_Click(Me, Nothing)
        Catch ex As Exception
            ErrorLog(ex)
        End Try
    End Sub

    Private Sub frmChartProperties_Load(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles Me.Load
        Try
            DispColorInUI()
            ' Snapshot is taken after display so the restore point is the scheme the caller
            ' supplied.
            oldChartColor = m_ChartColor
        Catch ex As Exception
            ErrorLog(ex)
        End Try
    End Sub

    Private Sub picChartBackground_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles picBack.Click, picTickDown.Click, picTickUp.Click, picText.Click, _
                picVolBar.Click, picCrossHairLine.Click, picAxisLine.Click, picAxisLabel.Click, picGridLine.Click, picOAPLine.Click, picBest5BidLine.Click, _
                picBest5OffLine.Click, picLTP.Click
        Dim Clr As Color
        Dim nud As NumericUpDown
        Dim pic As PictureBox
        Try
            ' The swatch's Tag must name a NumericUpDown that sits directly in the form's Controls
            ' collection, or the cast throws and the error is only logged.
            pic = CType(sender, PictureBox)
            nud = CType(Controls(pic.Tag.ToString), NumericUpDown)
            ' Opacity percent maps to alpha as value times 2.55, so 50 gives 127.5, which CInt
            ' rounds to even as 128.
            Clr = Color.FromArgb(CInt(Convert.ToDouble(nud.Value) * 2.55), pic.BackColor.R, pic.BackColor.G, pic.BackColor.B)
            With Me.CDlgColor
                .Color = pic.BackColor
                Call .ShowDialog()
                ' Once edits are pending, a dialog that returns the same colour does not clear
                ' them.
                If Not isDirty Then
                    isDirty = (.Color <> pic.BackColor)
                End If

                If isDirty Then
                    ' The dialog supplies only RGB; the alpha comes from the spinner, so picking a
                    ' colour keeps the chosen opacity.
                    pic.BackColor = Color.FromArgb(Clr.A, .Color)
                    SaveColor(pic)
                    If chkPreview.Checked Then
                        m_ChartForm.ChartColor = m_ChartColor
                        m_ChartForm.RefreshChart()
                        bPreviewDone = True
                        ' After a preview the chart matches m_ChartColor, so the change no longer
                        ' counts as pending, but bPreviewDone keeps Apply enabled.
                        isDirty = False
                    End If
                End If
                btnApply.Enabled = isDirty Or bPreviewDone
            End With
        Catch ex As Exception
            ErrorLog(ex)
        End Try
    End Sub
#End Region

#Region " User Defined Functions "
    ''' <summary>
    ''' Copies a swatch's colour into the matching field of m_ChartColor, chosen by the control's
    ''' Name. Background and crosshair rebuild their alpha from their own spinner; the rest take the
    ''' swatch colour as is. A name that matches no branch changes nothing.
    ''' </summary>
    Private Sub SaveColor(ByVal picObj As PictureBox)
        If picObj.Name = "picBack" Then
            m_ChartColor.Background = Color.FromArgb(CInt(Convert.ToDouble(nudBack.Value) * 2.55), picBack.BackColor.R, picBack.BackColor.G, picBack.BackColor.B)
        ElseIf picObj.Name = "picText" Then
            m_ChartColor.Text = picObj.BackColor
        ElseIf picObj.Name = "picTickUp" Then
            m_ChartColor.TickUp = picObj.BackColor
        ElseIf picObj.Name = "picTickDown" Then
            m_ChartColor.TickDown = picObj.BackColor
        ElseIf picObj.Name = "picVolBar" Then
            m_ChartColor.VolBar = picObj.BackColor
        ElseIf picObj.Name = "picCrossHairLine" Then
            m_ChartColor.CrossHair = Color.FromArgb(CInt(Convert.ToDouble(nudCrossHairLine.Value) * 2.55), picCrossHairLine.BackColor.R, picCrossHairLine.BackColor.G, picCrossHairLine.BackColor.B)
        ElseIf picObj.Name = "picAxisLine" Then
            m_ChartColor.AxisLine = picObj.BackColor
        ElseIf picObj.Name = "picAxisLabel" Then
            m_ChartColor.AxisLabel = picObj.BackColor
        ElseIf picObj.Name = "picGridLine" Then
            m_ChartColor.GridLine = picObj.BackColor
        ElseIf picObj.Name = "picOAPLine" Then
            m_ChartColor.OAPLine = picObj.BackColor
        ElseIf picObj.Name = "picBest5BidLine" Then
            m_ChartColor.Best5Bid = picObj.BackColor
        ElseIf picObj.Name = "picBest5OffLine" Then
            m_ChartColor.Best5Off = picObj.BackColor
        ElseIf picObj.Name = "picLTP" Then
            m_ChartColor.LTP = picObj.BackColor
        End If
    End Sub
    Private Sub DispColorInUI()
        picBack.BackColor = m_ChartColor.Background
        picText.BackColor = m_ChartColor.Text
        picTickUp.BackColor = m_ChartColor.TickUp
        picTickDown.BackColor = m_ChartColor.TickDown
        picVolBar.BackColor = m_ChartColor.VolBar
        picCrossHairLine.BackColor = m_ChartColor.CrossHair
        picAxisLine.BackColor = m_ChartColor.AxisLine
        picAxisLabel.BackColor = m_ChartColor.AxisLabel
        picGridLine.BackColor = m_ChartColor.GridLine
        picOAPLine.BackColor = m_ChartColor.OAPLine
        picBest5BidLine.BackColor = m_ChartColor.Best5Bid
        picBest5OffLine.BackColor = m_ChartColor.Best5Off
        picLTP.BackColor = m_ChartColor.LTP

        bFromCode = True
        ' Alpha back to percent divides by 2.55, so alpha 200 shows 78, and saving 78 later gives
        ' 198.9, rounded to 199, so display can shift alpha slightly.
        nudBack.Value = CInt(m_ChartColor.Background.A / 2.55)
        nudText.Value = CInt(m_ChartColor.Text.A / 2.55)
        nudtickUp.Value = CInt(m_ChartColor.TickUp.A / 2.55)
        nudTickDown.Value = CInt(m_ChartColor.TickDown.A / 2.55)
        nudVolBar.Value = CInt(m_ChartColor.VolBar.A / 2.55)
        nudCrossHairLine.Value = CInt(m_ChartColor.CrossHair.A / 2.55)
        nudAxisLine.Value = CInt(m_ChartColor.AxisLine.A / 2.55)
        nudAxisLabel.Value = CInt(m_ChartColor.AxisLabel.A / 2.55)
        nudGridLine.Value = CInt(m_ChartColor.GridLine.A / 2.55)
        nudOAPLine.Value = CInt(m_ChartColor.OAPLine.A / 2.55)
        nudBest5BidLine.Value = CInt(m_ChartColor.Best5Bid.A / 2.55)
        nudBest5OffLine.Value = CInt(m_ChartColor.Best5Off.A / 2.55)
        nudLTP.Value = CInt(m_ChartColor.LTP.A / 2.55)
        bFromCode = False
    End Sub

    Private Sub nudValueChanged(ByVal sender As Object, ByVal e As System.EventArgs) Handles nudBack.ValueChanged, nudText.ValueChanged, nudtickUp.ValueChanged, _
               nudTickDown.ValueChanged, nudVolBar.ValueChanged, nudCrossHairLine.ValueChanged, nudAxisLine.ValueChanged, nudAxisLabel.ValueChanged, nudGridLine.ValueChanged, _
               nudOAPLine.ValueChanged, nudBest5BidLine.ValueChanged, nudBest5OffLine.ValueChanged, nudLTP.ValueChanged
        Dim nud As NumericUpDown
        Dim pic As PictureBox
        ' Created keeps this from running while the designer sets initial values, and bFromCode
        ' blocks the updates made by DispColorInUI.
        If Me.Created And Not bFromCode Then
            btnApply.Enabled = True
            nud = CType(sender, NumericUpDown)
            ' The spinner's Tag must name its swatch control on the form.
            pic = CType(Controls(nud.Tag.ToString), PictureBox)
            ' Only the alpha changes; RGB stays as it was on the swatch.
            pic.BackColor = Color.FromArgb(CInt(Convert.ToDouble(nud.Value) * 2.55), pic.BackColor.R, pic.BackColor.G, pic.BackColor.B)
            SaveColor(pic)
            isDirty = True
        End If
    End Sub

#End Region

    Private Sub frmChartProperties_ResizeBegin(ByVal sender As Object, ByVal e As System.EventArgs) Handles Me.ResizeBegin

    End Sub

    Private Sub frmChartProperties_SizeChanged(ByVal sender As Object, ByVal e As System.EventArgs) Handles Me.SizeChanged
        Try
            With Me
                ' Any size change is forced back to this fixed size, which reverts resizing by the
                ' user.
                .Size = New Size(469, 237) 'to disable resizing by user
            End With
        Catch ex As Exception
            ErrorLog(ex)
        End Try

    End Sub
End Class
