Namespace xHawkEyeClient
<Global.Microsoft.VisualBasic.CompilerServices.DesignerGenerated()> _
Partial Class frmClientLoginNew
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
        Me.components = New System.ComponentModel.Container()
        Dim resources As System.ComponentModel.ComponentResourceManager = New System.ComponentModel.ComponentResourceManager(GetType(frmClientLoginNew))
        Me.btnClose = New System.Windows.Forms.Button()
        Me.pnlControls = New System.Windows.Forms.Panel()
        Me.chkRememberID = New System.Windows.Forms.CheckBox()
        Me.xtbLogin = New xtb.xtb(Me.components)
        Me.lblPassword = New System.Windows.Forms.Label()
        Me.lblUserName = New System.Windows.Forms.Label()
        Me.xtbPassword = New xtb.xtb(Me.components)
        Me.btnLogin = New System.Windows.Forms.Button()
        Me.gbConnectionType = New System.Windows.Forms.GroupBox()
        Me.optInternet1 = New System.Windows.Forms.RadioButton()
        Me.xtbProxyIP = New xtb.xtb(Me.components)
        Me.chkProxy = New System.Windows.Forms.CheckBox()
        Me.optLAN = New System.Windows.Forms.RadioButton()
        Me.optVSAT = New System.Windows.Forms.RadioButton()
        Me.optInternet = New System.Windows.Forms.RadioButton()
        Me.btnChangeConfig = New System.Windows.Forms.Button()
        Me.BtmChkConn = New System.Windows.Forms.Button()
        Me.Label1 = New System.Windows.Forms.Label()
        Me.Label2 = New System.Windows.Forms.Label()
        Me.pctLogin = New System.Windows.Forms.PictureBox()
        Me.pnlControls.SuspendLayout()
        Me.gbConnectionType.SuspendLayout()
        CType(Me.pctLogin, System.ComponentModel.ISupportInitialize).BeginInit()
        Me.SuspendLayout()
        '
        'btnClose
        '
        Me.btnClose.AutoSizeMode = System.Windows.Forms.AutoSizeMode.GrowAndShrink
        Me.btnClose.BackColor = System.Drawing.Color.Tomato
        Me.btnClose.DialogResult = System.Windows.Forms.DialogResult.Cancel
        Me.btnClose.FlatStyle = System.Windows.Forms.FlatStyle.Flat
        Me.btnClose.Font = New System.Drawing.Font("Tahoma", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.btnClose.Location = New System.Drawing.Point(259, 151)
        Me.btnClose.Name = "btnClose"
        Me.btnClose.Size = New System.Drawing.Size(55, 23)
        Me.btnClose.TabIndex = 3
        Me.btnClose.Text = "&Close"
        Me.btnClose.UseVisualStyleBackColor = False
        '
        'pnlControls
        '
        Me.pnlControls.Anchor = System.Windows.Forms.AnchorStyles.Top
        Me.pnlControls.Controls.Add(Me.chkRememberID)
        Me.pnlControls.Controls.Add(Me.xtbLogin)
        Me.pnlControls.Controls.Add(Me.lblPassword)
        Me.pnlControls.Controls.Add(Me.lblUserName)
        Me.pnlControls.Controls.Add(Me.xtbPassword)
        Me.pnlControls.Location = New System.Drawing.Point(136, 9)
        Me.pnlControls.Name = "pnlControls"
        Me.pnlControls.Size = New System.Drawing.Size(170, 97)
        Me.pnlControls.TabIndex = 0
        '
        'chkRememberID
        '
        Me.chkRememberID.AutoSize = True
        Me.chkRememberID.BackColor = System.Drawing.Color.FromArgb(CType(CType(64, Byte), Integer), CType(CType(64, Byte), Integer), CType(CType(64, Byte), Integer))
        Me.chkRememberID.BackgroundImageLayout = System.Windows.Forms.ImageLayout.None
        Me.chkRememberID.FlatStyle = System.Windows.Forms.FlatStyle.Popup
        Me.chkRememberID.Font = New System.Drawing.Font("Tahoma", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.chkRememberID.ForeColor = System.Drawing.Color.Khaki
        Me.chkRememberID.Location = New System.Drawing.Point(31, 70)
        Me.chkRememberID.Name = "chkRememberID"
        Me.chkRememberID.Size = New System.Drawing.Size(134, 17)
        Me.chkRememberID.TabIndex = 4
        Me.chkRememberID.Tag = "Remember"
        Me.chkRememberID.Text = "Remember my Login ID"
        Me.chkRememberID.UseVisualStyleBackColor = False
        '
        'xtbLogin
        '
        Me.xtbLogin.Alignment = xtb.xtb.eAlignment.AlignLeft
        Me.xtbLogin.AllowDefaultDate = True
        Me.xtbLogin.AllowNegative = False
        Me.xtbLogin.AllowSpaces = True
        Me.xtbLogin.AllowSplChars = False
        Me.xtbLogin.Appearance = xtb.xtb.eAppearance.Normal
        Me.xtbLogin.AssocCtl = ""
        Me.xtbLogin.AutoCorrectDates = True
        Me.xtbLogin.BackColor = System.Drawing.Color.FromArgb(CType(CType(191, Byte), Integer), CType(CType(227, Byte), Integer), CType(CType(247, Byte), Integer))
        Me.xtbLogin.BorderStyle1 = 1
        Me.xtbLogin.CaseType = xtb.xtb.eCaseType.UpperCase
        Me.xtbLogin.DataType = xtb.xtb.eDataType.StringType
        Me.xtbLogin.DateMask = "dd/mm/yyyy"
        Me.xtbLogin.DecimalPlaces = 0
        Me.xtbLogin.DefaultText = ""
        Me.xtbLogin.DisabledColor = System.Drawing.Color.FromArgb(CType(CType(221, Byte), Integer), CType(CType(221, Byte), Integer), CType(CType(221, Byte), Integer))
        Me.xtbLogin.Editable = True
        Me.xtbLogin.FieldName = ""
        Me.xtbLogin.ForeColor = System.Drawing.Color.Gray
        Me.xtbLogin.GotFocusColor = System.Drawing.Color.FromArgb(CType(CType(192, Byte), Integer), CType(CType(255, Byte), Integer), CType(CType(255, Byte), Integer))
        Me.xtbLogin.InlineLabel = ""
        Me.xtbLogin.Location = New System.Drawing.Point(72, 13)
        Me.xtbLogin.LockedColor = System.Drawing.Color.FromArgb(CType(CType(190, Byte), Integer), CType(CType(222, Byte), Integer), CType(CType(223, Byte), Integer))
        Me.xtbLogin.LockedForeColor = System.Drawing.Color.FromArgb(CType(CType(0, Byte), Integer), CType(CType(0, Byte), Integer), CType(CType(255, Byte), Integer))
        Me.xtbLogin.LostFocusColor = System.Drawing.Color.FromArgb(CType(CType(220, Byte), Integer), CType(CType(240, Byte), Integer), CType(CType(255, Byte), Integer))
        Me.xtbLogin.MaintainState = True
        Me.xtbLogin.MustFillColor = System.Drawing.Color.FromArgb(CType(CType(191, Byte), Integer), CType(CType(227, Byte), Integer), CType(CType(247, Byte), Integer))
        Me.xtbLogin.Name = "xtbLogin"
        Me.xtbLogin.Persist = False
        Me.xtbLogin.RangeMax = 0.0R
        Me.xtbLogin.RangeMin = 0.0R
        Me.xtbLogin.Required = False
        Me.xtbLogin.SaveData = True
        Me.xtbLogin.Size = New System.Drawing.Size(95, 21)
        Me.xtbLogin.TabIndex = 1
        Me.xtbLogin.TabOnReturnKey = True
        Me.xtbLogin.TextAlign = System.Windows.Forms.HorizontalAlignment.Right
        Me.xtbLogin.ValidData = True
        Me.xtbLogin.ValidKeys = ""
        Me.xtbLogin.ValidKeysData = Nothing
        '
        'lblPassword
        '
        Me.lblPassword.AutoSize = True
        Me.lblPassword.Font = New System.Drawing.Font("Tahoma", 8.25!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.lblPassword.ForeColor = System.Drawing.Color.Khaki
        Me.lblPassword.Location = New System.Drawing.Point(6, 42)
        Me.lblPassword.Name = "lblPassword"
        Me.lblPassword.Size = New System.Drawing.Size(61, 13)
        Me.lblPassword.TabIndex = 2
        Me.lblPassword.Text = "Password"
        '
        'lblUserName
        '
        Me.lblUserName.AutoSize = True
        Me.lblUserName.Font = New System.Drawing.Font("Tahoma", 8.25!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.lblUserName.ForeColor = System.Drawing.Color.Khaki
        Me.lblUserName.Location = New System.Drawing.Point(7, 16)
        Me.lblUserName.Name = "lblUserName"
        Me.lblUserName.Size = New System.Drawing.Size(53, 13)
        Me.lblUserName.TabIndex = 0
        Me.lblUserName.Text = "Login ID"
        '
        'xtbPassword
        '
        Me.xtbPassword.Alignment = xtb.xtb.eAlignment.AlignLeft
        Me.xtbPassword.AllowDefaultDate = False
        Me.xtbPassword.AllowNegative = False
        Me.xtbPassword.AllowSpaces = True
        Me.xtbPassword.AllowSplChars = True
        Me.xtbPassword.Appearance = xtb.xtb.eAppearance.Normal
        Me.xtbPassword.AssocCtl = ""
        Me.xtbPassword.AutoCorrectDates = True
        Me.xtbPassword.BackColor = System.Drawing.Color.FromArgb(CType(CType(191, Byte), Integer), CType(CType(227, Byte), Integer), CType(CType(247, Byte), Integer))
        Me.xtbPassword.BorderStyle1 = 1
        Me.xtbPassword.CaseType = xtb.xtb.eCaseType.UpperCase
        Me.xtbPassword.DataType = xtb.xtb.eDataType.PasswordType
        Me.xtbPassword.DateMask = "dd/mm/yyyy"
        Me.xtbPassword.DecimalPlaces = 0
        Me.xtbPassword.DefaultText = ""
        Me.xtbPassword.DisabledColor = System.Drawing.Color.FromArgb(CType(CType(221, Byte), Integer), CType(CType(221, Byte), Integer), CType(CType(221, Byte), Integer))
        Me.xtbPassword.Editable = True
        Me.xtbPassword.FieldName = ""
        Me.xtbPassword.ForeColor = System.Drawing.Color.Gray
        Me.xtbPassword.GotFocusColor = System.Drawing.Color.FromArgb(CType(CType(192, Byte), Integer), CType(CType(255, Byte), Integer), CType(CType(255, Byte), Integer))
        Me.xtbPassword.InlineLabel = ""
        Me.xtbPassword.Location = New System.Drawing.Point(72, 39)
        Me.xtbPassword.LockedColor = System.Drawing.Color.FromArgb(CType(CType(190, Byte), Integer), CType(CType(222, Byte), Integer), CType(CType(223, Byte), Integer))
        Me.xtbPassword.LockedForeColor = System.Drawing.Color.FromArgb(CType(CType(0, Byte), Integer), CType(CType(0, Byte), Integer), CType(CType(255, Byte), Integer))
        Me.xtbPassword.LostFocusColor = System.Drawing.Color.FromArgb(CType(CType(220, Byte), Integer), CType(CType(240, Byte), Integer), CType(CType(255, Byte), Integer))
        Me.xtbPassword.MaintainState = True
        Me.xtbPassword.MustFillColor = System.Drawing.Color.FromArgb(CType(CType(191, Byte), Integer), CType(CType(227, Byte), Integer), CType(CType(247, Byte), Integer))
        Me.xtbPassword.Name = "xtbPassword"
        Me.xtbPassword.DataType1 = xtb.xtb.eDataType.NumericType
        Me.xtbPassword.PasswordChar = "*"
        Me.xtbPassword.Persist = False
        Me.xtbPassword.RangeMax = 0.0R
        Me.xtbPassword.RangeMin = 0.0R
        Me.xtbPassword.Required = False
        Me.xtbPassword.SaveData = True
        Me.xtbPassword.Size = New System.Drawing.Size(95, 21)
        Me.xtbPassword.TabIndex = 3
        Me.xtbPassword.TabOnReturnKey = True
        Me.xtbPassword.TextAlign = System.Windows.Forms.HorizontalAlignment.Right
        Me.xtbPassword.ValidData = True
        Me.xtbPassword.ValidKeys = ""
        Me.xtbPassword.ValidKeysData = Nothing
        '
        'btnLogin
        '
        Me.btnLogin.BackColor = System.Drawing.Color.DarkSeaGreen
        Me.btnLogin.FlatStyle = System.Windows.Forms.FlatStyle.Flat
        Me.btnLogin.Font = New System.Drawing.Font("Tahoma", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.btnLogin.Location = New System.Drawing.Point(198, 151)
        Me.btnLogin.Name = "btnLogin"
        Me.btnLogin.Size = New System.Drawing.Size(55, 23)
        Me.btnLogin.TabIndex = 2
        Me.btnLogin.Text = "&Login"
        Me.btnLogin.UseVisualStyleBackColor = False
        '
        'gbConnectionType
        '
        Me.gbConnectionType.BackColor = System.Drawing.Color.Transparent
        Me.gbConnectionType.Controls.Add(Me.optInternet1)
        Me.gbConnectionType.Controls.Add(Me.xtbProxyIP)
        Me.gbConnectionType.Controls.Add(Me.chkProxy)
        Me.gbConnectionType.Controls.Add(Me.optLAN)
        Me.gbConnectionType.Controls.Add(Me.optVSAT)
        Me.gbConnectionType.Controls.Add(Me.optInternet)
        Me.gbConnectionType.Font = New System.Drawing.Font("Tahoma", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.gbConnectionType.ForeColor = System.Drawing.Color.Khaki
        Me.gbConnectionType.Location = New System.Drawing.Point(7, 103)
        Me.gbConnectionType.Name = "gbConnectionType"
        Me.gbConnectionType.Size = New System.Drawing.Size(307, 42)
        Me.gbConnectionType.TabIndex = 1
        Me.gbConnectionType.TabStop = False
        Me.gbConnectionType.Text = "My PC is On"
        '
        'optInternet1
        '
        Me.optInternet1.AutoSize = True
        Me.optInternet1.Font = New System.Drawing.Font("Tahoma", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.optInternet1.ForeColor = System.Drawing.Color.Khaki
        Me.optInternet1.Location = New System.Drawing.Point(229, 16)
        Me.optInternet1.Name = "optInternet1"
        Me.optInternet1.Size = New System.Drawing.Size(71, 17)
        Me.optInternet1.TabIndex = 4
        Me.optInternet1.Tag = "isOnInternet"
        Me.optInternet1.Text = "Internet1"
        Me.optInternet1.UseVisualStyleBackColor = True
        '
        'xtbProxyIP
        '
        Me.xtbProxyIP.Alignment = xtb.xtb.eAlignment.AlignLeft
        Me.xtbProxyIP.AllowDefaultDate = True
        Me.xtbProxyIP.AllowNegative = False
        Me.xtbProxyIP.AllowSpaces = True
        Me.xtbProxyIP.AllowSplChars = False
        Me.xtbProxyIP.Appearance = xtb.xtb.eAppearance.Normal
        Me.xtbProxyIP.AssocCtl = ""
        Me.xtbProxyIP.AutoCorrectDates = True
        Me.xtbProxyIP.BackColor = System.Drawing.Color.FromArgb(CType(CType(191, Byte), Integer), CType(CType(227, Byte), Integer), CType(CType(247, Byte), Integer))
        Me.xtbProxyIP.BorderStyle1 = 1
        Me.xtbProxyIP.CaseType = xtb.xtb.eCaseType.LowerCase
        Me.xtbProxyIP.DataType = xtb.xtb.eDataType.PasswordType
        Me.xtbProxyIP.DateMask = "dd/mm/yyyy"
        Me.xtbProxyIP.DecimalPlaces = 0
        Me.xtbProxyIP.DefaultText = ""
        Me.xtbProxyIP.DisabledColor = System.Drawing.Color.FromArgb(CType(CType(221, Byte), Integer), CType(CType(221, Byte), Integer), CType(CType(221, Byte), Integer))
        Me.xtbProxyIP.Editable = True
        Me.xtbProxyIP.FieldName = ""
        Me.xtbProxyIP.ForeColor = System.Drawing.Color.Gray
        Me.xtbProxyIP.GotFocusColor = System.Drawing.Color.FromArgb(CType(CType(192, Byte), Integer), CType(CType(255, Byte), Integer), CType(CType(255, Byte), Integer))
        Me.xtbProxyIP.InlineLabel = ""
        Me.xtbProxyIP.Location = New System.Drawing.Point(130, 43)
        Me.xtbProxyIP.LockedColor = System.Drawing.Color.FromArgb(CType(CType(190, Byte), Integer), CType(CType(222, Byte), Integer), CType(CType(223, Byte), Integer))
        Me.xtbProxyIP.LockedForeColor = System.Drawing.Color.FromArgb(CType(CType(0, Byte), Integer), CType(CType(0, Byte), Integer), CType(CType(255, Byte), Integer))
        Me.xtbProxyIP.LostFocusColor = System.Drawing.Color.FromArgb(CType(CType(220, Byte), Integer), CType(CType(240, Byte), Integer), CType(CType(255, Byte), Integer))
        Me.xtbProxyIP.MaintainState = True
        Me.xtbProxyIP.MustFillColor = System.Drawing.Color.FromArgb(CType(CType(191, Byte), Integer), CType(CType(227, Byte), Integer), CType(CType(247, Byte), Integer))
        Me.xtbProxyIP.Name = "xtbProxyIP"
        Me.xtbProxyIP.PasswordChar = "*"
        Me.xtbProxyIP.Persist = False
        Me.xtbProxyIP.RangeMax = 0.0R
        Me.xtbProxyIP.RangeMin = 0.0R
        Me.xtbProxyIP.Required = False
        Me.xtbProxyIP.SaveData = True
        Me.xtbProxyIP.Size = New System.Drawing.Size(116, 21)
        Me.xtbProxyIP.TabIndex = 0
        Me.xtbProxyIP.TabOnReturnKey = True
        Me.xtbProxyIP.TextAlign = System.Windows.Forms.HorizontalAlignment.Right
        Me.xtbProxyIP.ValidData = True
        Me.xtbProxyIP.ValidKeys = ""
        Me.xtbProxyIP.ValidKeysData = Nothing
        Me.xtbProxyIP.Visible = False
        '
        'chkProxy
        '
        Me.chkProxy.AutoSize = True
        Me.chkProxy.FlatStyle = System.Windows.Forms.FlatStyle.Flat
        Me.chkProxy.ForeColor = System.Drawing.Color.Blue
        Me.chkProxy.Location = New System.Drawing.Point(53, 47)
        Me.chkProxy.Name = "chkProxy"
        Me.chkProxy.Size = New System.Drawing.Size(51, 17)
        Me.chkProxy.TabIndex = 3
        Me.chkProxy.Tag = "isProxy"
        Me.chkProxy.Text = "&Proxy"
        Me.chkProxy.UseVisualStyleBackColor = True
        Me.chkProxy.Visible = False
        '
        'optLAN
        '
        Me.optLAN.AutoSize = True
        Me.optLAN.Font = New System.Drawing.Font("Tahoma", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.optLAN.ForeColor = System.Drawing.Color.Khaki
        Me.optLAN.Location = New System.Drawing.Point(75, 16)
        Me.optLAN.Name = "optLAN"
        Me.optLAN.Size = New System.Drawing.Size(44, 17)
        Me.optLAN.TabIndex = 0
        Me.optLAN.Tag = "isOnLAN"
        Me.optLAN.Text = "LAN"
        Me.optLAN.UseVisualStyleBackColor = True
        '
        'optVSAT
        '
        Me.optVSAT.AutoSize = True
        Me.optVSAT.Font = New System.Drawing.Font("Tahoma", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.optVSAT.ForeColor = System.Drawing.Color.Khaki
        Me.optVSAT.Location = New System.Drawing.Point(233, 16)
        Me.optVSAT.Name = "optVSAT"
        Me.optVSAT.Size = New System.Drawing.Size(50, 17)
        Me.optVSAT.TabIndex = 2
        Me.optVSAT.Tag = "isOnVSAT"
        Me.optVSAT.Text = "VSAT"
        Me.optVSAT.UseVisualStyleBackColor = True
        Me.optVSAT.Visible = False
        '
        'optInternet
        '
        Me.optInternet.AutoSize = True
        Me.optInternet.Font = New System.Drawing.Font("Tahoma", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.optInternet.ForeColor = System.Drawing.Color.Khaki
        Me.optInternet.Location = New System.Drawing.Point(147, 16)
        Me.optInternet.Name = "optInternet"
        Me.optInternet.Size = New System.Drawing.Size(65, 17)
        Me.optInternet.TabIndex = 1
        Me.optInternet.Tag = "isOnInternet"
        Me.optInternet.Text = "Internet"
        Me.optInternet.UseVisualStyleBackColor = True
        '
        'btnChangeConfig
        '
        Me.btnChangeConfig.BackColor = System.Drawing.SystemColors.Control
        Me.btnChangeConfig.Enabled = False
        Me.btnChangeConfig.FlatStyle = System.Windows.Forms.FlatStyle.Flat
        Me.btnChangeConfig.Font = New System.Drawing.Font("Tahoma", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.btnChangeConfig.Location = New System.Drawing.Point(7, 151)
        Me.btnChangeConfig.Name = "btnChangeConfig"
        Me.btnChangeConfig.Size = New System.Drawing.Size(89, 23)
        Me.btnChangeConfig.TabIndex = 46
        Me.btnChangeConfig.Text = "Change Config"
        Me.btnChangeConfig.UseVisualStyleBackColor = True
        Me.btnChangeConfig.Visible = False
        '
        'BtmChkConn
        '
        Me.BtmChkConn.BackColor = System.Drawing.Color.FromArgb(CType(CType(192, Byte), Integer), CType(CType(192, Byte), Integer), CType(CType(255, Byte), Integer))
        Me.BtmChkConn.FlatStyle = System.Windows.Forms.FlatStyle.Flat
        Me.BtmChkConn.ForeColor = System.Drawing.Color.Black
        Me.BtmChkConn.Location = New System.Drawing.Point(82, 151)
        Me.BtmChkConn.Name = "BtmChkConn"
        Me.BtmChkConn.Size = New System.Drawing.Size(110, 23)
        Me.BtmChkConn.TabIndex = 47
        Me.BtmChkConn.Text = "CheckConnection"
        Me.BtmChkConn.UseVisualStyleBackColor = False
        '
        'Label1
        '
        Me.Label1.AutoSize = True
        Me.Label1.BackColor = System.Drawing.Color.Transparent
        Me.Label1.Font = New System.Drawing.Font("Tahoma", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Label1.ForeColor = System.Drawing.Color.FromArgb(CType(CType(238, Byte), Integer), CType(CType(77, Byte), Integer), CType(CType(15, Byte), Integer))
        Me.Label1.Location = New System.Drawing.Point(2, 2)
        Me.Label1.Name = "Label1"
        Me.Label1.Size = New System.Drawing.Size(115, 13)
        Me.Label1.TabIndex = 48
        Me.Label1.Text = "xHawkEye Client Login"
        '
        'Label2
        '
        Me.Label2.AutoSize = True
        Me.Label2.BackColor = System.Drawing.Color.Transparent
        Me.Label2.Font = New System.Drawing.Font("Tahoma", 11.25!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Label2.ForeColor = System.Drawing.Color.FromArgb(CType(CType(238, Byte), Integer), CType(CType(77, Byte), Integer), CType(CType(15, Byte), Integer))
        Me.Label2.Location = New System.Drawing.Point(300, 0)
        Me.Label2.Name = "Label2"
        Me.Label2.Size = New System.Drawing.Size(18, 18)
        Me.Label2.TabIndex = 6
        Me.Label2.Text = "X"
        '
        'pctLogin
        '
        Me.pctLogin.BackColor = System.Drawing.Color.Transparent
        Me.pctLogin.Image = My.Resources.Resources._1467
        Me.pctLogin.Location = New System.Drawing.Point(5, 18)
        Me.pctLogin.Name = "pctLogin"
        Me.pctLogin.Size = New System.Drawing.Size(132, 85)
        Me.pctLogin.SizeMode = System.Windows.Forms.PictureBoxSizeMode.StretchImage
        Me.pctLogin.TabIndex = 45
        Me.pctLogin.TabStop = False
        '
        'frmClientLoginNew
        '
        Me.AcceptButton = Me.btnLogin
        Me.AutoScaleDimensions = New System.Drawing.SizeF(6.0!, 13.0!)
        Me.AutoScaleMode = System.Windows.Forms.AutoScaleMode.Font
        Me.BackColor = System.Drawing.Color.FromArgb(CType(CType(64, Byte), Integer), CType(CType(64, Byte), Integer), CType(CType(64, Byte), Integer))
        Me.ClientSize = New System.Drawing.Size(318, 181)
        Me.Controls.Add(Me.Label2)
        Me.Controls.Add(Me.Label1)
        Me.Controls.Add(Me.BtmChkConn)
        Me.Controls.Add(Me.btnChangeConfig)
        Me.Controls.Add(Me.btnClose)
        Me.Controls.Add(Me.gbConnectionType)
        Me.Controls.Add(Me.pctLogin)
        Me.Controls.Add(Me.pnlControls)
        Me.Controls.Add(Me.btnLogin)
        Me.Font = New System.Drawing.Font("Tahoma", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.FormBorderStyle = System.Windows.Forms.FormBorderStyle.None
        Me.Icon = CType(resources.GetObject("$this.Icon"), System.Drawing.Icon)
        Me.MaximizeBox = False
        Me.Name = "frmClientLoginNew"
        Me.Text = "xHawkEye Client Login"
        Me.pnlControls.ResumeLayout(False)
        Me.pnlControls.PerformLayout()
        Me.gbConnectionType.ResumeLayout(False)
        Me.gbConnectionType.PerformLayout()
        CType(Me.pctLogin, System.ComponentModel.ISupportInitialize).EndInit()
        Me.ResumeLayout(False)
        Me.PerformLayout()

    End Sub
    Friend WithEvents pctLogin As System.Windows.Forms.PictureBox
    Friend WithEvents btnClose As System.Windows.Forms.Button
    Friend WithEvents pnlControls As System.Windows.Forms.Panel
    Friend WithEvents xtbLogin As xtb.xtb
    Friend WithEvents btnLogin As System.Windows.Forms.Button
    Friend WithEvents lblPassword As System.Windows.Forms.Label
    Friend WithEvents lblUserName As System.Windows.Forms.Label
    Friend WithEvents xtbPassword As xtb.xtb
    Friend WithEvents gbConnectionType As System.Windows.Forms.GroupBox
    Friend WithEvents xtbProxyIP As xtb.xtb
    Friend WithEvents chkProxy As System.Windows.Forms.CheckBox
    Friend WithEvents optLAN As System.Windows.Forms.RadioButton
    Friend WithEvents optVSAT As System.Windows.Forms.RadioButton
    Friend WithEvents optInternet As System.Windows.Forms.RadioButton
    Friend WithEvents chkRememberID As System.Windows.Forms.CheckBox
    Friend WithEvents btnChangeConfig As System.Windows.Forms.Button
    Friend WithEvents BtmChkConn As System.Windows.Forms.Button
    Friend WithEvents Label1 As System.Windows.Forms.Label
    Friend WithEvents Label2 As System.Windows.Forms.Label
    Friend WithEvents optInternet1 As RadioButton
End Class
End Namespace
