<Global.Microsoft.VisualBasic.CompilerServices.DesignerGenerated()> _
Partial Class frmChartProperties
    Inherits System.Windows.Forms.Form

    'Form overrides dispose to clean up the component list.
    <System.Diagnostics.DebuggerNonUserCode()> _
    Protected Overrides Sub Dispose(ByVal disposing As Boolean)
        If disposing AndAlso components IsNot Nothing Then
            components.Dispose()
        End If
        MyBase.Dispose(disposing)
    End Sub

    'Required by the Windows Form Designer
    Private components As System.ComponentModel.IContainer

    'NOTE: The following procedure is required by the Windows Form Designer
    'It can be modified using the Windows Form Designer.  
    'Do not modify it using the code editor.
    <System.Diagnostics.DebuggerStepThrough()> _
    Private Sub InitializeComponent()
        Me.CDlgColor = New System.Windows.Forms.ColorDialog
        Me.btnCancel = New System.Windows.Forms.Button
        Me.btnApply = New System.Windows.Forms.Button
        Me.chkPreview = New System.Windows.Forms.CheckBox
        Me.picCrossHairLine = New System.Windows.Forms.PictureBox
        Me.lblCrossHair = New System.Windows.Forms.Label
        Me.picBest5OffLine = New System.Windows.Forms.PictureBox
        Me.picBest5BidLine = New System.Windows.Forms.PictureBox
        Me.lblBest5OffLine = New System.Windows.Forms.Label
        Me.lblBest5BidLine = New System.Windows.Forms.Label
        Me.picOAPLine = New System.Windows.Forms.PictureBox
        Me.picGridLine = New System.Windows.Forms.PictureBox
        Me.lblOAPLine = New System.Windows.Forms.Label
        Me.lblGridLine = New System.Windows.Forms.Label
        Me.picAxisLabel = New System.Windows.Forms.PictureBox
        Me.picAxisLine = New System.Windows.Forms.PictureBox
        Me.lblAxisLabel = New System.Windows.Forms.Label
        Me.lblAxisLine = New System.Windows.Forms.Label
        Me.picText = New System.Windows.Forms.PictureBox
        Me.lblText = New System.Windows.Forms.Label
        Me.picVolBar = New System.Windows.Forms.PictureBox
        Me.picTickDown = New System.Windows.Forms.PictureBox
        Me.picTickUp = New System.Windows.Forms.PictureBox
        Me.picBack = New System.Windows.Forms.PictureBox
        Me.lblVolBar = New System.Windows.Forms.Label
        Me.lblTickDown = New System.Windows.Forms.Label
        Me.lblTickUp = New System.Windows.Forms.Label
        Me.lblBack = New System.Windows.Forms.Label
        Me.btnFactorySettings = New System.Windows.Forms.Button
        Me.nudBack = New System.Windows.Forms.NumericUpDown
        Me.nudText = New System.Windows.Forms.NumericUpDown
        Me.nudTickDown = New System.Windows.Forms.NumericUpDown
        Me.nudtickUp = New System.Windows.Forms.NumericUpDown
        Me.nudAxisLabel = New System.Windows.Forms.NumericUpDown
        Me.nudAxisLine = New System.Windows.Forms.NumericUpDown
        Me.nudCrossHairLine = New System.Windows.Forms.NumericUpDown
        Me.nudVolBar = New System.Windows.Forms.NumericUpDown
        Me.nudBest5OffLine = New System.Windows.Forms.NumericUpDown
        Me.nudBest5BidLine = New System.Windows.Forms.NumericUpDown
        Me.nudOAPLine = New System.Windows.Forms.NumericUpDown
        Me.nudGridLine = New System.Windows.Forms.NumericUpDown
        Me.lblLTP = New System.Windows.Forms.Label
        Me.picLTP = New System.Windows.Forms.PictureBox
        Me.nudLTP = New System.Windows.Forms.NumericUpDown
        CType(Me.picCrossHairLine, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.picBest5OffLine, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.picBest5BidLine, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.picOAPLine, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.picGridLine, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.picAxisLabel, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.picAxisLine, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.picText, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.picVolBar, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.picTickDown, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.picTickUp, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.picBack, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.nudBack, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.nudText, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.nudTickDown, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.nudtickUp, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.nudAxisLabel, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.nudAxisLine, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.nudCrossHairLine, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.nudVolBar, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.nudBest5OffLine, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.nudBest5BidLine, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.nudOAPLine, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.nudGridLine, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.picLTP, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.nudLTP, System.ComponentModel.ISupportInitialize).BeginInit()
        Me.SuspendLayout()
        '
        'btnCancel
        '
        Me.btnCancel.Location = New System.Drawing.Point(382, 193)
        Me.btnCancel.Name = "btnCancel"
        Me.btnCancel.Size = New System.Drawing.Size(68, 21)
        Me.btnCancel.TabIndex = 46
        Me.btnCancel.Text = "Cancel"
        Me.btnCancel.UseVisualStyleBackColor = True
        '
        'btnApply
        '
        Me.btnApply.Location = New System.Drawing.Point(315, 193)
        Me.btnApply.Name = "btnApply"
        Me.btnApply.Size = New System.Drawing.Size(68, 21)
        Me.btnApply.TabIndex = 45
        Me.btnApply.Text = "Apply"
        Me.btnApply.UseVisualStyleBackColor = True
        '
        'chkPreview
        '
        Me.chkPreview.AutoSize = True
        Me.chkPreview.Checked = True
        Me.chkPreview.CheckState = System.Windows.Forms.CheckState.Checked
        Me.chkPreview.Location = New System.Drawing.Point(245, 196)
        Me.chkPreview.Name = "chkPreview"
        Me.chkPreview.Size = New System.Drawing.Size(64, 17)
        Me.chkPreview.TabIndex = 44
        Me.chkPreview.Text = "Preview"
        Me.chkPreview.UseVisualStyleBackColor = True
        '
        'picCrossHairLine
        '
        Me.picCrossHairLine.BackColor = System.Drawing.Color.Red
        Me.picCrossHairLine.BorderStyle = System.Windows.Forms.BorderStyle.FixedSingle
        Me.picCrossHairLine.Location = New System.Drawing.Point(372, 66)
        Me.picCrossHairLine.Name = "picCrossHairLine"
        Me.picCrossHairLine.Size = New System.Drawing.Size(36, 10)
        Me.picCrossHairLine.TabIndex = 78
        Me.picCrossHairLine.TabStop = False
        Me.picCrossHairLine.Tag = "nudCrossHairLine"
        '
        'lblCrossHair
        '
        Me.lblCrossHair.AutoSize = True
        Me.lblCrossHair.Location = New System.Drawing.Point(232, 63)
        Me.lblCrossHair.Name = "lblCrossHair"
        Me.lblCrossHair.Size = New System.Drawing.Size(106, 13)
        Me.lblCrossHair.TabIndex = 77
        Me.lblCrossHair.Text = "Cross Hair Line Color"
        '
        'picBest5OffLine
        '
        Me.picBest5OffLine.BackColor = System.Drawing.Color.Red
        Me.picBest5OffLine.BorderStyle = System.Windows.Forms.BorderStyle.FixedSingle
        Me.picBest5OffLine.Location = New System.Drawing.Point(372, 147)
        Me.picBest5OffLine.Name = "picBest5OffLine"
        Me.picBest5OffLine.Size = New System.Drawing.Size(36, 10)
        Me.picBest5OffLine.TabIndex = 76
        Me.picBest5OffLine.TabStop = False
        Me.picBest5OffLine.Tag = "nudBest5OffLine"
        '
        'picBest5BidLine
        '
        Me.picBest5BidLine.BackColor = System.Drawing.Color.Lime
        Me.picBest5BidLine.BorderStyle = System.Windows.Forms.BorderStyle.FixedSingle
        Me.picBest5BidLine.Location = New System.Drawing.Point(136, 147)
        Me.picBest5BidLine.Name = "picBest5BidLine"
        Me.picBest5BidLine.Size = New System.Drawing.Size(36, 10)
        Me.picBest5BidLine.TabIndex = 75
        Me.picBest5BidLine.TabStop = False
        Me.picBest5BidLine.Tag = "nudBest5BidLine"
        '
        'lblBest5OffLine
        '
        Me.lblBest5OffLine.AutoSize = True
        Me.lblBest5OffLine.Location = New System.Drawing.Point(232, 144)
        Me.lblBest5OffLine.Name = "lblBest5OffLine"
        Me.lblBest5OffLine.Size = New System.Drawing.Size(116, 13)
        Me.lblBest5OffLine.TabIndex = 74
        Me.lblBest5OffLine.Text = "Best 5 Offer Line Color"
        '
        'lblBest5BidLine
        '
        Me.lblBest5BidLine.AutoSize = True
        Me.lblBest5BidLine.Location = New System.Drawing.Point(9, 144)
        Me.lblBest5BidLine.Name = "lblBest5BidLine"
        Me.lblBest5BidLine.Size = New System.Drawing.Size(104, 13)
        Me.lblBest5BidLine.TabIndex = 73
        Me.lblBest5BidLine.Text = "Best 5 Bid Line Color"
        '
        'picOAPLine
        '
        Me.picOAPLine.BackColor = System.Drawing.Color.Red
        Me.picOAPLine.BorderStyle = System.Windows.Forms.BorderStyle.FixedSingle
        Me.picOAPLine.Location = New System.Drawing.Point(372, 120)
        Me.picOAPLine.Name = "picOAPLine"
        Me.picOAPLine.Size = New System.Drawing.Size(36, 10)
        Me.picOAPLine.TabIndex = 72
        Me.picOAPLine.TabStop = False
        Me.picOAPLine.Tag = "nudOAPLine"
        '
        'picGridLine
        '
        Me.picGridLine.BackColor = System.Drawing.Color.Lime
        Me.picGridLine.BorderStyle = System.Windows.Forms.BorderStyle.FixedSingle
        Me.picGridLine.Location = New System.Drawing.Point(136, 120)
        Me.picGridLine.Name = "picGridLine"
        Me.picGridLine.Size = New System.Drawing.Size(36, 10)
        Me.picGridLine.TabIndex = 71
        Me.picGridLine.TabStop = False
        Me.picGridLine.Tag = "nudGridLine"
        '
        'lblOAPLine
        '
        Me.lblOAPLine.AutoSize = True
        Me.lblOAPLine.Location = New System.Drawing.Point(232, 117)
        Me.lblOAPLine.Name = "lblOAPLine"
        Me.lblOAPLine.Size = New System.Drawing.Size(135, 13)
        Me.lblOAPLine.TabIndex = 70
        Me.lblOAPLine.Text = "Open, Avg, PrCl Line Color"
        '
        'lblGridLine
        '
        Me.lblGridLine.AutoSize = True
        Me.lblGridLine.Location = New System.Drawing.Point(9, 117)
        Me.lblGridLine.Name = "lblGridLine"
        Me.lblGridLine.Size = New System.Drawing.Size(76, 13)
        Me.lblGridLine.TabIndex = 69
        Me.lblGridLine.Text = "Grid Line Color"
        '
        'picAxisLabel
        '
        Me.picAxisLabel.BackColor = System.Drawing.Color.Red
        Me.picAxisLabel.BorderStyle = System.Windows.Forms.BorderStyle.FixedSingle
        Me.picAxisLabel.Location = New System.Drawing.Point(372, 93)
        Me.picAxisLabel.Name = "picAxisLabel"
        Me.picAxisLabel.Size = New System.Drawing.Size(36, 10)
        Me.picAxisLabel.TabIndex = 68
        Me.picAxisLabel.TabStop = False
        Me.picAxisLabel.Tag = "nudAxisLabel"
        '
        'picAxisLine
        '
        Me.picAxisLine.BackColor = System.Drawing.Color.Lime
        Me.picAxisLine.BorderStyle = System.Windows.Forms.BorderStyle.FixedSingle
        Me.picAxisLine.Location = New System.Drawing.Point(136, 93)
        Me.picAxisLine.Name = "picAxisLine"
        Me.picAxisLine.Size = New System.Drawing.Size(36, 10)
        Me.picAxisLine.TabIndex = 67
        Me.picAxisLine.TabStop = False
        Me.picAxisLine.Tag = "nudAxisLine"
        '
        'lblAxisLabel
        '
        Me.lblAxisLabel.AutoSize = True
        Me.lblAxisLabel.Location = New System.Drawing.Point(232, 90)
        Me.lblAxisLabel.Name = "lblAxisLabel"
        Me.lblAxisLabel.Size = New System.Drawing.Size(113, 13)
        Me.lblAxisLabel.TabIndex = 66
        Me.lblAxisLabel.Text = "Chart Axis Label Color"
        '
        'lblAxisLine
        '
        Me.lblAxisLine.AutoSize = True
        Me.lblAxisLine.Location = New System.Drawing.Point(9, 90)
        Me.lblAxisLine.Name = "lblAxisLine"
        Me.lblAxisLine.Size = New System.Drawing.Size(107, 13)
        Me.lblAxisLine.TabIndex = 65
        Me.lblAxisLine.Text = "Chart Axis Line Color"
        '
        'picText
        '
        Me.picText.BackColor = System.Drawing.Color.White
        Me.picText.BorderStyle = System.Windows.Forms.BorderStyle.FixedSingle
        Me.picText.Location = New System.Drawing.Point(372, 12)
        Me.picText.Name = "picText"
        Me.picText.Size = New System.Drawing.Size(36, 10)
        Me.picText.TabIndex = 64
        Me.picText.TabStop = False
        Me.picText.Tag = "nudText"
        '
        'lblText
        '
        Me.lblText.AutoSize = True
        Me.lblText.Location = New System.Drawing.Point(232, 9)
        Me.lblText.Name = "lblText"
        Me.lblText.Size = New System.Drawing.Size(57, 13)
        Me.lblText.TabIndex = 63
        Me.lblText.Text = "Text Color"
        '
        'picVolBar
        '
        Me.picVolBar.BackColor = System.Drawing.Color.Blue
        Me.picVolBar.BorderStyle = System.Windows.Forms.BorderStyle.FixedSingle
        Me.picVolBar.Location = New System.Drawing.Point(136, 66)
        Me.picVolBar.Name = "picVolBar"
        Me.picVolBar.Size = New System.Drawing.Size(36, 10)
        Me.picVolBar.TabIndex = 62
        Me.picVolBar.TabStop = False
        Me.picVolBar.Tag = "nudVolBar"
        '
        'picTickDown
        '
        Me.picTickDown.BackColor = System.Drawing.Color.Red
        Me.picTickDown.BorderStyle = System.Windows.Forms.BorderStyle.FixedSingle
        Me.picTickDown.Location = New System.Drawing.Point(372, 39)
        Me.picTickDown.Name = "picTickDown"
        Me.picTickDown.Size = New System.Drawing.Size(36, 10)
        Me.picTickDown.TabIndex = 61
        Me.picTickDown.TabStop = False
        Me.picTickDown.Tag = "nudTickDown"
        '
        'picTickUp
        '
        Me.picTickUp.BackColor = System.Drawing.Color.Lime
        Me.picTickUp.BorderStyle = System.Windows.Forms.BorderStyle.FixedSingle
        Me.picTickUp.Location = New System.Drawing.Point(136, 39)
        Me.picTickUp.Name = "picTickUp"
        Me.picTickUp.Size = New System.Drawing.Size(36, 10)
        Me.picTickUp.TabIndex = 60
        Me.picTickUp.TabStop = False
        Me.picTickUp.Tag = "nudTickUp"
        '
        'picBack
        '
        Me.picBack.BackColor = System.Drawing.Color.Black
        Me.picBack.BorderStyle = System.Windows.Forms.BorderStyle.FixedSingle
        Me.picBack.Location = New System.Drawing.Point(136, 12)
        Me.picBack.Name = "picBack"
        Me.picBack.Size = New System.Drawing.Size(36, 10)
        Me.picBack.TabIndex = 59
        Me.picBack.TabStop = False
        Me.picBack.Tag = "nudBack"
        '
        'lblVolBar
        '
        Me.lblVolBar.AutoSize = True
        Me.lblVolBar.Location = New System.Drawing.Point(9, 63)
        Me.lblVolBar.Name = "lblVolBar"
        Me.lblVolBar.Size = New System.Drawing.Size(88, 13)
        Me.lblVolBar.TabIndex = 58
        Me.lblVolBar.Text = "Volume Bar Color"
        '
        'lblTickDown
        '
        Me.lblTickDown.AutoSize = True
        Me.lblTickDown.Location = New System.Drawing.Point(232, 36)
        Me.lblTickDown.Name = "lblTickDown"
        Me.lblTickDown.Size = New System.Drawing.Size(109, 13)
        Me.lblTickDown.TabIndex = 57
        Me.lblTickDown.Text = "Price Tick Down Color"
        '
        'lblTickUp
        '
        Me.lblTickUp.AutoSize = True
        Me.lblTickUp.Location = New System.Drawing.Point(9, 36)
        Me.lblTickUp.Name = "lblTickUp"
        Me.lblTickUp.Size = New System.Drawing.Size(95, 13)
        Me.lblTickUp.TabIndex = 56
        Me.lblTickUp.Text = "Price Tick Up Color"
        '
        'lblBack
        '
        Me.lblBack.AutoSize = True
        Me.lblBack.Location = New System.Drawing.Point(9, 9)
        Me.lblBack.Name = "lblBack"
        Me.lblBack.Size = New System.Drawing.Size(121, 13)
        Me.lblBack.TabIndex = 55
        Me.lblBack.Text = "Chart Background Color"
        '
        'btnFactorySettings
        '
        Me.btnFactorySettings.Location = New System.Drawing.Point(9, 193)
        Me.btnFactorySettings.Name = "btnFactorySettings"
        Me.btnFactorySettings.Size = New System.Drawing.Size(135, 21)
        Me.btnFactorySettings.TabIndex = 45
        Me.btnFactorySettings.Text = "Restore Factory Settings"
        Me.btnFactorySettings.UseVisualStyleBackColor = True
        '
        'nudBack
        '
        Me.nudBack.Location = New System.Drawing.Point(177, 7)
        Me.nudBack.Name = "nudBack"
        Me.nudBack.Size = New System.Drawing.Size(37, 21)
        Me.nudBack.TabIndex = 79
        Me.nudBack.Tag = "picBack"
        Me.nudBack.TextAlign = System.Windows.Forms.HorizontalAlignment.Right
        Me.nudBack.Value = New Decimal(New Integer() {100, 0, 0, 0})
        '
        'nudText
        '
        Me.nudText.Location = New System.Drawing.Point(413, 7)
        Me.nudText.Name = "nudText"
        Me.nudText.Size = New System.Drawing.Size(37, 21)
        Me.nudText.TabIndex = 80
        Me.nudText.Tag = "picText"
        Me.nudText.TextAlign = System.Windows.Forms.HorizontalAlignment.Right
        Me.nudText.Value = New Decimal(New Integer() {3, 0, 0, 0})
        '
        'nudTickDown
        '
        Me.nudTickDown.Location = New System.Drawing.Point(413, 34)
        Me.nudTickDown.Name = "nudTickDown"
        Me.nudTickDown.Size = New System.Drawing.Size(37, 21)
        Me.nudTickDown.TabIndex = 82
        Me.nudTickDown.Tag = "picTickDown"
        Me.nudTickDown.TextAlign = System.Windows.Forms.HorizontalAlignment.Right
        Me.nudTickDown.Value = New Decimal(New Integer() {3, 0, 0, 0})
        '
        'nudtickUp
        '
        Me.nudtickUp.Location = New System.Drawing.Point(177, 34)
        Me.nudtickUp.Name = "nudtickUp"
        Me.nudtickUp.Size = New System.Drawing.Size(37, 21)
        Me.nudtickUp.TabIndex = 81
        Me.nudtickUp.Tag = "picTickUp"
        Me.nudtickUp.TextAlign = System.Windows.Forms.HorizontalAlignment.Right
        Me.nudtickUp.Value = New Decimal(New Integer() {3, 0, 0, 0})
        '
        'nudAxisLabel
        '
        Me.nudAxisLabel.Location = New System.Drawing.Point(413, 88)
        Me.nudAxisLabel.Name = "nudAxisLabel"
        Me.nudAxisLabel.Size = New System.Drawing.Size(37, 21)
        Me.nudAxisLabel.TabIndex = 86
        Me.nudAxisLabel.Tag = "picAxisLabel"
        Me.nudAxisLabel.TextAlign = System.Windows.Forms.HorizontalAlignment.Right
        Me.nudAxisLabel.Value = New Decimal(New Integer() {3, 0, 0, 0})
        '
        'nudAxisLine
        '
        Me.nudAxisLine.Location = New System.Drawing.Point(177, 88)
        Me.nudAxisLine.Name = "nudAxisLine"
        Me.nudAxisLine.Size = New System.Drawing.Size(37, 21)
        Me.nudAxisLine.TabIndex = 85
        Me.nudAxisLine.Tag = "picAxisLine"
        Me.nudAxisLine.TextAlign = System.Windows.Forms.HorizontalAlignment.Right
        Me.nudAxisLine.Value = New Decimal(New Integer() {3, 0, 0, 0})
        '
        'nudCrossHairLine
        '
        Me.nudCrossHairLine.Location = New System.Drawing.Point(413, 61)
        Me.nudCrossHairLine.Name = "nudCrossHairLine"
        Me.nudCrossHairLine.Size = New System.Drawing.Size(37, 21)
        Me.nudCrossHairLine.TabIndex = 84
        Me.nudCrossHairLine.Tag = "picCrossHairLine"
        Me.nudCrossHairLine.TextAlign = System.Windows.Forms.HorizontalAlignment.Right
        Me.nudCrossHairLine.Value = New Decimal(New Integer() {3, 0, 0, 0})
        '
        'nudVolBar
        '
        Me.nudVolBar.Location = New System.Drawing.Point(177, 61)
        Me.nudVolBar.Name = "nudVolBar"
        Me.nudVolBar.Size = New System.Drawing.Size(37, 21)
        Me.nudVolBar.TabIndex = 83
        Me.nudVolBar.Tag = "picVolBar"
        Me.nudVolBar.TextAlign = System.Windows.Forms.HorizontalAlignment.Right
        Me.nudVolBar.Value = New Decimal(New Integer() {3, 0, 0, 0})
        '
        'nudBest5OffLine
        '
        Me.nudBest5OffLine.Location = New System.Drawing.Point(413, 142)
        Me.nudBest5OffLine.Name = "nudBest5OffLine"
        Me.nudBest5OffLine.Size = New System.Drawing.Size(37, 21)
        Me.nudBest5OffLine.TabIndex = 90
        Me.nudBest5OffLine.Tag = "picBest5OffLine"
        Me.nudBest5OffLine.TextAlign = System.Windows.Forms.HorizontalAlignment.Right
        Me.nudBest5OffLine.Value = New Decimal(New Integer() {3, 0, 0, 0})
        '
        'nudBest5BidLine
        '
        Me.nudBest5BidLine.Location = New System.Drawing.Point(177, 142)
        Me.nudBest5BidLine.Name = "nudBest5BidLine"
        Me.nudBest5BidLine.Size = New System.Drawing.Size(37, 21)
        Me.nudBest5BidLine.TabIndex = 89
        Me.nudBest5BidLine.Tag = "picBest5BidLine"
        Me.nudBest5BidLine.TextAlign = System.Windows.Forms.HorizontalAlignment.Right
        Me.nudBest5BidLine.Value = New Decimal(New Integer() {3, 0, 0, 0})
        '
        'nudOAPLine
        '
        Me.nudOAPLine.Location = New System.Drawing.Point(413, 115)
        Me.nudOAPLine.Name = "nudOAPLine"
        Me.nudOAPLine.Size = New System.Drawing.Size(37, 21)
        Me.nudOAPLine.TabIndex = 88
        Me.nudOAPLine.Tag = "picOAPLine"
        Me.nudOAPLine.TextAlign = System.Windows.Forms.HorizontalAlignment.Right
        Me.nudOAPLine.Value = New Decimal(New Integer() {3, 0, 0, 0})
        '
        'nudGridLine
        '
        Me.nudGridLine.Location = New System.Drawing.Point(177, 115)
        Me.nudGridLine.Name = "nudGridLine"
        Me.nudGridLine.Size = New System.Drawing.Size(37, 21)
        Me.nudGridLine.TabIndex = 87
        Me.nudGridLine.Tag = "picGridLine"
        Me.nudGridLine.TextAlign = System.Windows.Forms.HorizontalAlignment.Right
        Me.nudGridLine.Value = New Decimal(New Integer() {3, 0, 0, 0})
        '
        'lblLTP
        '
        Me.lblLTP.AutoSize = True
        Me.lblLTP.Location = New System.Drawing.Point(9, 171)
        Me.lblLTP.Name = "lblLTP"
        Me.lblLTP.Size = New System.Drawing.Size(24, 13)
        Me.lblLTP.TabIndex = 73
        Me.lblLTP.Text = "LTP"
        '
        'picLTP
        '
        Me.picLTP.BackColor = System.Drawing.Color.Lime
        Me.picLTP.BorderStyle = System.Windows.Forms.BorderStyle.FixedSingle
        Me.picLTP.Location = New System.Drawing.Point(136, 174)
        Me.picLTP.Name = "picLTP"
        Me.picLTP.Size = New System.Drawing.Size(36, 10)
        Me.picLTP.TabIndex = 75
        Me.picLTP.TabStop = False
        Me.picLTP.Tag = "nudLTP"
        '
        'nudLTP
        '
        Me.nudLTP.Location = New System.Drawing.Point(177, 169)
        Me.nudLTP.Name = "nudLTP"
        Me.nudLTP.Size = New System.Drawing.Size(37, 21)
        Me.nudLTP.TabIndex = 89
        Me.nudLTP.Tag = "picLTP"
        Me.nudLTP.TextAlign = System.Windows.Forms.HorizontalAlignment.Right
        Me.nudLTP.Value = New Decimal(New Integer() {3, 0, 0, 0})
        '
        'frmChartProperties
        '
        Me.AutoScaleDimensions = New System.Drawing.SizeF(6.0!, 13.0!)
        Me.AutoScaleMode = System.Windows.Forms.AutoScaleMode.Font
        Me.ClientSize = New System.Drawing.Size(463, 214)
        Me.Controls.Add(Me.nudBest5OffLine)
        Me.Controls.Add(Me.nudLTP)
        Me.Controls.Add(Me.nudBest5BidLine)
        Me.Controls.Add(Me.nudOAPLine)
        Me.Controls.Add(Me.nudGridLine)
        Me.Controls.Add(Me.nudAxisLabel)
        Me.Controls.Add(Me.nudAxisLine)
        Me.Controls.Add(Me.nudCrossHairLine)
        Me.Controls.Add(Me.nudVolBar)
        Me.Controls.Add(Me.nudTickDown)
        Me.Controls.Add(Me.nudtickUp)
        Me.Controls.Add(Me.nudText)
        Me.Controls.Add(Me.nudBack)
        Me.Controls.Add(Me.picCrossHairLine)
        Me.Controls.Add(Me.lblCrossHair)
        Me.Controls.Add(Me.picLTP)
        Me.Controls.Add(Me.picBest5OffLine)
        Me.Controls.Add(Me.picBest5BidLine)
        Me.Controls.Add(Me.lblLTP)
        Me.Controls.Add(Me.lblBest5OffLine)
        Me.Controls.Add(Me.lblBest5BidLine)
        Me.Controls.Add(Me.picOAPLine)
        Me.Controls.Add(Me.picGridLine)
        Me.Controls.Add(Me.lblOAPLine)
        Me.Controls.Add(Me.lblGridLine)
        Me.Controls.Add(Me.picAxisLabel)
        Me.Controls.Add(Me.picAxisLine)
        Me.Controls.Add(Me.lblAxisLabel)
        Me.Controls.Add(Me.lblAxisLine)
        Me.Controls.Add(Me.picText)
        Me.Controls.Add(Me.lblText)
        Me.Controls.Add(Me.picVolBar)
        Me.Controls.Add(Me.picTickDown)
        Me.Controls.Add(Me.picTickUp)
        Me.Controls.Add(Me.picBack)
        Me.Controls.Add(Me.lblVolBar)
        Me.Controls.Add(Me.lblTickDown)
        Me.Controls.Add(Me.lblTickUp)
        Me.Controls.Add(Me.lblBack)
        Me.Controls.Add(Me.btnCancel)
        Me.Controls.Add(Me.btnFactorySettings)
        Me.Controls.Add(Me.btnApply)
        Me.Controls.Add(Me.chkPreview)
        Me.Font = New System.Drawing.Font("Tahoma", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.FormBorderStyle = System.Windows.Forms.FormBorderStyle.FixedToolWindow
        Me.KeyPreview = True
        Me.MaximizeBox = False
        Me.MinimizeBox = False
        Me.MinimumSize = New System.Drawing.Size(469, 227)
        Me.Name = "frmChartProperties"
        Me.StartPosition = System.Windows.Forms.FormStartPosition.Manual
        Me.Text = "Chart Properties"
        CType(Me.picCrossHairLine, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.picBest5OffLine, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.picBest5BidLine, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.picOAPLine, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.picGridLine, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.picAxisLabel, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.picAxisLine, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.picText, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.picVolBar, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.picTickDown, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.picTickUp, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.picBack, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.nudBack, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.nudText, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.nudTickDown, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.nudtickUp, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.nudAxisLabel, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.nudAxisLine, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.nudCrossHairLine, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.nudVolBar, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.nudBest5OffLine, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.nudBest5BidLine, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.nudOAPLine, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.nudGridLine, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.picLTP, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.nudLTP, System.ComponentModel.ISupportInitialize).EndInit()
        Me.ResumeLayout(False)
        Me.PerformLayout()

    End Sub
    Friend WithEvents CDlgColor As System.Windows.Forms.ColorDialog
    Friend WithEvents btnCancel As System.Windows.Forms.Button
    Friend WithEvents btnApply As System.Windows.Forms.Button
    Friend WithEvents chkPreview As System.Windows.Forms.CheckBox
    Friend WithEvents picCrossHairLine As System.Windows.Forms.PictureBox
    Friend WithEvents lblCrossHair As System.Windows.Forms.Label
    Friend WithEvents picBest5OffLine As System.Windows.Forms.PictureBox
    Friend WithEvents picBest5BidLine As System.Windows.Forms.PictureBox
    Friend WithEvents lblBest5OffLine As System.Windows.Forms.Label
    Friend WithEvents lblBest5BidLine As System.Windows.Forms.Label
    Friend WithEvents picOAPLine As System.Windows.Forms.PictureBox
    Friend WithEvents picGridLine As System.Windows.Forms.PictureBox
    Friend WithEvents lblOAPLine As System.Windows.Forms.Label
    Friend WithEvents lblGridLine As System.Windows.Forms.Label
    Friend WithEvents picAxisLabel As System.Windows.Forms.PictureBox
    Friend WithEvents picAxisLine As System.Windows.Forms.PictureBox
    Friend WithEvents lblAxisLabel As System.Windows.Forms.Label
    Friend WithEvents lblAxisLine As System.Windows.Forms.Label
    Friend WithEvents picText As System.Windows.Forms.PictureBox
    Friend WithEvents lblText As System.Windows.Forms.Label
    Friend WithEvents picVolBar As System.Windows.Forms.PictureBox
    Friend WithEvents picTickDown As System.Windows.Forms.PictureBox
    Friend WithEvents picTickUp As System.Windows.Forms.PictureBox
    Friend WithEvents picBack As System.Windows.Forms.PictureBox
    Friend WithEvents lblVolBar As System.Windows.Forms.Label
    Friend WithEvents lblTickDown As System.Windows.Forms.Label
    Friend WithEvents lblTickUp As System.Windows.Forms.Label
    Friend WithEvents lblBack As System.Windows.Forms.Label
    Friend WithEvents btnFactorySettings As System.Windows.Forms.Button
    Friend WithEvents nudBack As System.Windows.Forms.NumericUpDown
    Friend WithEvents nudText As System.Windows.Forms.NumericUpDown
    Friend WithEvents nudTickDown As System.Windows.Forms.NumericUpDown
    Friend WithEvents nudtickUp As System.Windows.Forms.NumericUpDown
    Friend WithEvents nudAxisLabel As System.Windows.Forms.NumericUpDown
    Friend WithEvents nudAxisLine As System.Windows.Forms.NumericUpDown
    Friend WithEvents nudCrossHairLine As System.Windows.Forms.NumericUpDown
    Friend WithEvents nudVolBar As System.Windows.Forms.NumericUpDown
    Friend WithEvents nudBest5OffLine As System.Windows.Forms.NumericUpDown
    Friend WithEvents nudBest5BidLine As System.Windows.Forms.NumericUpDown
    Friend WithEvents nudOAPLine As System.Windows.Forms.NumericUpDown
    Friend WithEvents nudGridLine As System.Windows.Forms.NumericUpDown
    Friend WithEvents lblLTP As System.Windows.Forms.Label
    Friend WithEvents picLTP As System.Windows.Forms.PictureBox
    Friend WithEvents nudLTP As System.Windows.Forms.NumericUpDown
End Class
