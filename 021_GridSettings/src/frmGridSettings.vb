' Lets the user edit a clsGridSettings object for a C1FlexGrid using colour swatches, font boxes,
' a resizing combo, grid-line check boxes and two numeric controls that set the alpha of the line
' colours. c1fgGrid serves as an optional live preview. The caller sets GridSettings before the
' form loads. Load copies it into the controls with ShowOnForm and passes it to ApplySettings2Grid
' with the preview grid. Each change handler compares the new value with the control's current
' one, and only on a real change marks the form dirty, enables Apply and, in some cases, writes
' straight to the grid's Fixed, Normal or Alternate style. Save2GridSetting copies the controls
' back into the same settings object on Apply, on OK when dirty, and when preview is switched on,
' while m_objSettings is written whenever the form closes.
Imports C1.Win.C1FlexGrid
Imports ClassLibrary

Public Class frmGridSettings

    '   Property Procedures
    Private m_GridSettings As clsGridSettings
    ''' <summary>
    ''' Must be assigned before the form loads, because Load reads it through ShowOnForm and every
    ''' later save writes into it.
    ''' </summary>
    Public Property GridSettings() As clsGridSettings
        Set(ByVal Value As clsGridSettings)
            m_GridSettings = Value
        End Set
        Get
            Return m_GridSettings
        End Get
    End Property

    '   Private Variables
    Private m_bInitialising As Boolean
    Private m_sUserId As String
    Private m_objSettings As clsSettings
    ''' <summary>
    ''' Set by the change handlers and only cleared in the constructor, so after any change OK saves
    ''' again even if Apply was already used.
    ''' </summary>
    Private m_bDirty As Boolean

    '   Property Procedures
    Public Property UserID() As String
        Set(ByVal Value As String)
            ' Keeps the form's copy and m_objSettings in step; this setter is the only place a
            ' real user ID reaches m_objSettings.
            m_sUserId = Value
            m_objSettings.UserId = Value
        End Set
        Get
            Return m_sUserId
        End Get
    End Property

    Public ReadOnly Property Dirty() As Boolean
        Get
            Return m_bDirty
        End Get
    End Property

#Region "Form Events and Public Procedures"

    Public Sub New()

        MyBase.New()

        m_objSettings = New clsSettings
        m_bDirty = False

        Try
            ' While this flag is True, the preview and thickness handlers ignore the change events
            ' raised by the designer code in InitializeComponent.
            m_bInitialising = True

            ' This call is required by the Windows Form Designer.
            InitializeComponent()

            m_bInitialising = False

            m_objSettings.ParentForm = Me
            ' m_sUserId has not been assigned yet at this point, so this passes the unset field
            ' value.
            m_objSettings.UserId = m_sUserId

        Catch ex As Exception
            ' Every Sub and Function in this form logs errors with ErrorLogNew and swallows them,
            ' so a failure leaves the form open with whatever state was reached before it.
            ErrorLogNew(ex, "")
        End Try
    End Sub

    Private Sub btnApply_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles btnApply.Click
        Try
            ' Saves the controls into m_GridSettings first, then hands that object to
            ' ApplySettings2Grid for the preview grid. Apply is disabled, but m_bDirty stays set,
            ' so OK will save again.
            Save2GridSetting()
            ApplySettings2Grid(c1fgGrid, m_GridSettings, False)
            btnApply.Enabled = False
        Catch ex As Exception
            ErrorLogNew(ex, "")
        End Try
    End Sub

    Private Sub btnOk_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles btnOk.Click
        Try
            ' m_bDirty is set by the colour, font, resizing, grid-line and thickness handlers.
            If m_bDirty Then Save2GridSetting()
            ' DialogResult is set before Close so a caller using ShowDialog sees OK; FormClosed
            ' then writes m_objSettings.
            Me.DialogResult = Windows.Forms.DialogResult.OK
            Me.Close()
        Catch ex As Exception
            ErrorLogNew(ex, "")
        End Try
    End Sub

    Private Sub btnCancel_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles btnCancel.Click
        Try
            ' Nothing is saved here, but values already written to m_GridSettings by Apply or by
            ' switching preview on remain in it.
            Me.DialogResult = Windows.Forms.DialogResult.Cancel
            Me.Close()
        Catch ex As Exception
            ErrorLogNew(ex, "")
        End Try
    End Sub

    Private Sub btnReset_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles btnReset.Click
        Try
            ' On Yes the controls are reloaded from m_GridSettings as it currently stands,
            ' including anything saved by Apply or by turning preview on, and the preview grid is
            ' refreshed from it.
            If MsgBox("Are you sure you want to restore the default settings", MsgBoxStyle.YesNo, "Confirm Restore") = MsgBoxResult.Yes Then
                ShowOnForm()
                ApplySettings2Grid(c1fgGrid, m_GridSettings, False)

                btnApply.Enabled = False
            End If
        Catch ex As Exception
            ErrorLogNew(ex, "")
        End Try
    End Sub

    ''' <summary>
    ''' Every focusable control is listed so that Esc (character 27) closes the form wherever focus
    ''' is. Unlike Cancel, it leaves DialogResult untouched and saves nothing.
    ''' </summary>
    Private Sub frm_KeyPress(ByVal sender As System.Object, ByVal e As System.Windows.Forms.KeyPressEventArgs) Handles MyBase.KeyPress, _
                            btnOk.KeyPress, btnCancel.KeyPress, btnApply.KeyPress, btnBodyBackColor.KeyPress, btnBodyForeColor.KeyPress, _
                            btnBodyFont.KeyPress, chkPreview.KeyPress, btnReset.KeyPress, cmbResizing.KeyPress, _
                            btnHeaderBackColor.KeyPress, btnHeaderForeColor.KeyPress, c1fgGrid.KeyPress, btnDnColor.KeyPress, _
                            btnUpColor.KeyPress, chkRowLines.KeyPress, btnLineColor.KeyPress, chkColLines.KeyPress, _
                            btnBodyBackColor_Alt.KeyPress
        Try
            If e.KeyChar = Chr(27) Then
                Close()
            End If
        Catch ex As Exception
            ErrorLogNew(ex, "")
        End Try
    End Sub

    ''' <summary>
    ''' One handler serves all nine colour buttons and is also called by the swatch text boxes with
    ''' the matching button as sender, since the branch is chosen by sender identity. Each swatch's
    ''' BackColor holds the chosen colour; it is what GetColor starts from and what Save2GridSetting
    ''' later reads. The up and down colours have no preview step.
    ''' </summary>
    Private Sub Color_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles btnHeaderBackColor.Click, _
                            btnHeaderForeColor.Click, btnBodyBackColor.Click, btnBodyForeColor.Click, _
                            btnUpColor.Click, btnDnColor.Click, btnLineColor.Click, btnHdrLineColor.Click, btnBodyBackColor_Alt.Click
        Dim newColor As Color
        Try

            With c1fgGrid.Styles
                If sender.Equals(btnHeaderBackColor) Then
                    newColor = GetColor(txtHeaderBackColor.BackColor)
                    ' Only a colour different from the swatch counts, so picking the same colour
                    ' again leaves m_bDirty and the preview as they were.
                    If txtHeaderBackColor.BackColor <> newColor Then
                        m_bDirty = True
                        txtHeaderBackColor.BackColor = newColor
                        If chkPreview.Checked Then .Fixed.BackColor = newColor
                    End If

                ElseIf sender.Equals(btnHeaderForeColor) Then
                    newColor = GetColor(txtHeaderForeColor.BackColor)
                    If txtHeaderForeColor.BackColor <> newColor Then
                        m_bDirty = True
                        txtHeaderForeColor.BackColor = newColor
                        If chkPreview.Checked Then .Fixed.ForeColor = newColor
                    End If

                ElseIf sender.Equals(btnBodyBackColor) Then
                    newColor = GetColor(txtBodyBackColor.BackColor)
                    If txtBodyBackColor.BackColor <> newColor Then
                        m_bDirty = True
                        txtBodyBackColor.BackColor = newColor
                        If chkPreview.Checked Then .Normal.BackColor = newColor
                    End If

                ElseIf sender.Equals(btnBodyForeColor) Then
                    newColor = GetColor(txtBodyForeColor.BackColor)
                    If txtBodyForeColor.BackColor <> newColor Then
                        m_bDirty = True
                        txtBodyForeColor.BackColor = newColor
                        If chkPreview.Checked Then .Normal.ForeColor = txtBodyForeColor.BackColor
                    End If

                ElseIf sender.Equals(btnUpColor) Then
                    newColor = GetColor(txtUpColor.BackColor)
                    If txtUpColor.BackColor <> newColor Then
                        m_bDirty = True
                        txtUpColor.BackColor = newColor
                    End If

                ElseIf sender.Equals(btnDnColor) Then
                    newColor = GetColor(txtDnColor.BackColor)
                    If txtDnColor.BackColor <> newColor Then
                        m_bDirty = True
                        txtDnColor.BackColor = newColor
                    End If
                ElseIf sender.Equals(btnLineColor) Then
                    newColor = GetColor(txtLineColor.BackColor)
                    If txtLineColor.BackColor <> newColor Then
                        m_bDirty = True
                        txtLineColor.BackColor = newColor
                        ' The spinner value is scaled by 2.55 into an alpha for WithOpacity, so
                        ' 100 gives 255 and 0 gives 0. ShowOnForm divides the alpha by 2.55 to get
                        ' the spinner value back.
                        If chkPreview.Checked Then .Normal.Border.Color = WithOpacity(CType(nudLineThickness.Value * 2.55, Integer), newColor)
                    End If

                ElseIf sender.Equals(btnHdrLineColor) Then
                    newColor = GetColor(txtHdrLineColor.BackColor)
                    If txtHdrLineColor.BackColor <> newColor Then
                        m_bDirty = True
                        txtHdrLineColor.BackColor = newColor
                        If chkPreview.Checked Then .Fixed.Border.Color = WithOpacity(CType(nudHdrLineThickness.Value * 2.55, Integer), newColor)
                    End If
                ElseIf sender.Equals(btnBodyBackColor_Alt) Then
                    newColor = GetColor(txtBodyBackColor_Alt.BackColor)
                    If txtBodyBackColor_Alt.BackColor <> newColor Then
                        m_bDirty = True
                        txtBodyBackColor_Alt.BackColor = newColor
                        If chkPreview.Checked Then .Alternate.BackColor = newColor
                    End If

                End If
            End With

            ' Follows m_bDirty rather than whether this particular click changed anything.
            btnApply.Enabled = m_bDirty

        Catch ex As Exception
            ErrorLogNew(ex, "")
        End Try
    End Sub

    Private Sub cmbResizing_SelectedIndexChanged(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles cmbResizing.SelectedIndexChanged
        Try
            ' SelectedIndex is cast straight to AllowResizingEnum, so the cast depends on the
            ' combo items being in that enum's order. Save2GridSetting and GetResizingIndex read
            ' index 1 as columns, 2 as rows and 3 as both.
            Dim resizing As AllowResizingEnum = cmbResizing.SelectedIndex
            If c1fgGrid.AllowResizing <> resizing Then
                m_bDirty = True
                btnApply.Enabled = True
                ' Unlike the colour handlers, this updates the grid even when preview is
                ' unchecked.
                c1fgGrid.AllowResizing = resizing
            End If
        Catch ex As Exception
            ErrorLogNew(ex, "")
        End Try
    End Sub

    Private Sub chkPreview_CheckedChanged(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles chkPreview.CheckedChanged
        Try
            If Not m_bInitialising Then
                If chkPreview.Checked Then
                    c1fgGrid.Visible = True
                    ' The form grows by the grid height plus 6 pixels, and the unchecked branch
                    ' shrinks it by the same amount, so the two figures must stay equal.
                    Me.Size = New Size(Me.Width, Me.Height + c1fgGrid.Height + 6)
                    ' Switching preview on saves the controls into m_GridSettings before applying
                    ' them, so the settings object changes even without Apply.
                    Save2GridSetting()
                    ApplySettings2Grid(c1fgGrid, m_GridSettings, False)
                Else
                    c1fgGrid.Visible = False
                    Me.Size = New Size(Me.Width, Me.Height - c1fgGrid.Height - 6)
                End If
            End If
        Catch ex As Exception
            ErrorLogNew(ex, "")
        End Try
    End Sub

    Private Sub chkShowGridLines_CheckedChanged(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles chkColLines.CheckedChanged, chkRowLines.CheckedChanged
        Dim newWidth As Integer, newDirection As BorderDirEnum
        Try
            ' These locals are only scratch values used to work out the new width and direction
            ' before they are compared with the Normal style.
            newWidth = 1
            newDirection = c1fgGrid.Styles.Normal.Border.Direction
            ' Both boxes give Both, rows only gives Horizontal and columns only gives Vertical.
            ' With neither box checked, the width drops to 0 and the current direction is kept.
            ' For example, unchecking both when the lines were Both at width 1 gives width 0 with
            ' direction still Both.
            If chkRowLines.Checked And chkColLines.Checked Then
                newDirection = BorderDirEnum.Both
            ElseIf chkRowLines.Checked Then
                newDirection = BorderDirEnum.Horizontal
            ElseIf chkColLines.Checked Then
                newDirection = BorderDirEnum.Vertical
            Else
                newWidth = 0
            End If
            ' The Normal style is updated regardless of chkPreview, and only when the width or the
            ' direction actually differs.
            If c1fgGrid.Styles.Normal.Border.Width <> newWidth OrElse c1fgGrid.Styles.Normal.Border.Direction <> newDirection Then
                m_bDirty = True
                btnApply.Enabled = True
                With c1fgGrid.Styles.Normal.Border
                    .Width = newWidth
                    .Direction = newDirection
                End With
            End If
        Catch ex As Exception
            ErrorLogNew(ex, "")
        End Try
    End Sub

    Private Sub frmGridSettings_FormClosed(ByVal sender As Object, ByVal e As System.Windows.Forms.FormClosedEventArgs) Handles MyBase.FormClosed
        Try
            ' Runs on every close, including Cancel, Esc and OK.
            m_objSettings.WriteSettings("")
        Catch ex As Exception
            ErrorLogNew(ex, "")
        End Try
    End Sub

    Private Sub frmGridSettings_Load(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles MyBase.Load
        Try
            ShowOnForm()
            ApplySettings2Grid(c1fgGrid, m_GridSettings, False)
            Me.MaximizeBox = False
            ' Cleared last because ShowOnForm sets the combo, check boxes and spinners, and their
            ' change handlers can enable Apply once initialisation is over.
            btnApply.Enabled = False
        Catch ex As Exception
            ErrorLogNew(ex, "")
        End Try
    End Sub

    ''' <summary>
    ''' Serves both font buttons and double-clicks on the font text boxes. The text box holds the
    ''' chosen font and shows its name. In preview, the body font is also given to the Alternate
    ''' style, matching Save2GridSetting, which stores the body font for Alternate.
    ''' </summary>
    Private Sub Font_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles btnHeaderFont.Click, btnBodyFont.Click, txtHeaderFont.DoubleClick, txtBodyFont.DoubleClick
        Dim newFont As Font
        Try
            newFont = New Font("Arial", 9)

            With c1fgGrid.Styles
                If sender.Equals(btnHeaderFont) OrElse sender.Equals(txtHeaderFont) Then
                    newFont = GetFont(txtHeaderFont.Font)
                    If Not newFont.Equals(txtHeaderFont.Font) Then
                        m_bDirty = True
                        txtHeaderFont.Font = newFont
                        txtHeaderFont.Text = txtHeaderFont.Font.Name
                        If chkPreview.Checked Then .Fixed.Font = txtHeaderFont.Font
                    End If

                ElseIf sender.Equals(btnBodyFont) OrElse sender.Equals(txtBodyFont) Then
                    newFont = GetFont(txtBodyFont.Font)
                    If Not newFont.Equals(txtBodyFont.Font) Then
                        m_bDirty = True
                        txtBodyFont.Font = newFont
                        txtBodyFont.Text = txtBodyFont.Font.Name
                        If chkPreview.Checked Then
                            .Normal.Font = txtBodyFont.Font
                            .Alternate.Font = .Normal.Font
                        End If
                    End If
                End If
            End With

            ' Enabled whether or not a font actually changed.
            btnApply.Enabled = True
        Catch ex As Exception
            ErrorLogNew(ex, "")
        End Try
    End Sub

    ''' <summary>
    ''' This handler enables Apply and sets m_bDirty. Ok only saves when m_bDirty is
    ''' set.
    ''' </summary>
    Private Sub nudLineThickness_ValueChanged(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles nudLineThickness.ValueChanged
        Try
            If Not m_bInitialising Then
                m_bDirty = True
                btnApply.Enabled = True
                ' The spinner value becomes the alpha passed to WithOpacity, together with the
                ' border colour the preview grid's Normal style already has.
                If chkPreview.Checked Then c1fgGrid.Styles.Normal.Border.Color = WithOpacity(CType(nudLineThickness.Value * 2.55, Integer), c1fgGrid.Styles.Normal.Border.Color)
            End If
        Catch ex As Exception
            ErrorLogNew(ex, "")
        End Try
    End Sub

    Private Sub nudHdrLineThickness_ValueChanged(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles nudHdrLineThickness.ValueChanged
        Try
            If Not m_bInitialising Then
                m_bDirty = True
                btnApply.Enabled = True
                ' Same scaling as the body spinner, applied to the Fixed style's border colour.
                If chkPreview.Checked Then c1fgGrid.Styles.Fixed.Border.Color = WithOpacity(CType(nudHdrLineThickness.Value * 2.55, Integer), c1fgGrid.Styles.Fixed.Border.Color)
            End If
        Catch ex As Exception
            ErrorLogNew(ex, "")
        End Try
    End Sub

#End Region

#Region "Display Text Box click Events"

    ''' <summary>
    ''' Clicking a swatch behaves like clicking its button. Color_Click is passed the button as
    ''' sender because it matches on sender, and focus then moves to that button.
    ''' </summary>
    Private Sub txtHeaderBackColor_Click(ByVal sender As Object, ByVal e As System.EventArgs) Handles txtHeaderBackColor.Click
        Try
            Color_Click(btnHeaderBackColor, e)
            btnHeaderBackColor.Focus()
        Catch ex As Exception
            ErrorLogNew(ex, "")
        End Try
    End Sub

    Private Sub txtHeaderForeColor_Click(ByVal sender As Object, ByVal e As System.EventArgs) Handles txtHeaderForeColor.Click
        Try
            Color_Click(btnHeaderForeColor, e)
            btnHeaderForeColor.Focus()
        Catch ex As Exception
            ErrorLogNew(ex, "")
        End Try
    End Sub

    Private Sub txtBodyBackColor_Click(ByVal sender As Object, ByVal e As System.EventArgs) Handles txtBodyBackColor.Click
        Try
            Color_Click(btnBodyBackColor, e)
            btnBodyBackColor.Focus()
        Catch ex As Exception
            ErrorLogNew(ex, "")
        End Try
    End Sub

    Private Sub txtBodyForeColor_Click(ByVal sender As Object, ByVal e As System.EventArgs) Handles txtBodyForeColor.Click
        Try
            Color_Click(btnBodyForeColor, e)
            btnBodyForeColor.Focus()
        Catch ex As Exception
            ErrorLogNew(ex, "")
        End Try
    End Sub

    Private Sub txtUpColor_Click(ByVal sender As Object, ByVal e As System.EventArgs) Handles txtUpColor.Click
        Try
            Color_Click(btnUpColor, e)
            btnUpColor.Focus()
        Catch ex As Exception
            ErrorLogNew(ex, "")
        End Try
    End Sub

    Private Sub txtLowColor_Click(ByVal sender As Object, ByVal e As System.EventArgs) Handles txtDnColor.Click
        Try
            Color_Click(btnDnColor, e)
            btnDnColor.Focus()
        Catch ex As Exception
            ErrorLogNew(ex, "")
        End Try
    End Sub

    Private Sub txtLineColor_Click(ByVal sender As Object, ByVal e As System.EventArgs) Handles txtLineColor.Click
        Try
            Color_Click(btnLineColor, e)
            btnLineColor.Focus()
        Catch ex As Exception
            ErrorLogNew(ex, "")
        End Try
    End Sub

    Private Sub txtHdrLineColor_Click(ByVal sender As Object, ByVal e As System.EventArgs) Handles txtHdrLineColor.Click
        Try
            Color_Click(btnHdrLineColor, e)
            btnHdrLineColor.Focus()
        Catch ex As Exception
            ErrorLogNew(ex, "")
        End Try
    End Sub

    Private Sub txtBodyBackColor_Alt_Click(ByVal sender As Object, ByVal e As System.EventArgs) Handles txtBodyBackColor_Alt.Click
        Try
            Color_Click(btnBodyBackColor_Alt, e)
            btnBodyBackColor_Alt.Focus()
        Catch ex As Exception
            ErrorLogNew(ex, "")
        End Try
    End Sub

#End Region

#Region "Private Procedures"

    ''' <summary>
    ''' Does nothing unless preview is on, and needs grid columns keyed colPrice and colIndicator.
    ''' Each row from 1 onward whose indicator cell reads U or E gets the shared Green style on its
    ''' price cell; row 0 is left out by the loop start.
    ''' </summary>
    Private Sub ApplyUpDnColor2Grid(ByVal UpDnColor As Color)
        Dim GreenStyle As CellStyle, rngGreen As CellRange, i As Integer, ColPrice As Integer, ColIndic As Integer
        Try
            If chkPreview.Checked Then
                'add style called Green - change it to whatever color you want...
                GreenStyle = c1fgGrid.Styles.Add("Green")
                ' The ARGB value is turned into a string and converted back to Integer by Visual
                ' Basic's implicit conversion, so the alpha is carried along with the colour.
                GreenStyle.BackColor = Color.FromArgb(UpDnColor.ToArgb.ToString)

                ColPrice = c1fgGrid.Cols("colPrice").Index
                ColIndic = c1fgGrid.Cols("colIndicator").Index

                For i = 1 To c1fgGrid.Rows.Count - 1
                    ' CStr of an empty cell gives an empty string, so blank indicators never
                    ' match.
                    If CStr(c1fgGrid.Item(i, ColIndic)) = "U" Or CStr(c1fgGrid.Item(i, ColIndic)) = "E" Then
                        rngGreen = c1fgGrid.GetCellRange(i, ColPrice)
                        rngGreen.Style = GreenStyle
                    End If
                Next i

            End If
        Catch ex As Exception
            ErrorLogNew(ex, "")
        End Try
    End Sub

    ''' <summary>
    ''' Reads everything from the controls and nothing from the grid: colours from the swatch
    ''' BackColors, fonts from the font text boxes and border alpha from the spinners. The preview
    ''' grid's current state therefore does not affect what is saved.
    ''' </summary>
    Private Sub Save2GridSetting()
        Dim MWSetting As clsGridSettings.CellStyle
        Try
            'Header
            MWSetting.BackColor = txtHeaderBackColor.BackColor
            MWSetting.ForeColor = txtHeaderForeColor.BackColor
            MWSetting.Font = txtHeaderFont.Font

            ' The header border width is always 1; only its colour and alpha come from the
            ' controls.
            MWSetting.Border.Color = WithOpacity(CType(nudHdrLineThickness.Value * 2.55, Integer), txtHdrLineColor.BackColor)
            MWSetting.Border.Width = 1
            m_GridSettings.Header = MWSetting

            'Body
            MWSetting = Nothing
            MWSetting.BackColor = txtUpColor.BackColor

            MWSetting.BackColor = txtBodyBackColor.BackColor
            MWSetting.ForeColor = txtBodyForeColor.BackColor
            MWSetting.Font = txtBodyFont.Font

            MWSetting.Border.Color = WithOpacity(CType(nudLineThickness.Value * 2.55, Integer), txtLineColor.BackColor)
            ' The body border width is 1 when either line box is checked and 0 otherwise. No
            ' direction is stored here, only the two line flags at the end.
            If chkColLines.Checked Or chkRowLines.Checked Then MWSetting.Border.Width = 1 Else MWSetting.Border.Width = 0
            m_GridSettings.Content = MWSetting

            'Alternate
            MWSetting = Nothing
            MWSetting.BackColor = txtUpColor.BackColor

            ' Alternate repeats the body fore colour, font and line settings and differs only in
            ' its back colour.
            MWSetting.BackColor = txtBodyBackColor_Alt.BackColor
            MWSetting.ForeColor = txtBodyForeColor.BackColor
            MWSetting.Font = txtBodyFont.Font

            MWSetting.Border.Color = WithOpacity(CType(nudLineThickness.Value * 2.55, Integer), txtLineColor.BackColor)
            If chkColLines.Checked Or chkRowLines.Checked Then MWSetting.Border.Width = 1 Else MWSetting.Border.Width = 0
            m_GridSettings.Alternate = MWSetting

            ' Index 1 or 3 allows column resizing, and index 2 or 3 allows row resizing. For
            ' example, index 3 sets both flags, and GetResizingIndex maps them back to 3.
            m_GridSettings.AllowColResize = (cmbResizing.SelectedIndex = 1 Or cmbResizing.SelectedIndex = 3)
            m_GridSettings.AllowRowResize = (cmbResizing.SelectedIndex = 2 Or cmbResizing.SelectedIndex = 3)
            ' UpColor and DnColor start from the Content settings just stored and replace only the
            ' back colour, so they share the body font, fore colour and border.
            MWSetting = m_GridSettings.Content
            MWSetting.BackColor = txtUpColor.BackColor
            m_GridSettings.UpColor = MWSetting

            MWSetting = m_GridSettings.Content
            MWSetting.BackColor = txtDnColor.BackColor
            m_GridSettings.DnColor = MWSetting

            m_GridSettings.ShowColLine = chkColLines.Checked
            m_GridSettings.ShowRowLine = chkRowLines.Checked
        Catch ex As Exception
            ErrorLogNew(ex, "")
        End Try
    End Sub

    ''' <summary>
    ''' Loads each control from m_GridSettings, the reverse of Save2GridSetting. Setting the combo,
    ''' check boxes and spinners here fires their change handlers once initialisation has finished,
    ''' which can write to the preview grid and set m_bDirty.
    ''' </summary>
    Private Sub ShowOnForm()
        Dim MWSetting As clsGridSettings.CellStyle
        Try
            With m_GridSettings
                'Header
                MWSetting = .Header
                txtHeaderBackColor.BackColor = MWSetting.BackColor
                MWSetting = .Header
                txtHeaderForeColor.BackColor = MWSetting.ForeColor
                MWSetting = .Header
                txtHeaderFont.Font = MWSetting.Font
                txtHeaderFont.Text = txtHeaderFont.Font.Name

                MWSetting = .Header
                ' The swatch shows the line colour without its alpha, which goes into the spinner
                ' instead.
                txtHdrLineColor.BackColor = WithoutOpacity(MWSetting.Border.Color)
                MWSetting = .Header
                ' An alpha of 255 gives 100. NumericUpDown throws if the value lies outside its
                ' Minimum and Maximum, and the Catch then skips every later assignment.
                nudHdrLineThickness.Value = MWSetting.Border.Color.A / 2.55

                'Body
                MWSetting = .Content
                txtBodyBackColor.BackColor = MWSetting.BackColor
                MWSetting = .Content
                txtBodyForeColor.BackColor = MWSetting.ForeColor
                MWSetting = .Content
                txtBodyFont.Font = MWSetting.Font
                txtBodyFont.Text = txtBodyFont.Font.Name

                'Alternate
                MWSetting = .Alternate
                ' Only the back colour is loaded for Alternate; its fore colour and font come from
                ' the body controls when saved.
                txtBodyBackColor_Alt.BackColor = MWSetting.BackColor

                MWSetting = .Content
                txtLineColor.BackColor = WithoutOpacity(MWSetting.Border.Color)
                MWSetting = .Content
                nudLineThickness.Value = MWSetting.Border.Color.A / 2.55
                MWSetting = .UpColor
                txtUpColor.BackColor = MWSetting.BackColor

                MWSetting = .DnColor
                txtDnColor.BackColor = MWSetting.BackColor

                ' The index must agree with the mapping Save2GridSetting uses when it turns the
                ' index back into two flags.
                cmbResizing.SelectedIndex = GetResizingIndex(m_GridSettings)
                chkColLines.Checked = .ShowColLine
                chkRowLines.Checked = .ShowRowLine
            End With
        Catch ex As Exception
            ErrorLogNew(ex, "")
        End Try
    End Sub

    ''' <summary>
    ''' Both flags give 3, rows only gives 2, columns only gives 1 and neither gives 0. On an error,
    ''' the Short default of 0 is returned.
    ''' </summary>
    Private Function GetResizingIndex(ByVal p_MWSetting As clsGridSettings) As Short
        Try
            If p_MWSetting.AllowColResize And p_MWSetting.AllowRowResize Then
                GetResizingIndex = 3
            ElseIf p_MWSetting.AllowRowResize Then
                GetResizingIndex = 2
            ElseIf p_MWSetting.AllowColResize Then
                GetResizingIndex = 1
            Else
                GetResizingIndex = 0
            End If
        Catch ex As Exception
            ErrorLogNew(ex, "")
        End Try
    End Function

    ''' <summary>
    ''' Makes the same decision as GetResizingIndex but returns the C1FlexGrid enum value instead of
    ''' a combo index, with None when neither flag is set.
    ''' </summary>
    Private Function GetAllowResizingEnum(ByVal bAllowColResize As Boolean, ByVal bAllowRowResize As Boolean) As AllowResizingEnum
        Try
            If bAllowColResize And bAllowRowResize Then
                GetAllowResizingEnum = AllowResizingEnum.Both
            ElseIf bAllowColResize Then
                GetAllowResizingEnum = AllowResizingEnum.Columns
            ElseIf bAllowRowResize Then
                GetAllowResizingEnum = AllowResizingEnum.Rows
            Else
                GetAllowResizingEnum = AllowResizingEnum.None
            End If
        Catch ex As Exception
            ErrorLogNew(ex, "")
        End Try
    End Function

    ''' <summary>
    ''' With neither line flag it still returns Both, so hiding the lines relies on a border width
    ''' of 0, as Save2GridSetting sets in that case.
    ''' </summary>
    Private Function GetBorderDirEnum(ByVal bColLine As Boolean, ByVal bRowLine As Boolean) As BorderDirEnum
        Try
            If bColLine And bRowLine Then
                GetBorderDirEnum = BorderDirEnum.Both
            ElseIf bColLine Then
                GetBorderDirEnum = BorderDirEnum.Vertical
            ElseIf bRowLine Then
                GetBorderDirEnum = BorderDirEnum.Horizontal
            Else
                GetBorderDirEnum = BorderDirEnum.Both
            End If
        Catch ex As Exception
            ErrorLogNew(ex, "")
        End Try
    End Function

#End Region
End Class
