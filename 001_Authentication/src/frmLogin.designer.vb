<Global.Microsoft.VisualBasic.CompilerServices.DesignerGenerated()> _
Partial Class frmLogin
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
        Me.xtbPassword = New xtb.xtb(Me.components)
        Me.xtbUserName = New xtb.xtb(Me.components)
        Me.lblLoginId = New System.Windows.Forms.Label
        Me.lblPassword = New System.Windows.Forms.Label
        Me.btnCancel = New System.Windows.Forms.Button
        Me.lblMessage = New System.Windows.Forms.Label
        Me.Panel1 = New System.Windows.Forms.Panel
        Me.btnLogin = New System.Windows.Forms.Button
        Me.lblApplicationName = New System.Windows.Forms.Label
        Me.lblLeft = New System.Windows.Forms.Label
        Me.Panel1.SuspendLayout()
        Me.SuspendLayout()
        '
        'xtbPassword
        '
        Me.xtbPassword.Alignment = xtb.xtb.eAlignment.Left
        Me.xtbPassword.AllowNegative = False
        Me.xtbPassword.AllowSpaces = True
        Me.xtbPassword.AllowSplChars = False
        Me.xtbPassword.Appearance = xtb.xtb.eAppearance.Flat
        Me.xtbPassword.AssocCtl = ""
        Me.xtbPassword.BackColor = System.Drawing.Color.FromArgb(CType(CType(191, Byte), Integer), CType(CType(227, Byte), Integer), CType(CType(247, Byte), Integer))
        Me.xtbPassword.BorderStyle1 = xtb.xtb.eBorderStyle.FixedSingle
        Me.xtbPassword.CaseType = xtb.xtb.eCaseType.Normal
        Me.xtbPassword.DataType = xtb.xtb.eDataType.Text
        Me.xtbPassword.DateMask = "dd/mm/yyyy"
        Me.xtbPassword.DecimalPlaces = CType(0, Short)
        Me.xtbPassword.DefaultText = ""
        Me.xtbPassword.DisabledColor = System.Drawing.Color.FromArgb(CType(CType(221, Byte), Integer), CType(CType(221, Byte), Integer), CType(CType(221, Byte), Integer))
        Me.xtbPassword.Editable = True
        Me.xtbPassword.FieldName = ""
        Me.xtbPassword.ForeColor = System.Drawing.Color.Gray
        Me.xtbPassword.GotFocusColor = System.Drawing.Color.FromArgb(CType(CType(192, Byte), Integer), CType(CType(255, Byte), Integer), CType(CType(255, Byte), Integer))
        Me.xtbPassword.Location = New System.Drawing.Point(68, 32)
        Me.xtbPassword.LockedColor = System.Drawing.Color.FromArgb(CType(CType(190, Byte), Integer), CType(CType(222, Byte), Integer), CType(CType(223, Byte), Integer))
        Me.xtbPassword.LostFocusColor = System.Drawing.Color.FromArgb(CType(CType(220, Byte), Integer), CType(CType(240, Byte), Integer), CType(CType(255, Byte), Integer))
        Me.xtbPassword.MaintainState = True
        Me.xtbPassword.MustFillColor = System.Drawing.Color.FromArgb(CType(CType(191, Byte), Integer), CType(CType(227, Byte), Integer), CType(CType(247, Byte), Integer))
        Me.xtbPassword.Name = "xtbPassword"
        Me.xtbPassword.PasswordChar = Global.Microsoft.VisualBasic.ChrW(42)
        Me.xtbPassword.Persist = False
        Me.xtbPassword.RangeMax = CType(0, Double)
        Me.xtbPassword.RangeMin = CType(0, Double)
        Me.xtbPassword.Required = True
        Me.xtbPassword.SaveData = True
        Me.xtbPassword.Size = New System.Drawing.Size(143, 21)
        Me.xtbPassword.TabIndex = 2
        Me.xtbPassword.TabOnReturnKey = True
        Me.xtbPassword.TextAlign = System.Windows.Forms.HorizontalAlignment.Right
        Me.xtbPassword.ValidData = False
        Me.xtbPassword.ValidKeys = ""
        Me.xtbPassword.ValidKeysData = Nothing
        '
        'xtbUserName
        '
        Me.xtbUserName.Alignment = xtb.xtb.eAlignment.Left
        Me.xtbUserName.AllowNegative = False
        Me.xtbUserName.AllowSpaces = True
        Me.xtbUserName.AllowSplChars = False
        Me.xtbUserName.Appearance = xtb.xtb.eAppearance.Flat
        Me.xtbUserName.AssocCtl = ""
        Me.xtbUserName.BackColor = System.Drawing.Color.FromArgb(CType(CType(191, Byte), Integer), CType(CType(227, Byte), Integer), CType(CType(247, Byte), Integer))
        Me.xtbUserName.BorderStyle1 = xtb.xtb.eBorderStyle.FixedSingle
        Me.xtbUserName.CaseType = xtb.xtb.eCaseType.Upper
        Me.xtbUserName.DataType = xtb.xtb.eDataType.Text
        Me.xtbUserName.DateMask = "dd/mm/yyyy"
        Me.xtbUserName.DecimalPlaces = CType(0, Short)
        Me.xtbUserName.DefaultText = ""
        Me.xtbUserName.DisabledColor = System.Drawing.Color.FromArgb(CType(CType(221, Byte), Integer), CType(CType(221, Byte), Integer), CType(CType(221, Byte), Integer))
        Me.xtbUserName.Editable = True
        Me.xtbUserName.FieldName = ""
        Me.xtbUserName.ForeColor = System.Drawing.Color.Gray
        Me.xtbUserName.GotFocusColor = System.Drawing.Color.FromArgb(CType(CType(192, Byte), Integer), CType(CType(255, Byte), Integer), CType(CType(255, Byte), Integer))
        Me.xtbUserName.Location = New System.Drawing.Point(68, 5)
        Me.xtbUserName.LockedColor = System.Drawing.Color.FromArgb(CType(CType(190, Byte), Integer), CType(CType(222, Byte), Integer), CType(CType(223, Byte), Integer))
        Me.xtbUserName.LostFocusColor = System.Drawing.Color.FromArgb(CType(CType(220, Byte), Integer), CType(CType(240, Byte), Integer), CType(CType(255, Byte), Integer))
        Me.xtbUserName.MaintainState = True
        Me.xtbUserName.MustFillColor = System.Drawing.Color.FromArgb(CType(CType(191, Byte), Integer), CType(CType(227, Byte), Integer), CType(CType(247, Byte), Integer))
        Me.xtbUserName.Name = "xtbUserName"
        Me.xtbUserName.Persist = False
        Me.xtbUserName.RangeMax = CType(0, Double)
        Me.xtbUserName.RangeMin = CType(0, Double)
        Me.xtbUserName.Required = True
        Me.xtbUserName.SaveData = True
        Me.xtbUserName.Size = New System.Drawing.Size(143, 21)
        Me.xtbUserName.TabIndex = 1
        Me.xtbUserName.TabOnReturnKey = True
        Me.xtbUserName.TextAlign = System.Windows.Forms.HorizontalAlignment.Right
        Me.xtbUserName.ValidData = False
        Me.xtbUserName.ValidKeys = ""
        Me.xtbUserName.ValidKeysData = Nothing
        '
        'lblLoginId
        '
        Me.lblLoginId.AutoSize = True
        Me.lblLoginId.Location = New System.Drawing.Point(6, 8)
        Me.lblLoginId.Name = "lblLoginId"
        Me.lblLoginId.Size = New System.Drawing.Size(59, 13)
        Me.lblLoginId.TabIndex = 3
        Me.lblLoginId.Text = "User Name"
        '
        'lblPassword
        '
        Me.lblPassword.AutoSize = True
        Me.lblPassword.Location = New System.Drawing.Point(13, 36)
        Me.lblPassword.Name = "lblPassword"
        Me.lblPassword.Size = New System.Drawing.Size(53, 13)
        Me.lblPassword.TabIndex = 4
        Me.lblPassword.Text = "Password"
        '
        'btnCancel
        '
        Me.btnCancel.DialogResult = System.Windows.Forms.DialogResult.Cancel
        Me.btnCancel.FlatStyle = System.Windows.Forms.FlatStyle.Popup
        Me.btnCancel.Location = New System.Drawing.Point(138, 60)
        Me.btnCancel.Name = "btnCancel"
        Me.btnCancel.Size = New System.Drawing.Size(73, 23)
        Me.btnCancel.TabIndex = 4
        Me.btnCancel.Text = "&Close"
        '
        'lblMessage
        '
        Me.lblMessage.ForeColor = System.Drawing.Color.Red
        Me.lblMessage.Location = New System.Drawing.Point(3, 87)
        Me.lblMessage.Name = "lblMessage"
        Me.lblMessage.Size = New System.Drawing.Size(216, 14)
        Me.lblMessage.TabIndex = 5
        Me.lblMessage.TextAlign = System.Drawing.ContentAlignment.MiddleCenter
        '
        'Panel1
        '
        Me.Panel1.BackColor = System.Drawing.Color.White
        Me.Panel1.BorderStyle = System.Windows.Forms.BorderStyle.Fixed3D
        Me.Panel1.Controls.Add(Me.btnLogin)
        Me.Panel1.Controls.Add(Me.btnCancel)
        Me.Panel1.Controls.Add(Me.lblMessage)
        Me.Panel1.Controls.Add(Me.lblPassword)
        Me.Panel1.Controls.Add(Me.lblLoginId)
        Me.Panel1.Controls.Add(Me.xtbUserName)
        Me.Panel1.Controls.Add(Me.xtbPassword)
        Me.Panel1.Location = New System.Drawing.Point(184, 62)
        Me.Panel1.Name = "Panel1"
        Me.Panel1.Size = New System.Drawing.Size(224, 108)
        Me.Panel1.TabIndex = 8
        '
        'btnLogin
        '
        Me.btnLogin.DialogResult = System.Windows.Forms.DialogResult.Cancel
        Me.btnLogin.FlatStyle = System.Windows.Forms.FlatStyle.Popup
        Me.btnLogin.Location = New System.Drawing.Point(62, 60)
        Me.btnLogin.Name = "btnLogin"
        Me.btnLogin.Size = New System.Drawing.Size(73, 23)
        Me.btnLogin.TabIndex = 4
        Me.btnLogin.Text = "&Login"
        '
        'lblApplicationName
        '
        Me.lblApplicationName.BackColor = System.Drawing.Color.Transparent
        Me.lblApplicationName.BorderStyle = System.Windows.Forms.BorderStyle.Fixed3D
        Me.lblApplicationName.FlatStyle = System.Windows.Forms.FlatStyle.Flat
        Me.lblApplicationName.Font = New System.Drawing.Font("Tahoma", 9.75!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.lblApplicationName.Location = New System.Drawing.Point(183, 15)
        Me.lblApplicationName.Name = "lblApplicationName"
        Me.lblApplicationName.Size = New System.Drawing.Size(225, 42)
        Me.lblApplicationName.TabIndex = 3
        Me.lblApplicationName.Text = "Application"
        Me.lblApplicationName.TextAlign = System.Drawing.ContentAlignment.MiddleCenter
        '
        'lblLeft
        '
        Me.lblLeft.BackColor = System.Drawing.Color.Transparent
        Me.lblLeft.BorderStyle = System.Windows.Forms.BorderStyle.Fixed3D
        Me.lblLeft.FlatStyle = System.Windows.Forms.FlatStyle.Flat
        Me.lblLeft.Font = New System.Drawing.Font("Tahoma", 9.75!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.lblLeft.Image = My.Resources.Resources.Login_Logo
        Me.lblLeft.ImageAlign = System.Drawing.ContentAlignment.TopCenter
        Me.lblLeft.Location = New System.Drawing.Point(5, 15)
        Me.lblLeft.Name = "lblLeft"
        Me.lblLeft.Size = New System.Drawing.Size(176, 154)
        Me.lblLeft.TabIndex = 10
        Me.lblLeft.Text = "XNeutrino Admin"
        Me.lblLeft.TextAlign = System.Drawing.ContentAlignment.BottomCenter
        '
        'frmLogin
        '
        Me.AcceptButton = Me.btnLogin
        Me.AutoScaleDimensions = New System.Drawing.SizeF(6.0!, 13.0!)
        Me.AutoScaleMode = System.Windows.Forms.AutoScaleMode.Font
        Me.BackgroundImage = My.Resources.Resources.Login_1
        Me.BackgroundImageLayout = System.Windows.Forms.ImageLayout.Stretch
        Me.CancelButton = Me.btnCancel
        Me.ClientSize = New System.Drawing.Size(415, 186)
        Me.Controls.Add(Me.lblLeft)
        Me.Controls.Add(Me.Panel1)
        Me.Controls.Add(Me.lblApplicationName)
        Me.Font = New System.Drawing.Font("Tahoma", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.FormBorderStyle = System.Windows.Forms.FormBorderStyle.None
        Me.Name = "frmLogin"
        Me.StartPosition = System.Windows.Forms.FormStartPosition.CenterScreen
        Me.Panel1.ResumeLayout(False)
        Me.Panel1.PerformLayout()
        Me.ResumeLayout(False)

    End Sub
    Friend WithEvents xtbPassword As xtb.xtb
    Friend WithEvents xtbUserName As xtb.xtb
    Friend WithEvents lblLoginId As System.Windows.Forms.Label
    Friend WithEvents lblPassword As System.Windows.Forms.Label
    Friend WithEvents btnCancel As System.Windows.Forms.Button
    Friend WithEvents lblMessage As System.Windows.Forms.Label
    Friend WithEvents Panel1 As System.Windows.Forms.Panel
    Friend WithEvents lblApplicationName As System.Windows.Forms.Label
    Friend WithEvents lblLeft As System.Windows.Forms.Label
    Friend WithEvents btnLogin As System.Windows.Forms.Button
End Class
