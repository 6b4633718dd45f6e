<Global.Microsoft.VisualBasic.CompilerServices.DesignerGenerated()> _
Partial Class frmStudies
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
        Me.txtParam2_B = New System.Windows.Forms.TextBox()
        Me.lblParam2_B = New System.Windows.Forms.Label()
        Me.btnCancel_B = New System.Windows.Forms.Button()
        Me.btnOK_B = New System.Windows.Forms.Button()
        Me.txtPeriod_B = New System.Windows.Forms.TextBox()
        Me.lblPeriod_B = New System.Windows.Forms.Label()
        Me.pnlA = New System.Windows.Forms.Panel()
        Me.btnCancel_A = New System.Windows.Forms.Button()
        Me.btnOK_A = New System.Windows.Forms.Button()
        Me.txtPeriod_A = New System.Windows.Forms.TextBox()
        Me.lblPeriod_A = New System.Windows.Forms.Label()
        Me.pnlC = New System.Windows.Forms.Panel()
        Me.chkMACD_ShowHistogram = New System.Windows.Forms.CheckBox()
        Me.txtSngPer = New System.Windows.Forms.TextBox()
        Me.lblSngPer = New System.Windows.Forms.Label()
        Me.txtShortN = New System.Windows.Forms.TextBox()
        Me.lblLongN = New System.Windows.Forms.Label()
        Me.btnCancel_C = New System.Windows.Forms.Button()
        Me.btnOK_C = New System.Windows.Forms.Button()
        Me.txtLongN = New System.Windows.Forms.TextBox()
        Me.lblShortN = New System.Windows.Forms.Label()
        Me.pnlB = New System.Windows.Forms.Panel()
        Me.cboType = New System.Windows.Forms.ComboBox()
        Me.pnlA.SuspendLayout()
        Me.pnlC.SuspendLayout()
        Me.pnlB.SuspendLayout()
        Me.SuspendLayout()
        '
        'txtParam2_B
        '
        Me.txtParam2_B.Location = New System.Drawing.Point(105, 35)
        Me.txtParam2_B.Name = "txtParam2_B"
        Me.txtParam2_B.RightToLeft = System.Windows.Forms.RightToLeft.Yes
        Me.txtParam2_B.Size = New System.Drawing.Size(51, 20)
        Me.txtParam2_B.TabIndex = 16
        Me.txtParam2_B.Text = "3"
        Me.txtParam2_B.Visible = False
        '
        'lblParam2_B
        '
        Me.lblParam2_B.AutoSize = True
        Me.lblParam2_B.Location = New System.Drawing.Point(10, 37)
        Me.lblParam2_B.Name = "lblParam2_B"
        Me.lblParam2_B.Size = New System.Drawing.Size(75, 13)
        Me.lblParam2_B.TabIndex = 20
        Me.lblParam2_B.Text = "No of Std Dev"
        '
        'btnCancel_B
        '
        Me.btnCancel_B.DialogResult = System.Windows.Forms.DialogResult.Cancel
        Me.btnCancel_B.Location = New System.Drawing.Point(92, 64)
        Me.btnCancel_B.Name = "btnCancel_B"
        Me.btnCancel_B.Size = New System.Drawing.Size(64, 22)
        Me.btnCancel_B.TabIndex = 19
        Me.btnCancel_B.Text = "Cancel"
        Me.btnCancel_B.UseVisualStyleBackColor = True
        '
        'btnOK_B
        '
        Me.btnOK_B.DialogResult = System.Windows.Forms.DialogResult.OK
        Me.btnOK_B.Location = New System.Drawing.Point(26, 64)
        Me.btnOK_B.Name = "btnOK_B"
        Me.btnOK_B.Size = New System.Drawing.Size(67, 22)
        Me.btnOK_B.TabIndex = 18
        Me.btnOK_B.Text = "OK"
        Me.btnOK_B.UseVisualStyleBackColor = True
        '
        'txtPeriod_B
        '
        Me.txtPeriod_B.Location = New System.Drawing.Point(105, 9)
        Me.txtPeriod_B.Name = "txtPeriod_B"
        Me.txtPeriod_B.RightToLeft = System.Windows.Forms.RightToLeft.Yes
        Me.txtPeriod_B.Size = New System.Drawing.Size(51, 20)
        Me.txtPeriod_B.TabIndex = 15
        Me.txtPeriod_B.Text = "13"
        '
        'lblPeriod_B
        '
        Me.lblPeriod_B.AutoSize = True
        Me.lblPeriod_B.Location = New System.Drawing.Point(10, 11)
        Me.lblPeriod_B.Name = "lblPeriod_B"
        Me.lblPeriod_B.Size = New System.Drawing.Size(71, 13)
        Me.lblPeriod_B.TabIndex = 17
        Me.lblPeriod_B.Text = "No of Periods"
        '
        'pnlA
        '
        Me.pnlA.Controls.Add(Me.btnCancel_A)
        Me.pnlA.Controls.Add(Me.btnOK_A)
        Me.pnlA.Controls.Add(Me.txtPeriod_A)
        Me.pnlA.Controls.Add(Me.lblPeriod_A)
        Me.pnlA.Location = New System.Drawing.Point(8, 9)
        Me.pnlA.Name = "pnlA"
        Me.pnlA.Size = New System.Drawing.Size(169, 71)
        Me.pnlA.TabIndex = 21
        Me.pnlA.Visible = False
        '
        'btnCancel_A
        '
        Me.btnCancel_A.DialogResult = System.Windows.Forms.DialogResult.Cancel
        Me.btnCancel_A.Location = New System.Drawing.Point(94, 40)
        Me.btnCancel_A.Name = "btnCancel_A"
        Me.btnCancel_A.Size = New System.Drawing.Size(64, 22)
        Me.btnCancel_A.TabIndex = 23
        Me.btnCancel_A.Text = "Cancel"
        Me.btnCancel_A.UseVisualStyleBackColor = True
        '
        'btnOK_A
        '
        Me.btnOK_A.DialogResult = System.Windows.Forms.DialogResult.OK
        Me.btnOK_A.Location = New System.Drawing.Point(28, 40)
        Me.btnOK_A.Name = "btnOK_A"
        Me.btnOK_A.Size = New System.Drawing.Size(67, 22)
        Me.btnOK_A.TabIndex = 22
        Me.btnOK_A.Text = "OK"
        Me.btnOK_A.UseVisualStyleBackColor = True
        '
        'txtPeriod_A
        '
        Me.txtPeriod_A.Location = New System.Drawing.Point(105, 10)
        Me.txtPeriod_A.Name = "txtPeriod_A"
        Me.txtPeriod_A.RightToLeft = System.Windows.Forms.RightToLeft.Yes
        Me.txtPeriod_A.Size = New System.Drawing.Size(51, 20)
        Me.txtPeriod_A.TabIndex = 20
        Me.txtPeriod_A.Text = "5"
        '
        'lblPeriod_A
        '
        Me.lblPeriod_A.AutoSize = True
        Me.lblPeriod_A.Location = New System.Drawing.Point(10, 12)
        Me.lblPeriod_A.Name = "lblPeriod_A"
        Me.lblPeriod_A.Size = New System.Drawing.Size(71, 13)
        Me.lblPeriod_A.TabIndex = 21
        Me.lblPeriod_A.Text = "No of Periods"
        '
        'pnlC
        '
        Me.pnlC.Controls.Add(Me.chkMACD_ShowHistogram)
        Me.pnlC.Controls.Add(Me.txtSngPer)
        Me.pnlC.Controls.Add(Me.lblSngPer)
        Me.pnlC.Controls.Add(Me.txtShortN)
        Me.pnlC.Controls.Add(Me.lblLongN)
        Me.pnlC.Controls.Add(Me.btnCancel_C)
        Me.pnlC.Controls.Add(Me.btnOK_C)
        Me.pnlC.Controls.Add(Me.txtLongN)
        Me.pnlC.Controls.Add(Me.lblShortN)
        Me.pnlC.Location = New System.Drawing.Point(8, 101)
        Me.pnlC.Name = "pnlC"
        Me.pnlC.Size = New System.Drawing.Size(242, 143)
        Me.pnlC.TabIndex = 22
        Me.pnlC.Visible = False
        '
        'chkMACD_ShowHistogram
        '
        Me.chkMACD_ShowHistogram.AutoSize = True
        Me.chkMACD_ShowHistogram.Enabled = False
        Me.chkMACD_ShowHistogram.Location = New System.Drawing.Point(93, 87)
        Me.chkMACD_ShowHistogram.Name = "chkMACD_ShowHistogram"
        Me.chkMACD_ShowHistogram.Size = New System.Drawing.Size(137, 17)
        Me.chkMACD_ShowHistogram.TabIndex = 31
        Me.chkMACD_ShowHistogram.Text = "Show MACD Histogram"
        Me.chkMACD_ShowHistogram.UseVisualStyleBackColor = True
        '
        'txtSngPer
        '
        Me.txtSngPer.Location = New System.Drawing.Point(177, 59)
        Me.txtSngPer.Name = "txtSngPer"
        Me.txtSngPer.RightToLeft = System.Windows.Forms.RightToLeft.Yes
        Me.txtSngPer.Size = New System.Drawing.Size(51, 20)
        Me.txtSngPer.TabIndex = 30
        Me.txtSngPer.Text = "9"
        '
        'lblSngPer
        '
        Me.lblSngPer.AutoSize = True
        Me.lblSngPer.Location = New System.Drawing.Point(12, 61)
        Me.lblSngPer.Name = "lblSngPer"
        Me.lblSngPer.Size = New System.Drawing.Size(74, 13)
        Me.lblSngPer.TabIndex = 17
        Me.lblSngPer.Text = "Signal Periods"
        '
        'txtShortN
        '
        Me.txtShortN.Location = New System.Drawing.Point(177, 33)
        Me.txtShortN.Name = "txtShortN"
        Me.txtShortN.RightToLeft = System.Windows.Forms.RightToLeft.Yes
        Me.txtShortN.Size = New System.Drawing.Size(51, 20)
        Me.txtShortN.TabIndex = 29
        Me.txtShortN.Text = "12"
        '
        'lblLongN
        '
        Me.lblLongN.AutoSize = True
        Me.lblLongN.Location = New System.Drawing.Point(12, 35)
        Me.lblLongN.Name = "lblLongN"
        Me.lblLongN.Size = New System.Drawing.Size(156, 13)
        Me.lblLongN.TabIndex = 14
        Me.lblLongN.Text = "Moving Average Periods (Short)"
        '
        'btnCancel_C
        '
        Me.btnCancel_C.DialogResult = System.Windows.Forms.DialogResult.Cancel
        Me.btnCancel_C.Location = New System.Drawing.Point(164, 111)
        Me.btnCancel_C.Name = "btnCancel_C"
        Me.btnCancel_C.Size = New System.Drawing.Size(64, 22)
        Me.btnCancel_C.TabIndex = 33
        Me.btnCancel_C.Text = "Cancel"
        Me.btnCancel_C.UseVisualStyleBackColor = True
        '
        'btnOK_C
        '
        Me.btnOK_C.DialogResult = System.Windows.Forms.DialogResult.OK
        Me.btnOK_C.Location = New System.Drawing.Point(98, 111)
        Me.btnOK_C.Name = "btnOK_C"
        Me.btnOK_C.Size = New System.Drawing.Size(67, 22)
        Me.btnOK_C.TabIndex = 32
        Me.btnOK_C.Text = "OK"
        Me.btnOK_C.UseVisualStyleBackColor = True
        '
        'txtLongN
        '
        Me.txtLongN.Location = New System.Drawing.Point(177, 7)
        Me.txtLongN.Name = "txtLongN"
        Me.txtLongN.RightToLeft = System.Windows.Forms.RightToLeft.Yes
        Me.txtLongN.Size = New System.Drawing.Size(51, 20)
        Me.txtLongN.TabIndex = 28
        Me.txtLongN.Text = "26"
        '
        'lblShortN
        '
        Me.lblShortN.AutoSize = True
        Me.lblShortN.Location = New System.Drawing.Point(12, 9)
        Me.lblShortN.Name = "lblShortN"
        Me.lblShortN.Size = New System.Drawing.Size(157, 13)
        Me.lblShortN.TabIndex = 7
        Me.lblShortN.Text = "Moving Average Periods (Long)"
        '
        'pnlB
        '
        Me.pnlB.Controls.Add(Me.btnCancel_B)
        Me.pnlB.Controls.Add(Me.lblPeriod_B)
        Me.pnlB.Controls.Add(Me.txtPeriod_B)
        Me.pnlB.Controls.Add(Me.txtParam2_B)
        Me.pnlB.Controls.Add(Me.btnOK_B)
        Me.pnlB.Controls.Add(Me.lblParam2_B)
        Me.pnlB.Controls.Add(Me.cboType)
        Me.pnlB.Location = New System.Drawing.Point(199, 9)
        Me.pnlB.Name = "pnlB"
        Me.pnlB.Size = New System.Drawing.Size(168, 94)
        Me.pnlB.TabIndex = 23
        Me.pnlB.Visible = False
        '
        'cboType
        '
        Me.cboType.FormattingEnabled = True
        Me.cboType.Items.AddRange(New Object() {"Simple", "Weighted", "Exponential"})
        Me.cboType.Location = New System.Drawing.Point(66, 35)
        Me.cboType.Name = "cboType"
        Me.cboType.Size = New System.Drawing.Size(90, 21)
        Me.cboType.TabIndex = 21
        Me.cboType.Visible = False
        '
        'frmStudies
        '
        Me.AutoScaleDimensions = New System.Drawing.SizeF(6.0!, 13.0!)
        Me.AutoScaleMode = System.Windows.Forms.AutoScaleMode.Font
        Me.ClientSize = New System.Drawing.Size(391, 258)
        Me.Controls.Add(Me.pnlB)
        Me.Controls.Add(Me.pnlC)
        Me.Controls.Add(Me.pnlA)
        Me.FormBorderStyle = System.Windows.Forms.FormBorderStyle.FixedToolWindow
        Me.Name = "frmStudies"
        Me.Text = "Studies"
        Me.pnlA.ResumeLayout(False)
        Me.pnlA.PerformLayout()
        Me.pnlC.ResumeLayout(False)
        Me.pnlC.PerformLayout()
        Me.pnlB.ResumeLayout(False)
        Me.pnlB.PerformLayout()
        Me.ResumeLayout(False)

    End Sub
    Friend WithEvents txtParam2_B As System.Windows.Forms.TextBox
    Friend WithEvents lblParam2_B As System.Windows.Forms.Label
    Friend WithEvents btnCancel_B As System.Windows.Forms.Button
    Friend WithEvents btnOK_B As System.Windows.Forms.Button
    Friend WithEvents txtPeriod_B As System.Windows.Forms.TextBox
    Friend WithEvents lblPeriod_B As System.Windows.Forms.Label
    Friend WithEvents pnlA As System.Windows.Forms.Panel
    Friend WithEvents btnCancel_A As System.Windows.Forms.Button
    Friend WithEvents btnOK_A As System.Windows.Forms.Button
    Friend WithEvents txtPeriod_A As System.Windows.Forms.TextBox
    Friend WithEvents lblPeriod_A As System.Windows.Forms.Label
    Friend WithEvents pnlC As System.Windows.Forms.Panel
    Friend WithEvents chkMACD_ShowHistogram As System.Windows.Forms.CheckBox
    Friend WithEvents txtSngPer As System.Windows.Forms.TextBox
    Friend WithEvents lblSngPer As System.Windows.Forms.Label
    Friend WithEvents txtShortN As System.Windows.Forms.TextBox
    Friend WithEvents lblLongN As System.Windows.Forms.Label
    Friend WithEvents btnCancel_C As System.Windows.Forms.Button
    Friend WithEvents btnOK_C As System.Windows.Forms.Button
    Friend WithEvents txtLongN As System.Windows.Forms.TextBox
    Friend WithEvents lblShortN As System.Windows.Forms.Label
    Friend WithEvents pnlB As System.Windows.Forms.Panel
    Friend WithEvents cboType As System.Windows.Forms.ComboBox
End Class
