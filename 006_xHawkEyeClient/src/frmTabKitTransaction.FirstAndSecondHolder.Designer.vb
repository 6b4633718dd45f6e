Namespace xHawkEyeClient
Partial Class frmTabKitTransaction
    Inherits System.Windows.Forms.Form

    'NOTE: The following procedure is required by the Windows Form Designer
    'It can be modified using the Windows Form Designer.  
    'Do not modify it using the code editor.
    <System.Diagnostics.DebuggerStepThrough()> _
    Private Sub InitializeComponentPart5()
        '
        'xtbMobileNo_FH
        '
        Me.xtbMobileNo_FH.Persist = False
        Me.xtbMobileNo_FH.RangeMax = 0
        Me.xtbMobileNo_FH.RangeMin = 0
        Me.xtbMobileNo_FH.Required = True
        Me.xtbMobileNo_FH.SaveData = True
        Me.xtbMobileNo_FH.Size = New System.Drawing.Size(150, 21)
        Me.xtbMobileNo_FH.TabIndex = 33
        Me.xtbMobileNo_FH.TabOnReturnKey = True
        Me.xtbMobileNo_FH.Tag = "*"
        Me.xtbMobileNo_FH.TextAlign = System.Windows.Forms.HorizontalAlignment.Right
        Me.xtbMobileNo_FH.ValidData = False
        Me.xtbMobileNo_FH.ValidKeys = ""
        Me.xtbMobileNo_FH.ValidKeysData = Nothing
        '
        'Label45
        '
        Me.Label45.AutoSize = True
        Me.Label45.Font = New System.Drawing.Font("Tahoma", 9.0!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Label45.Location = New System.Drawing.Point(369, 294)
        Me.Label45.Name = "Label45"
        Me.Label45.Size = New System.Drawing.Size(63, 14)
        Me.Label45.TabIndex = 48
        Me.Label45.Text = "Pincode*"
        '
        'Label46
        '
        Me.Label46.AutoSize = True
        Me.Label46.Font = New System.Drawing.Font("Tahoma", 9.0!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Label46.Location = New System.Drawing.Point(369, 268)
        Me.Label46.Name = "Label46"
        Me.Label46.Size = New System.Drawing.Size(49, 14)
        Me.Label46.TabIndex = 46
        Me.Label46.Text = "State*"
        '
        'Label47
        '
        Me.Label47.AutoSize = True
        Me.Label47.Font = New System.Drawing.Font("Tahoma", 9.0!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Label47.Location = New System.Drawing.Point(369, 241)
        Me.Label47.Name = "Label47"
        Me.Label47.Size = New System.Drawing.Size(39, 14)
        Me.Label47.TabIndex = 44
        Me.Label47.Text = "City*"
        '
        'Label48
        '
        Me.Label48.AutoSize = True
        Me.Label48.Font = New System.Drawing.Font("Tahoma", 9.0!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Label48.Location = New System.Drawing.Point(369, 215)
        Me.Label48.Name = "Label48"
        Me.Label48.Size = New System.Drawing.Size(68, 14)
        Me.Label48.TabIndex = 42
        Me.Label48.Text = "Address 3"
        '
        'Label49
        '
        Me.Label49.AutoSize = True
        Me.Label49.Font = New System.Drawing.Font("Tahoma", 9.0!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Label49.Location = New System.Drawing.Point(369, 189)
        Me.Label49.Name = "Label49"
        Me.Label49.Size = New System.Drawing.Size(68, 14)
        Me.Label49.TabIndex = 40
        Me.Label49.Text = "Address 2"
        '
        'Label50
        '
        Me.Label50.AutoSize = True
        Me.Label50.Font = New System.Drawing.Font("Tahoma", 9.0!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Label50.Location = New System.Drawing.Point(369, 163)
        Me.Label50.Name = "Label50"
        Me.Label50.Size = New System.Drawing.Size(76, 14)
        Me.Label50.TabIndex = 38
        Me.Label50.Text = "Address 1*"
        '
        'lblDate_FH
        '
        Me.lblDate_FH.AutoSize = True
        Me.lblDate_FH.Font = New System.Drawing.Font("Tahoma", 9.0!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.lblDate_FH.Location = New System.Drawing.Point(358, 142)
        Me.lblDate_FH.Name = "lblDate_FH"
        Me.lblDate_FH.Size = New System.Drawing.Size(87, 14)
        Me.lblDate_FH.TabIndex = 36
        Me.lblDate_FH.Text = "Date of Birth"
        '
        'lblFaxNo_FH
        '
        Me.lblFaxNo_FH.AutoSize = True
        Me.lblFaxNo_FH.Font = New System.Drawing.Font("Tahoma", 9.0!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.lblFaxNo_FH.Location = New System.Drawing.Point(365, 112)
        Me.lblFaxNo_FH.Name = "lblFaxNo_FH"
        Me.lblFaxNo_FH.Size = New System.Drawing.Size(51, 14)
        Me.lblFaxNo_FH.TabIndex = 34
        Me.lblFaxNo_FH.Text = "Fax No."
        '
        'lblMobileNo_FH
        '
        Me.lblMobileNo_FH.AutoSize = True
        Me.lblMobileNo_FH.Font = New System.Drawing.Font("Tahoma", 9.0!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.lblMobileNo_FH.Location = New System.Drawing.Point(365, 86)
        Me.lblMobileNo_FH.Name = "lblMobileNo_FH"
        Me.lblMobileNo_FH.Size = New System.Drawing.Size(83, 14)
        Me.lblMobileNo_FH.TabIndex = 32
        Me.lblMobileNo_FH.Text = "Mobile No. *"
        '
        'xtbPhoneNo3_FH
        '
        Me.xtbPhoneNo3_FH.Alignment = xtb.xtb.eAlign.Left
        Me.xtbPhoneNo3_FH.AllowNegative = False
        Me.xtbPhoneNo3_FH.AllowSpaces = False
        Me.xtbPhoneNo3_FH.AllowSplChars = False
        Me.xtbPhoneNo3_FH.Appearance = System.Windows.Forms.Appearance.Normal
        Me.xtbPhoneNo3_FH.AssocCtl = ""
        Me.xtbPhoneNo3_FH.BackColor = System.Drawing.Color.FromArgb(CType(CType(191, Byte), Integer), CType(CType(227, Byte), Integer), CType(CType(247, Byte), Integer))
        Me.xtbPhoneNo3_FH.BorderStyle1 = System.Windows.Forms.BorderStyle.FixedSingle
        Me.xtbPhoneNo3_FH.CaseType = xtb.xtb.eCaseType.Sentence
        Me.xtbPhoneNo3_FH.DataType = xtb.xtb.eDataType.NumericAny
        Me.xtbPhoneNo3_FH.DateMask = "dd-MMM-yyyy"
        Me.xtbPhoneNo3_FH.DecimalPlaces = CType(0, Short)
        Me.xtbPhoneNo3_FH.DefaultText = ""
        Me.xtbPhoneNo3_FH.DisabledColor = System.Drawing.Color.FromArgb(CType(CType(221, Byte), Integer), CType(CType(221, Byte), Integer), CType(CType(221, Byte), Integer))
        Me.xtbPhoneNo3_FH.Editable = True
        Me.xtbPhoneNo3_FH.FieldName = ""
        Me.xtbPhoneNo3_FH.ForeColor = System.Drawing.Color.Gray
        Me.xtbPhoneNo3_FH.GotFocusColor = System.Drawing.Color.FromArgb(CType(CType(192, Byte), Integer), CType(CType(255, Byte), Integer), CType(CType(255, Byte), Integer))
        Me.xtbPhoneNo3_FH.Location = New System.Drawing.Point(112, 390)
        Me.xtbPhoneNo3_FH.LockedColor = System.Drawing.Color.FromArgb(CType(CType(190, Byte), Integer), CType(CType(222, Byte), Integer), CType(CType(223, Byte), Integer))
        Me.xtbPhoneNo3_FH.LockedForeColor = System.Drawing.Color.FromArgb(CType(CType(0, Byte), Integer), CType(CType(0, Byte), Integer), CType(CType(255, Byte), Integer))
        Me.xtbPhoneNo3_FH.LostFocusColor = System.Drawing.Color.FromArgb(CType(CType(220, Byte), Integer), CType(CType(240, Byte), Integer), CType(CType(255, Byte), Integer))
        Me.xtbPhoneNo3_FH.MaintainState = True
        Me.xtbPhoneNo3_FH.MaxLength = 10
        Me.xtbPhoneNo3_FH.MustFillColor = System.Drawing.Color.FromArgb(CType(CType(191, Byte), Integer), CType(CType(227, Byte), Integer), CType(CType(247, Byte), Integer))
        Me.xtbPhoneNo3_FH.Name = "xtbPhoneNo3_FH"
        Me.xtbPhoneNo3_FH.Persist = False
        Me.xtbPhoneNo3_FH.RangeMax = 0
        Me.xtbPhoneNo3_FH.RangeMin = 0
        Me.xtbPhoneNo3_FH.Required = True
        Me.xtbPhoneNo3_FH.SaveData = True
        Me.xtbPhoneNo3_FH.Size = New System.Drawing.Size(150, 21)
        Me.xtbPhoneNo3_FH.TabIndex = 31
        Me.xtbPhoneNo3_FH.TabOnReturnKey = True
        Me.xtbPhoneNo3_FH.TextAlign = System.Windows.Forms.HorizontalAlignment.Right
        Me.xtbPhoneNo3_FH.ValidData = False
        Me.xtbPhoneNo3_FH.ValidKeys = ""
        Me.xtbPhoneNo3_FH.ValidKeysData = Nothing
        '
        'xtbPhoneNo2_FH
        '
        Me.xtbPhoneNo2_FH.Alignment = xtb.xtb.eAlign.Left
        Me.xtbPhoneNo2_FH.AllowNegative = False
        Me.xtbPhoneNo2_FH.AllowSpaces = False
        Me.xtbPhoneNo2_FH.AllowSplChars = False
        Me.xtbPhoneNo2_FH.Appearance = System.Windows.Forms.Appearance.Normal
        Me.xtbPhoneNo2_FH.AssocCtl = ""
        Me.xtbPhoneNo2_FH.BackColor = System.Drawing.Color.FromArgb(CType(CType(191, Byte), Integer), CType(CType(227, Byte), Integer), CType(CType(247, Byte), Integer))
        Me.xtbPhoneNo2_FH.BorderStyle1 = System.Windows.Forms.BorderStyle.FixedSingle
        Me.xtbPhoneNo2_FH.CaseType = xtb.xtb.eCaseType.Sentence
        Me.xtbPhoneNo2_FH.DataType = xtb.xtb.eDataType.NumericAny
        Me.xtbPhoneNo2_FH.DateMask = "dd-MMM-yyyy"
        Me.xtbPhoneNo2_FH.DecimalPlaces = CType(0, Short)
        Me.xtbPhoneNo2_FH.DefaultText = ""
        Me.xtbPhoneNo2_FH.DisabledColor = System.Drawing.Color.FromArgb(CType(CType(221, Byte), Integer), CType(CType(221, Byte), Integer), CType(CType(221, Byte), Integer))
        Me.xtbPhoneNo2_FH.Editable = True
        Me.xtbPhoneNo2_FH.FieldName = ""
        Me.xtbPhoneNo2_FH.ForeColor = System.Drawing.Color.Gray
        Me.xtbPhoneNo2_FH.GotFocusColor = System.Drawing.Color.FromArgb(CType(CType(192, Byte), Integer), CType(CType(255, Byte), Integer), CType(CType(255, Byte), Integer))
        Me.xtbPhoneNo2_FH.Location = New System.Drawing.Point(112, 365)
        Me.xtbPhoneNo2_FH.LockedColor = System.Drawing.Color.FromArgb(CType(CType(190, Byte), Integer), CType(CType(222, Byte), Integer), CType(CType(223, Byte), Integer))
        Me.xtbPhoneNo2_FH.LockedForeColor = System.Drawing.Color.FromArgb(CType(CType(0, Byte), Integer), CType(CType(0, Byte), Integer), CType(CType(255, Byte), Integer))
        Me.xtbPhoneNo2_FH.LostFocusColor = System.Drawing.Color.FromArgb(CType(CType(220, Byte), Integer), CType(CType(240, Byte), Integer), CType(CType(255, Byte), Integer))
        Me.xtbPhoneNo2_FH.MaintainState = True
        Me.xtbPhoneNo2_FH.MaxLength = 10
        Me.xtbPhoneNo2_FH.MustFillColor = System.Drawing.Color.FromArgb(CType(CType(191, Byte), Integer), CType(CType(227, Byte), Integer), CType(CType(247, Byte), Integer))
        Me.xtbPhoneNo2_FH.Name = "xtbPhoneNo2_FH"
        Me.xtbPhoneNo2_FH.Persist = False
        Me.xtbPhoneNo2_FH.RangeMax = 0
        Me.xtbPhoneNo2_FH.RangeMin = 0
        Me.xtbPhoneNo2_FH.Required = True
        Me.xtbPhoneNo2_FH.SaveData = True
        Me.xtbPhoneNo2_FH.Size = New System.Drawing.Size(150, 21)
        Me.xtbPhoneNo2_FH.TabIndex = 29
        Me.xtbPhoneNo2_FH.TabOnReturnKey = True
        Me.xtbPhoneNo2_FH.TextAlign = System.Windows.Forms.HorizontalAlignment.Right
        Me.xtbPhoneNo2_FH.ValidData = False
        Me.xtbPhoneNo2_FH.ValidKeys = ""
        Me.xtbPhoneNo2_FH.ValidKeysData = Nothing
        '
        'xtbPhoneNo1_FH
        '
        Me.xtbPhoneNo1_FH.Alignment = xtb.xtb.eAlign.Left
        Me.xtbPhoneNo1_FH.AllowNegative = False
        Me.xtbPhoneNo1_FH.AllowSpaces = False
        Me.xtbPhoneNo1_FH.AllowSplChars = False
        Me.xtbPhoneNo1_FH.Appearance = System.Windows.Forms.Appearance.Normal
        Me.xtbPhoneNo1_FH.AssocCtl = ""
        Me.xtbPhoneNo1_FH.BackColor = System.Drawing.Color.FromArgb(CType(CType(191, Byte), Integer), CType(CType(227, Byte), Integer), CType(CType(247, Byte), Integer))
        Me.xtbPhoneNo1_FH.BorderStyle1 = System.Windows.Forms.BorderStyle.FixedSingle
        Me.xtbPhoneNo1_FH.CaseType = xtb.xtb.eCaseType.Sentence
        Me.xtbPhoneNo1_FH.DataType = xtb.xtb.eDataType.NumericAny
        Me.xtbPhoneNo1_FH.DateMask = "dd-MMM-yyyy"
        Me.xtbPhoneNo1_FH.DecimalPlaces = CType(0, Short)
        Me.xtbPhoneNo1_FH.DefaultText = ""
        Me.xtbPhoneNo1_FH.DisabledColor = System.Drawing.Color.FromArgb(CType(CType(221, Byte), Integer), CType(CType(221, Byte), Integer), CType(CType(221, Byte), Integer))
        Me.xtbPhoneNo1_FH.Editable = True
        Me.xtbPhoneNo1_FH.FieldName = ""
        Me.xtbPhoneNo1_FH.ForeColor = System.Drawing.Color.Gray
        Me.xtbPhoneNo1_FH.GotFocusColor = System.Drawing.Color.FromArgb(CType(CType(192, Byte), Integer), CType(CType(255, Byte), Integer), CType(CType(255, Byte), Integer))
        Me.xtbPhoneNo1_FH.Location = New System.Drawing.Point(113, 340)
        Me.xtbPhoneNo1_FH.LockedColor = System.Drawing.Color.FromArgb(CType(CType(190, Byte), Integer), CType(CType(222, Byte), Integer), CType(CType(223, Byte), Integer))
        Me.xtbPhoneNo1_FH.LockedForeColor = System.Drawing.Color.FromArgb(CType(CType(0, Byte), Integer), CType(CType(0, Byte), Integer), CType(CType(255, Byte), Integer))
        Me.xtbPhoneNo1_FH.LostFocusColor = System.Drawing.Color.FromArgb(CType(CType(220, Byte), Integer), CType(CType(240, Byte), Integer), CType(CType(255, Byte), Integer))
        Me.xtbPhoneNo1_FH.MaintainState = True
        Me.xtbPhoneNo1_FH.MaxLength = 10
        Me.xtbPhoneNo1_FH.MustFillColor = System.Drawing.Color.FromArgb(CType(CType(191, Byte), Integer), CType(CType(227, Byte), Integer), CType(CType(247, Byte), Integer))
        Me.xtbPhoneNo1_FH.Name = "xtbPhoneNo1_FH"
        Me.xtbPhoneNo1_FH.Persist = False
        Me.xtbPhoneNo1_FH.RangeMax = 0
        Me.xtbPhoneNo1_FH.RangeMin = 0
        Me.xtbPhoneNo1_FH.Required = True
        Me.xtbPhoneNo1_FH.SaveData = True
        Me.xtbPhoneNo1_FH.Size = New System.Drawing.Size(150, 21)
        Me.xtbPhoneNo1_FH.TabIndex = 27
        Me.xtbPhoneNo1_FH.TabOnReturnKey = True
        Me.xtbPhoneNo1_FH.TextAlign = System.Windows.Forms.HorizontalAlignment.Right
        Me.xtbPhoneNo1_FH.ValidData = False
        Me.xtbPhoneNo1_FH.ValidKeys = ""
        Me.xtbPhoneNo1_FH.ValidKeysData = Nothing
        '
        'xtbSTDCode_FH
        '
        Me.xtbSTDCode_FH.Alignment = xtb.xtb.eAlign.Left
        Me.xtbSTDCode_FH.AllowNegative = False
        Me.xtbSTDCode_FH.AllowSpaces = False
        Me.xtbSTDCode_FH.AllowSplChars = False
        Me.xtbSTDCode_FH.Appearance = System.Windows.Forms.Appearance.Normal
        Me.xtbSTDCode_FH.AssocCtl = ""
        Me.xtbSTDCode_FH.BackColor = System.Drawing.Color.FromArgb(CType(CType(191, Byte), Integer), CType(CType(227, Byte), Integer), CType(CType(247, Byte), Integer))
        Me.xtbSTDCode_FH.BorderStyle1 = System.Windows.Forms.BorderStyle.FixedSingle
        Me.xtbSTDCode_FH.CaseType = xtb.xtb.eCaseType.Sentence
        Me.xtbSTDCode_FH.DataType = xtb.xtb.eDataType.NumericAny
        Me.xtbSTDCode_FH.DateMask = "dd-MMM-yyyy"
        Me.xtbSTDCode_FH.DecimalPlaces = CType(0, Short)
        Me.xtbSTDCode_FH.DefaultText = ""
        Me.xtbSTDCode_FH.DisabledColor = System.Drawing.Color.FromArgb(CType(CType(221, Byte), Integer), CType(CType(221, Byte), Integer), CType(CType(221, Byte), Integer))
        Me.xtbSTDCode_FH.Editable = True
        Me.xtbSTDCode_FH.FieldName = ""
        Me.xtbSTDCode_FH.ForeColor = System.Drawing.Color.Gray
        Me.xtbSTDCode_FH.GotFocusColor = System.Drawing.Color.FromArgb(CType(CType(192, Byte), Integer), CType(CType(255, Byte), Integer), CType(CType(255, Byte), Integer))
        Me.xtbSTDCode_FH.Location = New System.Drawing.Point(113, 314)
        Me.xtbSTDCode_FH.LockedColor = System.Drawing.Color.FromArgb(CType(CType(190, Byte), Integer), CType(CType(222, Byte), Integer), CType(CType(223, Byte), Integer))
        Me.xtbSTDCode_FH.LockedForeColor = System.Drawing.Color.FromArgb(CType(CType(0, Byte), Integer), CType(CType(0, Byte), Integer), CType(CType(255, Byte), Integer))
        Me.xtbSTDCode_FH.LostFocusColor = System.Drawing.Color.FromArgb(CType(CType(220, Byte), Integer), CType(CType(240, Byte), Integer), CType(CType(255, Byte), Integer))
        Me.xtbSTDCode_FH.MaintainState = True
        Me.xtbSTDCode_FH.MaxLength = 6
        Me.xtbSTDCode_FH.MustFillColor = System.Drawing.Color.FromArgb(CType(CType(191, Byte), Integer), CType(CType(227, Byte), Integer), CType(CType(247, Byte), Integer))
        Me.xtbSTDCode_FH.Name = "xtbSTDCode_FH"
        Me.xtbSTDCode_FH.Persist = False
        Me.xtbSTDCode_FH.RangeMax = 0
        Me.xtbSTDCode_FH.RangeMin = 0
        Me.xtbSTDCode_FH.Required = True
        Me.xtbSTDCode_FH.SaveData = True
        Me.xtbSTDCode_FH.Size = New System.Drawing.Size(150, 21)
        Me.xtbSTDCode_FH.TabIndex = 25
        Me.xtbSTDCode_FH.TabOnReturnKey = True
        Me.xtbSTDCode_FH.TextAlign = System.Windows.Forms.HorizontalAlignment.Right
        Me.xtbSTDCode_FH.ValidData = False
        Me.xtbSTDCode_FH.ValidKeys = ""
        Me.xtbSTDCode_FH.ValidKeysData = Nothing
        '
        'xtbPanNo_FH
        '
        Me.xtbPanNo_FH.Alignment = xtb.xtb.eAlign.Left
        Me.xtbPanNo_FH.AllowNegative = False
        Me.xtbPanNo_FH.AllowSpaces = True
        Me.xtbPanNo_FH.AllowSplChars = False
        Me.xtbPanNo_FH.Appearance = System.Windows.Forms.Appearance.Normal
        Me.xtbPanNo_FH.AssocCtl = ""
        Me.xtbPanNo_FH.BackColor = System.Drawing.Color.FromArgb(CType(CType(191, Byte), Integer), CType(CType(227, Byte), Integer), CType(CType(247, Byte), Integer))
        Me.xtbPanNo_FH.BorderStyle1 = System.Windows.Forms.BorderStyle.FixedSingle
        Me.xtbPanNo_FH.CaseType = xtb.xtb.eCaseType.Title
        Me.xtbPanNo_FH.DataType = xtb.xtb.eDataType.Alphanumeric
        Me.xtbPanNo_FH.DateMask = "dd-MMM-yyyy"
        Me.xtbPanNo_FH.DecimalPlaces = CType(0, Short)
        Me.xtbPanNo_FH.DefaultText = ""
        Me.xtbPanNo_FH.DisabledColor = System.Drawing.Color.FromArgb(CType(CType(221, Byte), Integer), CType(CType(221, Byte), Integer), CType(CType(221, Byte), Integer))
        Me.xtbPanNo_FH.Editable = True
        Me.xtbPanNo_FH.FieldName = "Pan no"
        Me.xtbPanNo_FH.ForeColor = System.Drawing.Color.Gray
        Me.xtbPanNo_FH.GotFocusColor = System.Drawing.Color.FromArgb(CType(CType(192, Byte), Integer), CType(CType(255, Byte), Integer), CType(CType(255, Byte), Integer))
        Me.xtbPanNo_FH.Location = New System.Drawing.Point(113, 288)
        Me.xtbPanNo_FH.LockedColor = System.Drawing.Color.FromArgb(CType(CType(190, Byte), Integer), CType(CType(222, Byte), Integer), CType(CType(223, Byte), Integer))
        Me.xtbPanNo_FH.LockedForeColor = System.Drawing.Color.FromArgb(CType(CType(0, Byte), Integer), CType(CType(0, Byte), Integer), CType(CType(255, Byte), Integer))
        Me.xtbPanNo_FH.LostFocusColor = System.Drawing.Color.FromArgb(CType(CType(220, Byte), Integer), CType(CType(240, Byte), Integer), CType(CType(255, Byte), Integer))
        Me.xtbPanNo_FH.MaintainState = True
        Me.xtbPanNo_FH.MaxLength = 10
        Me.xtbPanNo_FH.MustFillColor = System.Drawing.Color.FromArgb(CType(CType(191, Byte), Integer), CType(CType(227, Byte), Integer), CType(CType(247, Byte), Integer))
        Me.xtbPanNo_FH.Name = "xtbPanNo_FH"
        Me.xtbPanNo_FH.Persist = False
        Me.xtbPanNo_FH.RangeMax = 0
        Me.xtbPanNo_FH.RangeMin = 0
        Me.xtbPanNo_FH.Required = True
        Me.xtbPanNo_FH.SaveData = True
        Me.xtbPanNo_FH.Size = New System.Drawing.Size(150, 21)
        Me.xtbPanNo_FH.TabIndex = 23
        Me.xtbPanNo_FH.TabOnReturnKey = True
        Me.xtbPanNo_FH.Tag = "*"
        Me.xtbPanNo_FH.ValidData = False
        Me.xtbPanNo_FH.ValidKeys = ""
        Me.xtbPanNo_FH.ValidKeysData = Nothing
        '
        'xtbBDECode_FH
        '
        Me.xtbBDECode_FH.Alignment = xtb.xtb.eAlign.Left
        Me.xtbBDECode_FH.AllowNegative = False
        Me.xtbBDECode_FH.AllowSpaces = True
        Me.xtbBDECode_FH.AllowSplChars = False
        Me.xtbBDECode_FH.Appearance = System.Windows.Forms.Appearance.Normal
        Me.xtbBDECode_FH.AssocCtl = ""
        Me.xtbBDECode_FH.BackColor = System.Drawing.Color.FromArgb(CType(CType(191, Byte), Integer), CType(CType(227, Byte), Integer), CType(CType(247, Byte), Integer))
        Me.xtbBDECode_FH.BorderStyle1 = System.Windows.Forms.BorderStyle.FixedSingle
        Me.xtbBDECode_FH.CaseType = xtb.xtb.eCaseType.Title
        Me.xtbBDECode_FH.DataType = xtb.xtb.eDataType.Alphanumeric
        Me.xtbBDECode_FH.DateMask = "dd-MMM-yyyy"
        Me.xtbBDECode_FH.DecimalPlaces = CType(0, Short)
        Me.xtbBDECode_FH.DefaultText = ""
        Me.xtbBDECode_FH.DisabledColor = System.Drawing.Color.FromArgb(CType(CType(221, Byte), Integer), CType(CType(221, Byte), Integer), CType(CType(221, Byte), Integer))
        Me.xtbBDECode_FH.Editable = True
        Me.xtbBDECode_FH.FieldName = ""
        Me.xtbBDECode_FH.ForeColor = System.Drawing.Color.Gray
        Me.xtbBDECode_FH.GotFocusColor = System.Drawing.Color.FromArgb(CType(CType(192, Byte), Integer), CType(CType(255, Byte), Integer), CType(CType(255, Byte), Integer))
        Me.xtbBDECode_FH.Location = New System.Drawing.Point(113, 261)
        Me.xtbBDECode_FH.LockedColor = System.Drawing.Color.FromArgb(CType(CType(190, Byte), Integer), CType(CType(222, Byte), Integer), CType(CType(223, Byte), Integer))
        Me.xtbBDECode_FH.LockedForeColor = System.Drawing.Color.FromArgb(CType(CType(0, Byte), Integer), CType(CType(0, Byte), Integer), CType(CType(255, Byte), Integer))
        Me.xtbBDECode_FH.LostFocusColor = System.Drawing.Color.FromArgb(CType(CType(220, Byte), Integer), CType(CType(240, Byte), Integer), CType(CType(255, Byte), Integer))
        Me.xtbBDECode_FH.MaintainState = True
        Me.xtbBDECode_FH.MaxLength = 20
        Me.xtbBDECode_FH.MustFillColor = System.Drawing.Color.FromArgb(CType(CType(191, Byte), Integer), CType(CType(227, Byte), Integer), CType(CType(247, Byte), Integer))
        Me.xtbBDECode_FH.Name = "xtbBDECode_FH"
        Me.xtbBDECode_FH.Persist = False
        Me.xtbBDECode_FH.RangeMax = 0
        Me.xtbBDECode_FH.RangeMin = 0
        Me.xtbBDECode_FH.Required = True
        Me.xtbBDECode_FH.SaveData = True
        Me.xtbBDECode_FH.Size = New System.Drawing.Size(150, 21)
        Me.xtbBDECode_FH.TabIndex = 20
        Me.xtbBDECode_FH.TabOnReturnKey = True
        Me.xtbBDECode_FH.ValidData = False
        Me.xtbBDECode_FH.ValidKeys = ""
        Me.xtbBDECode_FH.ValidKeysData = Nothing
        '
        'xtbMACode_FH
        '
        Me.xtbMACode_FH.Alignment = xtb.xtb.eAlign.Left
        Me.xtbMACode_FH.AllowNegative = False
        Me.xtbMACode_FH.AllowSpaces = True
        Me.xtbMACode_FH.AllowSplChars = False
        Me.xtbMACode_FH.Appearance = System.Windows.Forms.Appearance.Normal
        Me.xtbMACode_FH.AssocCtl = ""
        Me.xtbMACode_FH.BackColor = System.Drawing.Color.FromArgb(CType(CType(191, Byte), Integer), CType(CType(227, Byte), Integer), CType(CType(247, Byte), Integer))
        Me.xtbMACode_FH.BorderStyle1 = System.Windows.Forms.BorderStyle.FixedSingle
        Me.xtbMACode_FH.CaseType = xtb.xtb.eCaseType.Title
        Me.xtbMACode_FH.DataType = xtb.xtb.eDataType.Alphanumeric
        Me.xtbMACode_FH.DateMask = "dd-MMM-yyyy"
        Me.xtbMACode_FH.DecimalPlaces = CType(0, Short)
        Me.xtbMACode_FH.DefaultText = ""
        Me.xtbMACode_FH.DisabledColor = System.Drawing.Color.FromArgb(CType(CType(221, Byte), Integer), CType(CType(221, Byte), Integer), CType(CType(221, Byte), Integer))
        Me.xtbMACode_FH.Editable = True
        Me.xtbMACode_FH.FieldName = ""
        Me.xtbMACode_FH.ForeColor = System.Drawing.Color.Gray
        Me.xtbMACode_FH.GotFocusColor = System.Drawing.Color.FromArgb(CType(CType(192, Byte), Integer), CType(CType(255, Byte), Integer), CType(CType(255, Byte), Integer))
        Me.xtbMACode_FH.Location = New System.Drawing.Point(113, 236)
        Me.xtbMACode_FH.LockedColor = System.Drawing.Color.FromArgb(CType(CType(190, Byte), Integer), CType(CType(222, Byte), Integer), CType(CType(223, Byte), Integer))
        Me.xtbMACode_FH.LockedForeColor = System.Drawing.Color.FromArgb(CType(CType(0, Byte), Integer), CType(CType(0, Byte), Integer), CType(CType(255, Byte), Integer))
        Me.xtbMACode_FH.LostFocusColor = System.Drawing.Color.FromArgb(CType(CType(220, Byte), Integer), CType(CType(240, Byte), Integer), CType(CType(255, Byte), Integer))
        Me.xtbMACode_FH.MaintainState = True
        Me.xtbMACode_FH.MaxLength = 10
        Me.xtbMACode_FH.MustFillColor = System.Drawing.Color.FromArgb(CType(CType(191, Byte), Integer), CType(CType(227, Byte), Integer), CType(CType(247, Byte), Integer))
        Me.xtbMACode_FH.Name = "xtbMACode_FH"
        Me.xtbMACode_FH.Persist = False
        Me.xtbMACode_FH.RangeMax = 0
        Me.xtbMACode_FH.RangeMin = 0
        Me.xtbMACode_FH.Required = True
        Me.xtbMACode_FH.SaveData = True
        Me.xtbMACode_FH.Size = New System.Drawing.Size(150, 21)
        Me.xtbMACode_FH.TabIndex = 18
        Me.xtbMACode_FH.TabOnReturnKey = True
        Me.xtbMACode_FH.ValidData = False
        Me.xtbMACode_FH.ValidKeys = ""
        Me.xtbMACode_FH.ValidKeysData = Nothing
        '
        'xtbRMCode_FH
        '
        Me.xtbRMCode_FH.Alignment = xtb.xtb.eAlign.Left
        Me.xtbRMCode_FH.AllowNegative = False
        Me.xtbRMCode_FH.AllowSpaces = True
        Me.xtbRMCode_FH.AllowSplChars = False
        Me.xtbRMCode_FH.Appearance = System.Windows.Forms.Appearance.Normal
        Me.xtbRMCode_FH.AssocCtl = ""
        Me.xtbRMCode_FH.BackColor = System.Drawing.Color.FromArgb(CType(CType(191, Byte), Integer), CType(CType(227, Byte), Integer), CType(CType(247, Byte), Integer))
        Me.xtbRMCode_FH.BorderStyle1 = System.Windows.Forms.BorderStyle.FixedSingle
        Me.xtbRMCode_FH.CaseType = xtb.xtb.eCaseType.Title
        Me.xtbRMCode_FH.DataType = xtb.xtb.eDataType.Alphanumeric
        Me.xtbRMCode_FH.DateMask = "dd-MMM-yyyy"
        Me.xtbRMCode_FH.DecimalPlaces = CType(0, Short)
        Me.xtbRMCode_FH.DefaultText = ""
        Me.xtbRMCode_FH.DisabledColor = System.Drawing.Color.FromArgb(CType(CType(221, Byte), Integer), CType(CType(221, Byte), Integer), CType(CType(221, Byte), Integer))
        Me.xtbRMCode_FH.Editable = True
        Me.xtbRMCode_FH.FieldName = ""
        Me.xtbRMCode_FH.ForeColor = System.Drawing.Color.Gray
        Me.xtbRMCode_FH.GotFocusColor = System.Drawing.Color.FromArgb(CType(CType(192, Byte), Integer), CType(CType(255, Byte), Integer), CType(CType(255, Byte), Integer))
        Me.xtbRMCode_FH.Location = New System.Drawing.Point(113, 211)
        Me.xtbRMCode_FH.LockedColor = System.Drawing.Color.FromArgb(CType(CType(190, Byte), Integer), CType(CType(222, Byte), Integer), CType(CType(223, Byte), Integer))
        Me.xtbRMCode_FH.LockedForeColor = System.Drawing.Color.FromArgb(CType(CType(0, Byte), Integer), CType(CType(0, Byte), Integer), CType(CType(255, Byte), Integer))
        Me.xtbRMCode_FH.LostFocusColor = System.Drawing.Color.FromArgb(CType(CType(220, Byte), Integer), CType(CType(240, Byte), Integer), CType(CType(255, Byte), Integer))
        Me.xtbRMCode_FH.MaintainState = True
        Me.xtbRMCode_FH.MaxLength = 10
        Me.xtbRMCode_FH.MustFillColor = System.Drawing.Color.FromArgb(CType(CType(191, Byte), Integer), CType(CType(227, Byte), Integer), CType(CType(247, Byte), Integer))
        Me.xtbRMCode_FH.Name = "xtbRMCode_FH"
        Me.xtbRMCode_FH.Persist = False
        Me.xtbRMCode_FH.RangeMax = 0
        Me.xtbRMCode_FH.RangeMin = 0
        Me.xtbRMCode_FH.Required = True
        Me.xtbRMCode_FH.SaveData = True
        Me.xtbRMCode_FH.Size = New System.Drawing.Size(150, 21)
        Me.xtbRMCode_FH.TabIndex = 16
        Me.xtbRMCode_FH.TabOnReturnKey = True
        Me.xtbRMCode_FH.ValidData = False
        Me.xtbRMCode_FH.ValidKeys = ""
        Me.xtbRMCode_FH.ValidKeysData = Nothing
        '
        'xtbEmail_FH
        '
        Me.xtbEmail_FH.Alignment = xtb.xtb.eAlign.Left
        Me.xtbEmail_FH.AllowNegative = False
        Me.xtbEmail_FH.AllowSpaces = True
        Me.xtbEmail_FH.AllowSplChars = False
        Me.xtbEmail_FH.Appearance = System.Windows.Forms.Appearance.Normal
        Me.xtbEmail_FH.AssocCtl = ""
        Me.xtbEmail_FH.BackColor = System.Drawing.Color.FromArgb(CType(CType(191, Byte), Integer), CType(CType(227, Byte), Integer), CType(CType(247, Byte), Integer))
        Me.xtbEmail_FH.BorderStyle1 = System.Windows.Forms.BorderStyle.FixedSingle
        Me.xtbEmail_FH.CaseType = xtb.xtb.eCaseType.Sentence
        Me.xtbEmail_FH.DataType = xtb.xtb.eDataType.EMail
        Me.xtbEmail_FH.DateMask = "dd-MMM-yyyy"
        Me.xtbEmail_FH.DecimalPlaces = CType(0, Short)
        Me.xtbEmail_FH.DefaultText = ""
        Me.xtbEmail_FH.DisabledColor = System.Drawing.Color.FromArgb(CType(CType(221, Byte), Integer), CType(CType(221, Byte), Integer), CType(CType(221, Byte), Integer))
        Me.xtbEmail_FH.Editable = True
        Me.xtbEmail_FH.FieldName = "Email Id"
        Me.xtbEmail_FH.ForeColor = System.Drawing.Color.Gray
        Me.xtbEmail_FH.GotFocusColor = System.Drawing.Color.FromArgb(CType(CType(192, Byte), Integer), CType(CType(255, Byte), Integer), CType(CType(255, Byte), Integer))
        Me.xtbEmail_FH.Location = New System.Drawing.Point(113, 185)
        Me.xtbEmail_FH.LockedColor = System.Drawing.Color.FromArgb(CType(CType(190, Byte), Integer), CType(CType(222, Byte), Integer), CType(CType(223, Byte), Integer))
        Me.xtbEmail_FH.LockedForeColor = System.Drawing.Color.FromArgb(CType(CType(0, Byte), Integer), CType(CType(0, Byte), Integer), CType(CType(255, Byte), Integer))
        Me.xtbEmail_FH.LostFocusColor = System.Drawing.Color.FromArgb(CType(CType(220, Byte), Integer), CType(CType(240, Byte), Integer), CType(CType(255, Byte), Integer))
        Me.xtbEmail_FH.MaintainState = True
        Me.xtbEmail_FH.MaxLength = 50
        Me.xtbEmail_FH.MustFillColor = System.Drawing.Color.FromArgb(CType(CType(191, Byte), Integer), CType(CType(227, Byte), Integer), CType(CType(247, Byte), Integer))
        Me.xtbEmail_FH.Name = "xtbEmail_FH"
        Me.xtbEmail_FH.Persist = False
        Me.xtbEmail_FH.RangeMax = 0
        Me.xtbEmail_FH.RangeMin = 0
        Me.xtbEmail_FH.Required = True
        Me.xtbEmail_FH.SaveData = True
        Me.xtbEmail_FH.Size = New System.Drawing.Size(150, 21)
        Me.xtbEmail_FH.TabIndex = 14
        Me.xtbEmail_FH.TabOnReturnKey = True
        Me.xtbEmail_FH.Tag = "*"
        Me.xtbEmail_FH.ValidData = False
        Me.xtbEmail_FH.ValidKeys = ""
        Me.xtbEmail_FH.ValidKeysData = Nothing
        '
        'lblPh3_FH
        '
        Me.lblPh3_FH.AutoSize = True
        Me.lblPh3_FH.Font = New System.Drawing.Font("Tahoma", 9.0!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.lblPh3_FH.Location = New System.Drawing.Point(8, 391)
        Me.lblPh3_FH.Name = "lblPh3_FH"
        Me.lblPh3_FH.Size = New System.Drawing.Size(78, 14)
        Me.lblPh3_FH.TabIndex = 30
        Me.lblPh3_FH.Text = "Phone No.3"
        '
        'lblPh2_FH
        '
        Me.lblPh2_FH.AutoSize = True
        Me.lblPh2_FH.Font = New System.Drawing.Font("Tahoma", 9.0!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.lblPh2_FH.Location = New System.Drawing.Point(7, 365)
        Me.lblPh2_FH.Name = "lblPh2_FH"
        Me.lblPh2_FH.Size = New System.Drawing.Size(78, 14)
        Me.lblPh2_FH.TabIndex = 28
        Me.lblPh2_FH.Text = "Phone No.2"
        '
        'lblPh1_FH
        '
        Me.lblPh1_FH.AutoSize = True
        Me.lblPh1_FH.Font = New System.Drawing.Font("Tahoma", 9.0!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.lblPh1_FH.Location = New System.Drawing.Point(7, 340)
        Me.lblPh1_FH.Name = "lblPh1_FH"
        Me.lblPh1_FH.Size = New System.Drawing.Size(78, 14)
        Me.lblPh1_FH.TabIndex = 26
        Me.lblPh1_FH.Text = "Phone No.1"
        '
        'lblSTDCode_FH
        '
        Me.lblSTDCode_FH.AutoSize = True
        Me.lblSTDCode_FH.Font = New System.Drawing.Font("Tahoma", 9.0!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.lblSTDCode_FH.Location = New System.Drawing.Point(7, 314)
        Me.lblSTDCode_FH.Name = "lblSTDCode_FH"
        Me.lblSTDCode_FH.Size = New System.Drawing.Size(66, 14)
        Me.lblSTDCode_FH.TabIndex = 24
        Me.lblSTDCode_FH.Text = "STD Code"
        '
        'lbl
        '
        Me.lbl.AutoSize = True
        Me.lbl.Font = New System.Drawing.Font("Tahoma", 9.0!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.lbl.Location = New System.Drawing.Point(8, 288)
        Me.lbl.Name = "lbl"
        Me.lbl.Size = New System.Drawing.Size(64, 14)
        Me.lbl.TabIndex = 22
        Me.lbl.Text = "PAN No.*"
        '
        'lblBDECode_FH
        '
        Me.lblBDECode_FH.AutoSize = True
        Me.lblBDECode_FH.Font = New System.Drawing.Font("Tahoma", 9.0!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.lblBDECode_FH.Location = New System.Drawing.Point(7, 261)
        Me.lblBDECode_FH.Name = "lblBDECode_FH"
        Me.lblBDECode_FH.Size = New System.Drawing.Size(66, 14)
        Me.lblBDECode_FH.TabIndex = 19
        Me.lblBDECode_FH.Text = "BDE Code"
        '
        'lblMACode_FH
        '
        Me.lblMACode_FH.AutoSize = True
        Me.lblMACode_FH.Font = New System.Drawing.Font("Tahoma", 9.0!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.lblMACode_FH.Location = New System.Drawing.Point(8, 236)
        Me.lblMACode_FH.Name = "lblMACode_FH"
        Me.lblMACode_FH.Size = New System.Drawing.Size(62, 14)
        Me.lblMACode_FH.TabIndex = 17
        Me.lblMACode_FH.Text = "MA Code"
        '
        'lblRMCode_FH
        '
        Me.lblRMCode_FH.AutoSize = True
        Me.lblRMCode_FH.Font = New System.Drawing.Font("Tahoma", 9.0!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.lblRMCode_FH.Location = New System.Drawing.Point(8, 212)
        Me.lblRMCode_FH.Name = "lblRMCode_FH"
        Me.lblRMCode_FH.Size = New System.Drawing.Size(62, 14)
        Me.lblRMCode_FH.TabIndex = 15
        Me.lblRMCode_FH.Text = "RM Code"
        '
        'lblEmail_FH
        '
        Me.lblEmail_FH.AutoSize = True
        Me.lblEmail_FH.Font = New System.Drawing.Font("Tahoma", 9.0!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.lblEmail_FH.Location = New System.Drawing.Point(8, 185)
        Me.lblEmail_FH.Name = "lblEmail_FH"
        Me.lblEmail_FH.Size = New System.Drawing.Size(65, 14)
        Me.lblEmail_FH.TabIndex = 13
        Me.lblEmail_FH.Text = "Email-ID*"
        '
        'xtbFName_FH
        '
        Me.xtbFName_FH.Alignment = xtb.xtb.eAlign.Left
        Me.xtbFName_FH.AllowNegative = False
        Me.xtbFName_FH.AllowSpaces = False
        Me.xtbFName_FH.AllowSplChars = False
        Me.xtbFName_FH.Appearance = System.Windows.Forms.Appearance.Normal
        Me.xtbFName_FH.AssocCtl = ""
        Me.xtbFName_FH.BackColor = System.Drawing.Color.FromArgb(CType(CType(191, Byte), Integer), CType(CType(227, Byte), Integer), CType(CType(247, Byte), Integer))
        Me.xtbFName_FH.BorderStyle1 = System.Windows.Forms.BorderStyle.FixedSingle
        Me.xtbFName_FH.CaseType = xtb.xtb.eCaseType.Proper
        Me.xtbFName_FH.DataType = xtb.xtb.eDataType.Alphabets
        Me.xtbFName_FH.DateMask = "dd-MMM-yyyy"
        Me.xtbFName_FH.DecimalPlaces = CType(0, Short)
        Me.xtbFName_FH.DefaultText = ""
        Me.xtbFName_FH.DisabledColor = System.Drawing.Color.FromArgb(CType(CType(221, Byte), Integer), CType(CType(221, Byte), Integer), CType(CType(221, Byte), Integer))
        Me.xtbFName_FH.Editable = True
        Me.xtbFName_FH.FieldName = "Client Name"
        Me.xtbFName_FH.ForeColor = System.Drawing.Color.Gray
        Me.xtbFName_FH.GotFocusColor = System.Drawing.Color.FromArgb(CType(CType(192, Byte), Integer), CType(CType(255, Byte), Integer), CType(CType(255, Byte), Integer))
        Me.xtbFName_FH.Location = New System.Drawing.Point(113, 107)
        Me.xtbFName_FH.LockedColor = System.Drawing.Color.FromArgb(CType(CType(190, Byte), Integer), CType(CType(222, Byte), Integer), CType(CType(223, Byte), Integer))
        Me.xtbFName_FH.LockedForeColor = System.Drawing.Color.FromArgb(CType(CType(0, Byte), Integer), CType(CType(0, Byte), Integer), CType(CType(255, Byte), Integer))
        Me.xtbFName_FH.LostFocusColor = System.Drawing.Color.FromArgb(CType(CType(220, Byte), Integer), CType(CType(240, Byte), Integer), CType(CType(255, Byte), Integer))
        Me.xtbFName_FH.MaintainState = True
        Me.xtbFName_FH.MaxLength = 100
        Me.xtbFName_FH.MustFillColor = System.Drawing.Color.FromArgb(CType(CType(191, Byte), Integer), CType(CType(227, Byte), Integer), CType(CType(247, Byte), Integer))
        Me.xtbFName_FH.Name = "xtbFName_FH"
        Me.xtbFName_FH.Persist = False
        Me.xtbFName_FH.RangeMax = 0
        Me.xtbFName_FH.RangeMin = 0
        Me.xtbFName_FH.Required = True
        Me.xtbFName_FH.SaveData = True
        Me.xtbFName_FH.Size = New System.Drawing.Size(150, 21)
        Me.xtbFName_FH.TabIndex = 8
        Me.xtbFName_FH.TabOnReturnKey = True
        Me.xtbFName_FH.Tag = "*"
        Me.xtbFName_FH.TextAlign = System.Windows.Forms.HorizontalAlignment.Right
        Me.xtbFName_FH.ValidData = False
        Me.xtbFName_FH.ValidKeys = ""
        Me.xtbFName_FH.ValidKeysData = Nothing
        '
        'lblClientName_FH
        '
        Me.lblClientName_FH.AutoSize = True
        Me.lblClientName_FH.Font = New System.Drawing.Font("Tahoma", 9.0!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.lblClientName_FH.Location = New System.Drawing.Point(109, 59)
        Me.lblClientName_FH.Name = "lblClientName_FH"
        Me.lblClientName_FH.Size = New System.Drawing.Size(87, 14)
        Me.lblClientName_FH.TabIndex = 4
        Me.lblClientName_FH.Text = "Client Name*"
        '
        'lblAcc_FH
        '
        Me.lblAcc_FH.AutoSize = True
        Me.lblAcc_FH.Font = New System.Drawing.Font("Tahoma", 11.25!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.lblAcc_FH.ForeColor = System.Drawing.Color.DarkRed
        Me.lblAcc_FH.Location = New System.Drawing.Point(12, 0)
        Me.lblAcc_FH.Name = "lblAcc_FH"
        Me.lblAcc_FH.Size = New System.Drawing.Size(175, 18)
        Me.lblAcc_FH.TabIndex = 0
        Me.lblAcc_FH.Text = "Account Opening Form"
        '
        'tbcpSecondHolder
        '
        Me.tbcpSecondHolder.Controls.Add(Me.btnSNext)
        Me.tbcpSecondHolder.Controls.Add(Me.btnNext_SH)
        Me.tbcpSecondHolder.Controls.Add(Me.grpAccForm_SH)
        Me.tbcpSecondHolder.Location = New System.Drawing.Point(4, 22)
        Me.tbcpSecondHolder.Name = "tbcpSecondHolder"
        Me.tbcpSecondHolder.Padding = New System.Windows.Forms.Padding(3)
        Me.tbcpSecondHolder.Size = New System.Drawing.Size(870, 601)
        Me.tbcpSecondHolder.TabIndex = 4
        Me.tbcpSecondHolder.Text = "SecondHolder"
        Me.tbcpSecondHolder.UseVisualStyleBackColor = True
        '
        'btnSNext
        '
        Me.btnSNext.Location = New System.Drawing.Point(746, 519)
        Me.btnSNext.Name = "btnSNext"
        Me.btnSNext.Size = New System.Drawing.Size(75, 23)
        Me.btnSNext.TabIndex = 5
        Me.btnSNext.Text = "Next"
        Me.btnSNext.UseVisualStyleBackColor = True
        '
        'btnNext_SH
        '
        Me.btnNext_SH.Location = New System.Drawing.Point(905, 519)
        Me.btnNext_SH.Name = "btnNext_SH"
        Me.btnNext_SH.Size = New System.Drawing.Size(75, 23)
        Me.btnNext_SH.TabIndex = 4
        Me.btnNext_SH.Text = "Next"
        Me.btnNext_SH.UseVisualStyleBackColor = True
        '
        'grpAccForm_SH
        '
        Me.grpAccForm_SH.BackColor = System.Drawing.Color.Azure
        Me.grpAccForm_SH.Controls.Add(Me.Label67)
        Me.grpAccForm_SH.Controls.Add(Me.Label68)
        Me.grpAccForm_SH.Controls.Add(Me.Label69)
        Me.grpAccForm_SH.Controls.Add(Me.xtbLastName_SH)
        Me.grpAccForm_SH.Controls.Add(Me.xtbMiddleName_SH)
        Me.grpAccForm_SH.Controls.Add(Me.Label70)
        Me.grpAccForm_SH.Controls.Add(Me.xtbPinCode_SH)
        Me.grpAccForm_SH.Controls.Add(Me.dtpDate_SH)
        Me.grpAccForm_SH.Controls.Add(Me.cmbInitials_SH)
        Me.grpAccForm_SH.Controls.Add(Me.Panel5)
        Me.grpAccForm_SH.Controls.Add(Me.Label75)
        Me.grpAccForm_SH.Controls.Add(Me.lblMand_SH)
        Me.grpAccForm_SH.Controls.Add(Me.cmbState_SH)
        Me.grpAccForm_SH.Controls.Add(Me.xtbCity_SH)
        Me.grpAccForm_SH.Controls.Add(Me.xtbAddress3_SH)
        Me.grpAccForm_SH.Controls.Add(Me.xtbAddress2_SH)
        Me.grpAccForm_SH.Controls.Add(Me.xtbAddress1_SH)
        Me.grpAccForm_SH.Controls.Add(Me.xtbFaxNo_SH)
        Me.grpAccForm_SH.Controls.Add(Me.xtbMobileNo_SH)
        Me.grpAccForm_SH.Controls.Add(Me.Label77)
        Me.grpAccForm_SH.Controls.Add(Me.Label78)
        Me.grpAccForm_SH.Controls.Add(Me.Label79)
        Me.grpAccForm_SH.Controls.Add(Me.Label80)
        Me.grpAccForm_SH.Controls.Add(Me.Label81)
        Me.grpAccForm_SH.Controls.Add(Me.Label82)
        Me.grpAccForm_SH.Controls.Add(Me.Label84)
        Me.grpAccForm_SH.Controls.Add(Me.Label85)
        Me.grpAccForm_SH.Controls.Add(Me.Label86)
        Me.grpAccForm_SH.Controls.Add(Me.xtbPhoneNo3_SH)
        Me.grpAccForm_SH.Controls.Add(Me.xtbPhoneNo2_SH)
        Me.grpAccForm_SH.Controls.Add(Me.xtbPhoneNo1_SH)
        Me.grpAccForm_SH.Controls.Add(Me.xtbSTDCode_SH)
        Me.grpAccForm_SH.Controls.Add(Me.xtbPanNo_SH)
        Me.grpAccForm_SH.Controls.Add(Me.xtbBDECode_SH)
        Me.grpAccForm_SH.Controls.Add(Me.xtbMACode_SH)
        Me.grpAccForm_SH.Controls.Add(Me.xtbRMCode_SH)
        Me.grpAccForm_SH.Controls.Add(Me.xtbEmail_SH)
        Me.grpAccForm_SH.Controls.Add(Me.Label87)
        Me.grpAccForm_SH.Controls.Add(Me.Label88)
        Me.grpAccForm_SH.Controls.Add(Me.Label89)
        Me.grpAccForm_SH.Controls.Add(Me.Label90)
        Me.grpAccForm_SH.Controls.Add(Me.Label91)
        Me.grpAccForm_SH.Controls.Add(Me.Label92)
        Me.grpAccForm_SH.Controls.Add(Me.Label93)
        Me.grpAccForm_SH.Controls.Add(Me.Label94)
        Me.grpAccForm_SH.Controls.Add(Me.Label95)
        Me.grpAccForm_SH.Controls.Add(Me.xtbFirstName_SH)
        Me.grpAccForm_SH.Controls.Add(Me.Label96)
        Me.grpAccForm_SH.Controls.Add(Me.Label98)
        Me.grpAccForm_SH.Font = New System.Drawing.Font("Microsoft Sans Serif", 9.0!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.grpAccForm_SH.ForeColor = System.Drawing.SystemColors.WindowText
        Me.grpAccForm_SH.Location = New System.Drawing.Point(6, 6)
        Me.grpAccForm_SH.Name = "grpAccForm_SH"
        Me.grpAccForm_SH.Size = New System.Drawing.Size(815, 507)
        Me.grpAccForm_SH.TabIndex = 1
        Me.grpAccForm_SH.TabStop = False
        '
        'Label67
        '
        Me.Label67.AutoSize = True
        Me.Label67.Location = New System.Drawing.Point(8, 160)
        Me.Label67.Name = "Label67"
        Me.Label67.Size = New System.Drawing.Size(76, 15)
        Me.Label67.TabIndex = 11
        Me.Label67.Text = "Last Name"
        '
        'Label68
        '
        Me.Label68.AutoSize = True
        Me.Label68.Location = New System.Drawing.Point(8, 135)
        Me.Label68.Name = "Label68"
        Me.Label68.Size = New System.Drawing.Size(97, 15)
        Me.Label68.TabIndex = 9
        Me.Label68.Text = "Middle Name:"
        '
        'Label69
        '
        Me.Label69.AutoSize = True
        Me.Label69.Location = New System.Drawing.Point(7, 107)
        Me.Label69.Name = "Label69"
        Me.Label69.Size = New System.Drawing.Size(81, 15)
        Me.Label69.TabIndex = 7
        Me.Label69.Text = "First Name:"
        '
        'xtbLastName_SH
        '
        Me.xtbLastName_SH.Alignment = xtb.xtb.eAlign.Left
        Me.xtbLastName_SH.AllowNegative = False
        Me.xtbLastName_SH.AllowSpaces = True
        Me.xtbLastName_SH.AllowSplChars = False
        Me.xtbLastName_SH.Appearance = System.Windows.Forms.Appearance.Normal
        Me.xtbLastName_SH.AssocCtl = ""
        Me.xtbLastName_SH.BackColor = System.Drawing.Color.FromArgb(CType(CType(191, Byte), Integer), CType(CType(227, Byte), Integer), CType(CType(247, Byte), Integer))
        Me.xtbLastName_SH.BorderStyle1 = System.Windows.Forms.BorderStyle.FixedSingle
        Me.xtbLastName_SH.CaseType = xtb.xtb.eCaseType.Proper
        Me.xtbLastName_SH.DataType = xtb.xtb.eDataType.Alphanumeric
        Me.xtbLastName_SH.DateMask = "dd-MMM-yyyy"
        Me.xtbLastName_SH.DecimalPlaces = CType(0, Short)
        Me.xtbLastName_SH.DefaultText = ""
        Me.xtbLastName_SH.DisabledColor = System.Drawing.Color.FromArgb(CType(CType(221, Byte), Integer), CType(CType(221, Byte), Integer), CType(CType(221, Byte), Integer))
        Me.xtbLastName_SH.Editable = True
        Me.xtbLastName_SH.FieldName = "Client Name"
        Me.xtbLastName_SH.ForeColor = System.Drawing.Color.Gray
        Me.xtbLastName_SH.GotFocusColor = System.Drawing.Color.FromArgb(CType(CType(192, Byte), Integer), CType(CType(255, Byte), Integer), CType(CType(255, Byte), Integer))
        Me.xtbLastName_SH.Location = New System.Drawing.Point(113, 161)
        Me.xtbLastName_SH.LockedColor = System.Drawing.Color.FromArgb(CType(CType(190, Byte), Integer), CType(CType(222, Byte), Integer), CType(CType(223, Byte), Integer))
        Me.xtbLastName_SH.LockedForeColor = System.Drawing.Color.FromArgb(CType(CType(0, Byte), Integer), CType(CType(0, Byte), Integer), CType(CType(255, Byte), Integer))
        Me.xtbLastName_SH.LostFocusColor = System.Drawing.Color.FromArgb(CType(CType(220, Byte), Integer), CType(CType(240, Byte), Integer), CType(CType(255, Byte), Integer))
        Me.xtbLastName_SH.MaintainState = True
        Me.xtbLastName_SH.MaxLength = 100
        Me.xtbLastName_SH.MustFillColor = System.Drawing.Color.FromArgb(CType(CType(191, Byte), Integer), CType(CType(227, Byte), Integer), CType(CType(247, Byte), Integer))
        Me.xtbLastName_SH.Name = "xtbLastName_SH"
        Me.xtbLastName_SH.Persist = False
        Me.xtbLastName_SH.RangeMax = 0
        Me.xtbLastName_SH.RangeMin = 0
        Me.xtbLastName_SH.Required = True
        Me.xtbLastName_SH.SaveData = True
        Me.xtbLastName_SH.Size = New System.Drawing.Size(150, 21)
        Me.xtbLastName_SH.TabIndex = 12
        Me.xtbLastName_SH.TabOnReturnKey = True
        Me.xtbLastName_SH.Tag = "*"
        Me.xtbLastName_SH.ValidData = False
        Me.xtbLastName_SH.ValidKeys = ""
        Me.xtbLastName_SH.ValidKeysData = Nothing
        '
        'xtbMiddleName_SH
        '
        Me.xtbMiddleName_SH.Alignment = xtb.xtb.eAlign.Left
        Me.xtbMiddleName_SH.AllowNegative = False
        Me.xtbMiddleName_SH.AllowSpaces = True
        Me.xtbMiddleName_SH.AllowSplChars = False
        Me.xtbMiddleName_SH.Appearance = System.Windows.Forms.Appearance.Normal
        Me.xtbMiddleName_SH.AssocCtl = ""
        Me.xtbMiddleName_SH.BackColor = System.Drawing.Color.FromArgb(CType(CType(191, Byte), Integer), CType(CType(227, Byte), Integer), CType(CType(247, Byte), Integer))
        Me.xtbMiddleName_SH.BorderStyle1 = System.Windows.Forms.BorderStyle.FixedSingle
        Me.xtbMiddleName_SH.CaseType = xtb.xtb.eCaseType.Proper
        Me.xtbMiddleName_SH.DataType = xtb.xtb.eDataType.Alphanumeric
        Me.xtbMiddleName_SH.DateMask = "dd-MMM-yyyy"
        Me.xtbMiddleName_SH.DecimalPlaces = CType(0, Short)
        Me.xtbMiddleName_SH.DefaultText = ""
        Me.xtbMiddleName_SH.DisabledColor = System.Drawing.Color.FromArgb(CType(CType(221, Byte), Integer), CType(CType(221, Byte), Integer), CType(CType(221, Byte), Integer))
        Me.xtbMiddleName_SH.Editable = True
        Me.xtbMiddleName_SH.FieldName = "Client Name"
        Me.xtbMiddleName_SH.ForeColor = System.Drawing.Color.Gray
        Me.xtbMiddleName_SH.GotFocusColor = System.Drawing.Color.FromArgb(CType(CType(192, Byte), Integer), CType(CType(255, Byte), Integer), CType(CType(255, Byte), Integer))
        Me.xtbMiddleName_SH.Location = New System.Drawing.Point(113, 135)
        Me.xtbMiddleName_SH.LockedColor = System.Drawing.Color.FromArgb(CType(CType(190, Byte), Integer), CType(CType(222, Byte), Integer), CType(CType(223, Byte), Integer))
        Me.xtbMiddleName_SH.LockedForeColor = System.Drawing.Color.FromArgb(CType(CType(0, Byte), Integer), CType(CType(0, Byte), Integer), CType(CType(255, Byte), Integer))
        Me.xtbMiddleName_SH.LostFocusColor = System.Drawing.Color.FromArgb(CType(CType(220, Byte), Integer), CType(CType(240, Byte), Integer), CType(CType(255, Byte), Integer))
        Me.xtbMiddleName_SH.MaintainState = True
        Me.xtbMiddleName_SH.MaxLength = 100
        Me.xtbMiddleName_SH.MustFillColor = System.Drawing.Color.FromArgb(CType(CType(191, Byte), Integer), CType(CType(227, Byte), Integer), CType(CType(247, Byte), Integer))
        Me.xtbMiddleName_SH.Name = "xtbMiddleName_SH"
        Me.xtbMiddleName_SH.Persist = False
        Me.xtbMiddleName_SH.RangeMax = 0
        Me.xtbMiddleName_SH.RangeMin = 0
        Me.xtbMiddleName_SH.Required = True
        Me.xtbMiddleName_SH.SaveData = True
        Me.xtbMiddleName_SH.Size = New System.Drawing.Size(150, 21)
        Me.xtbMiddleName_SH.TabIndex = 10
        Me.xtbMiddleName_SH.TabOnReturnKey = True
        Me.xtbMiddleName_SH.Tag = "*"
        Me.xtbMiddleName_SH.ValidData = False
        Me.xtbMiddleName_SH.ValidKeys = ""
        Me.xtbMiddleName_SH.ValidKeysData = Nothing
        '
        'Label70
        '
        Me.Label70.AutoSize = True
        Me.Label70.Font = New System.Drawing.Font("Tahoma", 9.0!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Label70.Location = New System.Drawing.Point(7, 82)
        Me.Label70.Name = "Label70"
        Me.Label70.Size = New System.Drawing.Size(48, 14)
        Me.Label70.TabIndex = 5
        Me.Label70.Text = "Initials"
        '
        'xtbPinCode_SH
        '
        Me.xtbPinCode_SH.Alignment = xtb.xtb.eAlign.Left
        Me.xtbPinCode_SH.AllowNegative = False
        Me.xtbPinCode_SH.AllowSpaces = False
        Me.xtbPinCode_SH.AllowSplChars = False
        Me.xtbPinCode_SH.Appearance = System.Windows.Forms.Appearance.Normal
        Me.xtbPinCode_SH.AssocCtl = ""
        Me.xtbPinCode_SH.BackColor = System.Drawing.Color.FromArgb(CType(CType(191, Byte), Integer), CType(CType(227, Byte), Integer), CType(CType(247, Byte), Integer))
        Me.xtbPinCode_SH.BorderStyle1 = System.Windows.Forms.BorderStyle.FixedSingle
        Me.xtbPinCode_SH.CaseType = xtb.xtb.eCaseType.Sentence
        Me.xtbPinCode_SH.DataType = xtb.xtb.eDataType.NumericAny
        Me.xtbPinCode_SH.DateMask = "dd-MMM-yyyy"
        Me.xtbPinCode_SH.DecimalPlaces = CType(0, Short)
        Me.xtbPinCode_SH.DefaultText = ""
        Me.xtbPinCode_SH.DisabledColor = System.Drawing.Color.FromArgb(CType(CType(221, Byte), Integer), CType(CType(221, Byte), Integer), CType(CType(221, Byte), Integer))
        Me.xtbPinCode_SH.Editable = True
        Me.xtbPinCode_SH.FieldName = "PinCode"
        Me.xtbPinCode_SH.ForeColor = System.Drawing.Color.Gray
        Me.xtbPinCode_SH.GotFocusColor = System.Drawing.Color.FromArgb(CType(CType(192, Byte), Integer), CType(CType(255, Byte), Integer), CType(CType(255, Byte), Integer))
        Me.xtbPinCode_SH.Location = New System.Drawing.Point(459, 287)
        Me.xtbPinCode_SH.LockedColor = System.Drawing.Color.FromArgb(CType(CType(190, Byte), Integer), CType(CType(222, Byte), Integer), CType(CType(223, Byte), Integer))
        Me.xtbPinCode_SH.LockedForeColor = System.Drawing.Color.FromArgb(CType(CType(0, Byte), Integer), CType(CType(0, Byte), Integer), CType(CType(255, Byte), Integer))
        Me.xtbPinCode_SH.LostFocusColor = System.Drawing.Color.FromArgb(CType(CType(220, Byte), Integer), CType(CType(240, Byte), Integer), CType(CType(255, Byte), Integer))
        Me.xtbPinCode_SH.MaintainState = True
        Me.xtbPinCode_SH.MaxLength = 6
        Me.xtbPinCode_SH.MustFillColor = System.Drawing.Color.FromArgb(CType(CType(191, Byte), Integer), CType(CType(227, Byte), Integer), CType(CType(247, Byte), Integer))
        Me.xtbPinCode_SH.Name = "xtbPinCode_SH"
        Me.xtbPinCode_SH.Persist = False
        Me.xtbPinCode_SH.RangeMax = 0
        Me.xtbPinCode_SH.RangeMin = 0
        Me.xtbPinCode_SH.Required = True
        Me.xtbPinCode_SH.SaveData = True
        Me.xtbPinCode_SH.Size = New System.Drawing.Size(150, 21)
        Me.xtbPinCode_SH.TabIndex = 49
        Me.xtbPinCode_SH.TabOnReturnKey = True
        Me.xtbPinCode_SH.Tag = "*"
        Me.xtbPinCode_SH.TextAlign = System.Windows.Forms.HorizontalAlignment.Right
        Me.xtbPinCode_SH.ValidData = False
        Me.xtbPinCode_SH.ValidKeys = ""
        Me.xtbPinCode_SH.ValidKeysData = Nothing
        '
        'dtpDate_SH
        '
        Me.dtpDate_SH.CustomFormat = "dd-MMM-yyyy"
        Me.dtpDate_SH.Format = System.Windows.Forms.DateTimePickerFormat.Custom
        Me.dtpDate_SH.Location = New System.Drawing.Point(459, 131)
        Me.dtpDate_SH.MinDate = System.Windows.Forms.DateTimePicker.MinimumDateTime
        Me.dtpDate_SH.Name = "dtpDate_SH"
        Me.dtpDate_SH.Size = New System.Drawing.Size(150, 21)
        Me.dtpDate_SH.TabIndex = 37
        Me.dtpDate_SH.Value = New Date(1980, 1, 1, 0, 0, 0, 0)
        '
        'cmbInitials_SH
        '
        Me.cmbInitials_SH.DisplayMember = "1"
        Me.cmbInitials_SH.DropDownStyle = System.Windows.Forms.ComboBoxStyle.DropDownList
        Me.cmbInitials_SH.ForeColor = System.Drawing.SystemColors.ActiveCaption
        Me.cmbInitials_SH.FormattingEnabled = True
        Me.cmbInitials_SH.Items.AddRange(New Object() {"MR.", "MRS.", "Ms."})
        Me.cmbInitials_SH.Location = New System.Drawing.Point(113, 78)
        Me.cmbInitials_SH.Name = "cmbInitials_SH"
        Me.cmbInitials_SH.Size = New System.Drawing.Size(76, 23)
        Me.cmbInitials_SH.TabIndex = 6
        Me.cmbInitials_SH.ValueMember = "1"
        '
        'Panel5
        '
        Me.Panel5.BackColor = System.Drawing.Color.DarkCyan
        Me.Panel5.Location = New System.Drawing.Point(3, 22)
        Me.Panel5.Name = "Panel5"
        Me.Panel5.Size = New System.Drawing.Size(978, 10)
        Me.Panel5.TabIndex = 1
        '
        'Label75
        '
        Me.Label75.AutoSize = True
        Me.Label75.Font = New System.Drawing.Font("Tahoma", 8.25!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Label75.ForeColor = System.Drawing.Color.Red
        Me.Label75.Location = New System.Drawing.Point(208, 40)
        Me.Label75.Name = "Label75"
        Me.Label75.Size = New System.Drawing.Size(158, 13)
        Me.Label75.TabIndex = 3
        Me.Label75.Text = "(Select Account Type first)"
        '
        'lblMand_SH
        '
        Me.lblMand_SH.AutoSize = True
        Me.lblMand_SH.Font = New System.Drawing.Font("Tahoma", 8.25!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.lblMand_SH.ForeColor = System.Drawing.SystemColors.ActiveCaption
        Me.lblMand_SH.Location = New System.Drawing.Point(12, 40)
        Me.lblMand_SH.Name = "lblMand_SH"
        Me.lblMand_SH.Size = New System.Drawing.Size(200, 13)
        Me.lblMand_SH.TabIndex = 2
        Me.lblMand_SH.Text = "Fields marked as * are mandatory"
        '
        'cmbState_SH
        '
        Me.cmbState_SH.DropDownStyle = System.Windows.Forms.ComboBoxStyle.DropDownList
        Me.cmbState_SH.FormattingEnabled = True
        Me.cmbState_SH.Items.AddRange(New Object() {"Gujarat", "Maharashtra", "Andhra Pradesh", "TamilNadu"})
        Me.cmbState_SH.Location = New System.Drawing.Point(459, 259)
        Me.cmbState_SH.Name = "cmbState_SH"
        Me.cmbState_SH.Size = New System.Drawing.Size(150, 23)
        Me.cmbState_SH.TabIndex = 47
        '
        'xtbCity_SH
        '
        Me.xtbCity_SH.Alignment = xtb.xtb.eAlign.Left
        Me.xtbCity_SH.AllowNegative = False
        Me.xtbCity_SH.AllowSpaces = True
        Me.xtbCity_SH.AllowSplChars = False
        Me.xtbCity_SH.Appearance = System.Windows.Forms.Appearance.Normal
        Me.xtbCity_SH.AssocCtl = ""
        Me.xtbCity_SH.BackColor = System.Drawing.Color.FromArgb(CType(CType(191, Byte), Integer), CType(CType(227, Byte), Integer), CType(CType(247, Byte), Integer))
        Me.xtbCity_SH.BorderStyle1 = System.Windows.Forms.BorderStyle.FixedSingle
        Me.xtbCity_SH.CaseType = xtb.xtb.eCaseType.Proper
        Me.xtbCity_SH.DataType = xtb.xtb.eDataType.Alphabets
        Me.xtbCity_SH.DateMask = "dd-MMM-yyyy"
        Me.xtbCity_SH.DecimalPlaces = CType(0, Short)
        Me.xtbCity_SH.DefaultText = ""
        Me.xtbCity_SH.DisabledColor = System.Drawing.Color.FromArgb(CType(CType(221, Byte), Integer), CType(CType(221, Byte), Integer), CType(CType(221, Byte), Integer))
        Me.xtbCity_SH.Editable = True
        Me.xtbCity_SH.FieldName = "City"
        Me.xtbCity_SH.ForeColor = System.Drawing.Color.Gray
        Me.xtbCity_SH.GotFocusColor = System.Drawing.Color.FromArgb(CType(CType(192, Byte), Integer), CType(CType(255, Byte), Integer), CType(CType(255, Byte), Integer))
        Me.xtbCity_SH.Location = New System.Drawing.Point(459, 233)
        Me.xtbCity_SH.LockedColor = System.Drawing.Color.FromArgb(CType(CType(190, Byte), Integer), CType(CType(222, Byte), Integer), CType(CType(223, Byte), Integer))
        Me.xtbCity_SH.LockedForeColor = System.Drawing.Color.FromArgb(CType(CType(0, Byte), Integer), CType(CType(0, Byte), Integer), CType(CType(255, Byte), Integer))
        Me.xtbCity_SH.LostFocusColor = System.Drawing.Color.FromArgb(CType(CType(220, Byte), Integer), CType(CType(240, Byte), Integer), CType(CType(255, Byte), Integer))
        Me.xtbCity_SH.MaintainState = True
        Me.xtbCity_SH.MaxLength = 20
        Me.xtbCity_SH.MustFillColor = System.Drawing.Color.FromArgb(CType(CType(191, Byte), Integer), CType(CType(227, Byte), Integer), CType(CType(247, Byte), Integer))
        Me.xtbCity_SH.Name = "xtbCity_SH"
        Me.xtbCity_SH.Persist = False
        Me.xtbCity_SH.RangeMax = 0
        Me.xtbCity_SH.RangeMin = 0
        Me.xtbCity_SH.Required = True
        Me.xtbCity_SH.SaveData = True
        Me.xtbCity_SH.Size = New System.Drawing.Size(150, 21)
        Me.xtbCity_SH.TabIndex = 45
        Me.xtbCity_SH.TabOnReturnKey = True
        Me.xtbCity_SH.Tag = "*"
        Me.xtbCity_SH.ValidData = False
        Me.xtbCity_SH.ValidKeys = ""
        Me.xtbCity_SH.ValidKeysData = Nothing
    End Sub

End Class
End Namespace
