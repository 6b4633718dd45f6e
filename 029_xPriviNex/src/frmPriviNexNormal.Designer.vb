<Global.Microsoft.VisualBasic.CompilerServices.DesignerGenerated()> _
Partial Class frmPriviNexNormal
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
        Me.components = New System.ComponentModel.Container
        Me.pnlCALLEREN = New System.Windows.Forms.Panel
        Me.xtbPercent = New xtb.xtb(Me.components)
        Me.lblPerc = New System.Windows.Forms.Label
        Me.btnClose = New System.Windows.Forms.Button
        Me.btnMaalFodo = New System.Windows.Forms.Button
        Me.pgb = New System.Windows.Forms.ProgressBar
        Me.pnlCALLEREN.SuspendLayout()
        Me.SuspendLayout()
        '
        'pnlCALLEREN
        '
        Me.pnlCALLEREN.Controls.Add(Me.xtbPercent)
        Me.pnlCALLEREN.Controls.Add(Me.lblPerc)
        Me.pnlCALLEREN.Location = New System.Drawing.Point(12, 12)
        Me.pnlCALLEREN.Name = "pnlCALLEREN"
        Me.pnlCALLEREN.Size = New System.Drawing.Size(172, 45)
        Me.pnlCALLEREN.TabIndex = 12
        '
        'xtbPercent
        '
        Me.xtbPercent.Alignment = 0
        Me.xtbPercent.AllowNegative = False
        Me.xtbPercent.AllowSpaces = False
        Me.xtbPercent.AllowSplChars = False
        Me.xtbPercent.Appearance = System.Windows.Forms.BorderStyle.None
        Me.xtbPercent.AssocCtl = ""
        Me.xtbPercent.BackColor = System.Drawing.Color.FromArgb(CType(CType(191, Byte), Integer), CType(CType(227, Byte), Integer), CType(CType(247, Byte), Integer))
        Me.xtbPercent.BorderStyle = System.Windows.Forms.BorderStyle.FixedSingle
        Me.xtbPercent.BorderStyle1 = xtb.xtb.xBorderStyle.BottomBorder
        Me.xtbPercent.CaseType = xtb.xtb.eCaseType.Normal
        Me.xtbPercent.DataType = xtb.xtb.eDataType.NUMBER
        Me.xtbPercent.DateMask = "dd/mm/yyyy"
        Me.xtbPercent.DecimalPlaces = CType(0, Short)
        Me.xtbPercent.DefaultText = ""
        Me.xtbPercent.DisabledColor = System.Drawing.Color.FromArgb(CType(CType(221, Byte), Integer), CType(CType(221, Byte), Integer), CType(CType(221, Byte), Integer))
        Me.xtbPercent.Editable = True
        Me.xtbPercent.FieldName = ""
        Me.xtbPercent.ForeColor = System.Drawing.Color.Gray
        Me.xtbPercent.GotFocusColor = System.Drawing.Color.FromArgb(CType(CType(192, Byte), Integer), CType(CType(255, Byte), Integer), CType(CType(255, Byte), Integer))
        Me.xtbPercent.Location = New System.Drawing.Point(80, 10)
        Me.xtbPercent.LockedColor = System.Drawing.Color.FromArgb(CType(CType(190, Byte), Integer), CType(CType(222, Byte), Integer), CType(CType(223, Byte), Integer))
        Me.xtbPercent.LockedForeColor = System.Drawing.Color.FromArgb(CType(CType(0, Byte), Integer), CType(CType(0, Byte), Integer), CType(CType(255, Byte), Integer))
        Me.xtbPercent.LostFocusColor = System.Drawing.Color.FromArgb(CType(CType(220, Byte), Integer), CType(CType(240, Byte), Integer), CType(CType(255, Byte), Integer))
        Me.xtbPercent.MaintainState = True
        Me.xtbPercent.MustFillColor = System.Drawing.Color.FromArgb(CType(CType(191, Byte), Integer), CType(CType(227, Byte), Integer), CType(CType(247, Byte), Integer))
        Me.xtbPercent.Name = "xtbPercent"
        Me.xtbPercent.Persist = False
        Me.xtbPercent.RangeMax = 0
        Me.xtbPercent.RangeMin = 0
        Me.xtbPercent.Required = False
        Me.xtbPercent.SaveData = True
        Me.xtbPercent.Size = New System.Drawing.Size(39, 21)
        Me.xtbPercent.TabIndex = 0
        Me.xtbPercent.TabOnReturnKey = True
        Me.xtbPercent.TextAlign = System.Windows.Forms.HorizontalAlignment.Right
        Me.xtbPercent.ValidData = True
        Me.xtbPercent.ValidKeys = ""
        Me.xtbPercent.ValidKeysData = Nothing
        '
        'lblPerc
        '
        Me.lblPerc.AutoSize = True
        Me.lblPerc.Location = New System.Drawing.Point(19, 12)
        Me.lblPerc.Name = "lblPerc"
        Me.lblPerc.Size = New System.Drawing.Size(58, 13)
        Me.lblPerc.TabIndex = 6
        Me.lblPerc.Text = "Percent %"
        '
        'btnClose
        '
        Me.btnClose.BackColor = System.Drawing.Color.LightSteelBlue
        Me.btnClose.Location = New System.Drawing.Point(190, 35)
        Me.btnClose.Name = "btnClose"
        Me.btnClose.Size = New System.Drawing.Size(108, 22)
        Me.btnClose.TabIndex = 10
        Me.btnClose.Text = "&Close"
        Me.btnClose.UseVisualStyleBackColor = False
        '
        'btnMaalFodo
        '
        Me.btnMaalFodo.BackColor = System.Drawing.Color.LightSteelBlue
        Me.btnMaalFodo.Location = New System.Drawing.Point(190, 12)
        Me.btnMaalFodo.Name = "btnMaalFodo"
        Me.btnMaalFodo.Size = New System.Drawing.Size(108, 22)
        Me.btnMaalFodo.TabIndex = 8
        Me.btnMaalFodo.Text = "Create MaalFodo File"
        Me.btnMaalFodo.UseVisualStyleBackColor = False
        '
        'pgb
        '
        Me.pgb.Location = New System.Drawing.Point(12, 63)
        Me.pgb.Name = "pgb"
        Me.pgb.Size = New System.Drawing.Size(173, 10)
        Me.pgb.Step = 2
        Me.pgb.TabIndex = 9
        '
        'frmPriviNexNormal
        '
        Me.AutoScaleDimensions = New System.Drawing.SizeF(6.0!, 13.0!)
        Me.AutoScaleMode = System.Windows.Forms.AutoScaleMode.Font
        Me.BackColor = System.Drawing.Color.Azure
        Me.ClientSize = New System.Drawing.Size(305, 80)
        Me.Controls.Add(Me.pnlCALLEREN)
        Me.Controls.Add(Me.btnClose)
        Me.Controls.Add(Me.btnMaalFodo)
        Me.Controls.Add(Me.pgb)
        Me.Font = New System.Drawing.Font("Tahoma", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Name = "frmPriviNexNormal"
        Me.Text = "Maal Phodo Common"
        Me.pnlCALLEREN.ResumeLayout(False)
        Me.pnlCALLEREN.PerformLayout()
        Me.ResumeLayout(False)

    End Sub
    Friend WithEvents pnlCALLEREN As System.Windows.Forms.Panel
    Friend WithEvents xtbPercent As xtb.xtb
    Friend WithEvents lblPerc As System.Windows.Forms.Label
    Friend WithEvents btnClose As System.Windows.Forms.Button
    Friend WithEvents btnMaalFodo As System.Windows.Forms.Button
    Friend WithEvents pgb As System.Windows.Forms.ProgressBar
End Class
