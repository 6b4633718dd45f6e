Namespace xHawkEyeClient
Partial Class frmTabKitTransaction
    Inherits System.Windows.Forms.Form

    <System.Diagnostics.DebuggerStepThrough()> _
    Private Sub InitializeComponentPart3()
        '
        'xtbPanNo
        '
        Me.xtbPanNo.MaxLength = 10
        Me.xtbPanNo.MustFillColor = System.Drawing.Color.FromArgb(CType(CType(191, Byte), Integer), CType(CType(227, Byte), Integer), CType(CType(247, Byte), Integer))
        Me.xtbPanNo.Name = "xtbPanNo"
        Me.xtbPanNo.Persist = False
        Me.xtbPanNo.RangeMax = 0
        Me.xtbPanNo.RangeMin = 0
        Me.xtbPanNo.Required = False
        Me.xtbPanNo.SaveData = True
        Me.xtbPanNo.Size = New System.Drawing.Size(150, 20)
        Me.xtbPanNo.TabIndex = 15
        Me.xtbPanNo.TabOnReturnKey = True
        Me.xtbPanNo.Tag = "*"
        Me.xtbPanNo.ValidData = True
        Me.xtbPanNo.ValidKeys = ""
        Me.xtbPanNo.ValidKeysData = Nothing
        '
        'cmbInitials
        '
        Me.cmbInitials.DisplayMember = "1"
        Me.cmbInitials.DropDownStyle = System.Windows.Forms.ComboBoxStyle.DropDownList
        Me.cmbInitials.Font = New System.Drawing.Font("Tahoma", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.cmbInitials.ForeColor = System.Drawing.SystemColors.ActiveCaption
        Me.cmbInitials.FormattingEnabled = True
        Me.cmbInitials.Items.AddRange(New Object() {"MR", "MRS", "Ms"})
        Me.cmbInitials.Location = New System.Drawing.Point(103, 183)
        Me.cmbInitials.Name = "cmbInitials"
        Me.cmbInitials.Size = New System.Drawing.Size(76, 21)
        Me.cmbInitials.TabIndex = 18
        Me.cmbInitials.ValueMember = "1"
        '
        'xtbFirstName
        '
        Me.xtbFirstName.Alignment = 0
        Me.xtbFirstName.AllowNegative = False
        Me.xtbFirstName.AllowSpaces = True
        Me.xtbFirstName.AllowSplChars = False
        Me.xtbFirstName.Appearance = 0
        Me.xtbFirstName.AssocCtl = ""
        Me.xtbFirstName.BackColor = System.Drawing.Color.FromArgb(CType(CType(191, Byte), Integer), CType(CType(227, Byte), Integer), CType(CType(247, Byte), Integer))
        Me.xtbFirstName.BorderStyle1 = 1
        Me.xtbFirstName.CaseType = xtb.xtb.eCaseType.All_CAPS
        Me.xtbFirstName.DataType = xtb.xtb.eDataType.AlphaNumeric
        Me.xtbFirstName.DateMask = "dd-MMM-yyyy"
        Me.xtbFirstName.DecimalPlaces = CType(0, Short)
        Me.xtbFirstName.DefaultText = ""
        Me.xtbFirstName.DisabledColor = System.Drawing.Color.FromArgb(CType(CType(221, Byte), Integer), CType(CType(221, Byte), Integer), CType(CType(221, Byte), Integer))
        Me.xtbFirstName.Editable = True
        Me.xtbFirstName.FieldName = "Client Name"
        Me.xtbFirstName.Font = New System.Drawing.Font("Microsoft Sans Serif", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.xtbFirstName.ForeColor = System.Drawing.Color.Gray
        Me.xtbFirstName.GotFocusColor = System.Drawing.Color.FromArgb(CType(CType(192, Byte), Integer), CType(CType(255, Byte), Integer), CType(CType(255, Byte), Integer))
        Me.xtbFirstName.Location = New System.Drawing.Point(103, 213)
        Me.xtbFirstName.LockedColor = System.Drawing.Color.FromArgb(CType(CType(190, Byte), Integer), CType(CType(222, Byte), Integer), CType(CType(223, Byte), Integer))
        Me.xtbFirstName.LockedForeColor = System.Drawing.Color.FromArgb(CType(CType(0, Byte), Integer), CType(CType(0, Byte), Integer), CType(CType(255, Byte), Integer))
        Me.xtbFirstName.LostFocusColor = System.Drawing.Color.FromArgb(CType(CType(220, Byte), Integer), CType(CType(240, Byte), Integer), CType(CType(255, Byte), Integer))
        Me.xtbFirstName.MaintainState = True
        Me.xtbFirstName.MaxLength = 100
        Me.xtbFirstName.MustFillColor = System.Drawing.Color.FromArgb(CType(CType(191, Byte), Integer), CType(CType(227, Byte), Integer), CType(CType(247, Byte), Integer))
        Me.xtbFirstName.Name = "xtbFirstName"
        Me.xtbFirstName.Persist = False
        Me.xtbFirstName.RangeMax = 0
        Me.xtbFirstName.RangeMin = 0
        Me.xtbFirstName.Required = False
        Me.xtbFirstName.SaveData = True
        Me.xtbFirstName.Size = New System.Drawing.Size(171, 20)
        Me.xtbFirstName.TabIndex = 20
        Me.xtbFirstName.TabOnReturnKey = True
        Me.xtbFirstName.Tag = "*"
        Me.xtbFirstName.ValidData = True
        Me.xtbFirstName.ValidKeys = ""
        Me.xtbFirstName.ValidKeysData = Nothing
        '
        'xtbMiddleName
        '
        Me.xtbMiddleName.Alignment = 0
        Me.xtbMiddleName.AllowNegative = False
        Me.xtbMiddleName.AllowSpaces = True
        Me.xtbMiddleName.AllowSplChars = False
        Me.xtbMiddleName.Appearance = 0
        Me.xtbMiddleName.AssocCtl = ""
        Me.xtbMiddleName.BackColor = System.Drawing.Color.FromArgb(CType(CType(191, Byte), Integer), CType(CType(227, Byte), Integer), CType(CType(247, Byte), Integer))
        Me.xtbMiddleName.BorderStyle1 = 1
        Me.xtbMiddleName.CaseType = xtb.xtb.eCaseType.All_CAPS
        Me.xtbMiddleName.DataType = xtb.xtb.eDataType.AlphaNumeric
        Me.xtbMiddleName.DateMask = "dd-MMM-yyyy"
        Me.xtbMiddleName.DecimalPlaces = CType(0, Short)
        Me.xtbMiddleName.DefaultText = ""
        Me.xtbMiddleName.DisabledColor = System.Drawing.Color.FromArgb(CType(CType(221, Byte), Integer), CType(CType(221, Byte), Integer), CType(CType(221, Byte), Integer))
        Me.xtbMiddleName.Editable = True
        Me.xtbMiddleName.FieldName = ""
        Me.xtbMiddleName.Font = New System.Drawing.Font("Microsoft Sans Serif", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.xtbMiddleName.ForeColor = System.Drawing.Color.Gray
        Me.xtbMiddleName.GotFocusColor = System.Drawing.Color.FromArgb(CType(CType(192, Byte), Integer), CType(CType(255, Byte), Integer), CType(CType(255, Byte), Integer))
        Me.xtbMiddleName.Location = New System.Drawing.Point(103, 241)
        Me.xtbMiddleName.LockedColor = System.Drawing.Color.FromArgb(CType(CType(190, Byte), Integer), CType(CType(222, Byte), Integer), CType(CType(223, Byte), Integer))
        Me.xtbMiddleName.LockedForeColor = System.Drawing.Color.FromArgb(CType(CType(0, Byte), Integer), CType(CType(0, Byte), Integer), CType(CType(255, Byte), Integer))
        Me.xtbMiddleName.LostFocusColor = System.Drawing.Color.FromArgb(CType(CType(220, Byte), Integer), CType(CType(240, Byte), Integer), CType(CType(255, Byte), Integer))
        Me.xtbMiddleName.MaintainState = True
        Me.xtbMiddleName.MaxLength = 100
        Me.xtbMiddleName.MustFillColor = System.Drawing.Color.FromArgb(CType(CType(191, Byte), Integer), CType(CType(227, Byte), Integer), CType(CType(247, Byte), Integer))
        Me.xtbMiddleName.Name = "xtbMiddleName"
        Me.xtbMiddleName.Persist = False
        Me.xtbMiddleName.RangeMax = 0
        Me.xtbMiddleName.RangeMin = 0
        Me.xtbMiddleName.Required = False
        Me.xtbMiddleName.SaveData = True
        Me.xtbMiddleName.Size = New System.Drawing.Size(171, 20)
        Me.xtbMiddleName.TabIndex = 22
        Me.xtbMiddleName.TabOnReturnKey = True
        Me.xtbMiddleName.Tag = ""
        Me.xtbMiddleName.ValidData = True
        Me.xtbMiddleName.ValidKeys = ""
        Me.xtbMiddleName.ValidKeysData = Nothing
        '
        'xtbLastName
        '
        Me.xtbLastName.Alignment = 0
        Me.xtbLastName.AllowNegative = False
        Me.xtbLastName.AllowSpaces = True
        Me.xtbLastName.AllowSplChars = False
        Me.xtbLastName.Appearance = 0
        Me.xtbLastName.AssocCtl = ""
        Me.xtbLastName.BackColor = System.Drawing.Color.FromArgb(CType(CType(191, Byte), Integer), CType(CType(227, Byte), Integer), CType(CType(247, Byte), Integer))
        Me.xtbLastName.BorderStyle1 = 1
        Me.xtbLastName.CaseType = xtb.xtb.eCaseType.All_CAPS
        Me.xtbLastName.DataType = xtb.xtb.eDataType.AlphaNumeric
        Me.xtbLastName.DateMask = "dd-MMM-yyyy"
        Me.xtbLastName.DecimalPlaces = CType(0, Short)
        Me.xtbLastName.DefaultText = ""
        Me.xtbLastName.DisabledColor = System.Drawing.Color.FromArgb(CType(CType(221, Byte), Integer), CType(CType(221, Byte), Integer), CType(CType(221, Byte), Integer))
        Me.xtbLastName.Editable = True
        Me.xtbLastName.FieldName = "Client Name"
        Me.xtbLastName.Font = New System.Drawing.Font("Microsoft Sans Serif", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.xtbLastName.ForeColor = System.Drawing.Color.Gray
        Me.xtbLastName.GotFocusColor = System.Drawing.Color.FromArgb(CType(CType(192, Byte), Integer), CType(CType(255, Byte), Integer), CType(CType(255, Byte), Integer))
        Me.xtbLastName.Location = New System.Drawing.Point(103, 268)
        Me.xtbLastName.LockedColor = System.Drawing.Color.FromArgb(CType(CType(190, Byte), Integer), CType(CType(222, Byte), Integer), CType(CType(223, Byte), Integer))
        Me.xtbLastName.LockedForeColor = System.Drawing.Color.FromArgb(CType(CType(0, Byte), Integer), CType(CType(0, Byte), Integer), CType(CType(255, Byte), Integer))
        Me.xtbLastName.LostFocusColor = System.Drawing.Color.FromArgb(CType(CType(220, Byte), Integer), CType(CType(240, Byte), Integer), CType(CType(255, Byte), Integer))
        Me.xtbLastName.MaintainState = True
        Me.xtbLastName.MaxLength = 100
        Me.xtbLastName.MustFillColor = System.Drawing.Color.FromArgb(CType(CType(191, Byte), Integer), CType(CType(227, Byte), Integer), CType(CType(247, Byte), Integer))
        Me.xtbLastName.Name = "xtbLastName"
        Me.xtbLastName.Persist = False
        Me.xtbLastName.RangeMax = 0
        Me.xtbLastName.RangeMin = 0
        Me.xtbLastName.Required = False
        Me.xtbLastName.SaveData = True
        Me.xtbLastName.Size = New System.Drawing.Size(171, 20)
        Me.xtbLastName.TabIndex = 24
        Me.xtbLastName.TabOnReturnKey = True
        Me.xtbLastName.Tag = ""
        Me.xtbLastName.ValidData = True
        Me.xtbLastName.ValidKeys = ""
        Me.xtbLastName.ValidKeysData = Nothing
        '
        'xtbEmail
        '
        Me.xtbEmail.Alignment = 0
        Me.xtbEmail.AllowNegative = False
        Me.xtbEmail.AllowSpaces = True
        Me.xtbEmail.AllowSplChars = False
        Me.xtbEmail.Appearance = 0
        Me.xtbEmail.AssocCtl = ""
        Me.xtbEmail.BackColor = System.Drawing.Color.FromArgb(CType(CType(191, Byte), Integer), CType(CType(227, Byte), Integer), CType(CType(247, Byte), Integer))
        Me.xtbEmail.BorderStyle1 = 1
        Me.xtbEmail.CaseType = xtb.xtb.eCaseType.Normal_Text
        Me.xtbEmail.DataType = xtb.xtb.eDataType.EMail
        Me.xtbEmail.DateMask = "dd-MMM-yyyy"
        Me.xtbEmail.DecimalPlaces = CType(0, Short)
        Me.xtbEmail.DefaultText = ""
        Me.xtbEmail.DisabledColor = System.Drawing.Color.FromArgb(CType(CType(221, Byte), Integer), CType(CType(221, Byte), Integer), CType(CType(221, Byte), Integer))
        Me.xtbEmail.Editable = True
        Me.xtbEmail.FieldName = "Email Id"
        Me.xtbEmail.Font = New System.Drawing.Font("Microsoft Sans Serif", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.xtbEmail.ForeColor = System.Drawing.Color.Gray
        Me.xtbEmail.GotFocusColor = System.Drawing.Color.FromArgb(CType(CType(192, Byte), Integer), CType(CType(255, Byte), Integer), CType(CType(255, Byte), Integer))
        Me.xtbEmail.Location = New System.Drawing.Point(103, 294)
        Me.xtbEmail.LockedColor = System.Drawing.Color.FromArgb(CType(CType(190, Byte), Integer), CType(CType(222, Byte), Integer), CType(CType(223, Byte), Integer))
        Me.xtbEmail.LockedForeColor = System.Drawing.Color.FromArgb(CType(CType(0, Byte), Integer), CType(CType(0, Byte), Integer), CType(CType(255, Byte), Integer))
        Me.xtbEmail.LostFocusColor = System.Drawing.Color.FromArgb(CType(CType(220, Byte), Integer), CType(CType(240, Byte), Integer), CType(CType(255, Byte), Integer))
        Me.xtbEmail.MaintainState = True
        Me.xtbEmail.MaxLength = 50
        Me.xtbEmail.MustFillColor = System.Drawing.Color.FromArgb(CType(CType(191, Byte), Integer), CType(CType(227, Byte), Integer), CType(CType(247, Byte), Integer))
        Me.xtbEmail.Name = "xtbEmail"
        Me.xtbEmail.Persist = False
        Me.xtbEmail.RangeMax = 0
        Me.xtbEmail.RangeMin = 0
        Me.xtbEmail.Required = False
        Me.xtbEmail.SaveData = True
        Me.xtbEmail.Size = New System.Drawing.Size(171, 20)
        Me.xtbEmail.TabIndex = 26
        Me.xtbEmail.TabOnReturnKey = True
        Me.xtbEmail.Tag = "*"
        Me.xtbEmail.ValidData = True
        Me.xtbEmail.ValidKeys = ""
        Me.xtbEmail.ValidKeysData = Nothing
        '
        'cmbRMCodes
        '
        Me.cmbRMCodes.DropDownStyle = System.Windows.Forms.ComboBoxStyle.DropDownList
        Me.cmbRMCodes.FormattingEnabled = True
        Me.cmbRMCodes.Location = New System.Drawing.Point(103, 320)
        Me.cmbRMCodes.Name = "cmbRMCodes"
        Me.cmbRMCodes.Size = New System.Drawing.Size(150, 22)
        Me.cmbRMCodes.TabIndex = 28
        Me.cmbRMCodes.Tag = "*"
        '
        'xtbMACode
        '
        Me.xtbMACode.Alignment = 0
        Me.xtbMACode.AllowNegative = False
        Me.xtbMACode.AllowSpaces = True
        Me.xtbMACode.AllowSplChars = False
        Me.xtbMACode.Appearance = 0
        Me.xtbMACode.AssocCtl = ""
        Me.xtbMACode.BackColor = System.Drawing.Color.FromArgb(CType(CType(191, Byte), Integer), CType(CType(227, Byte), Integer), CType(CType(247, Byte), Integer))
        Me.xtbMACode.BorderStyle1 = 1
        Me.xtbMACode.CaseType = xtb.xtb.eCaseType.Numeric
        Me.xtbMACode.DataType = xtb.xtb.eDataType.AlphaNumeric
        Me.xtbMACode.DateMask = "dd-MMM-yyyy"
        Me.xtbMACode.DecimalPlaces = CType(0, Short)
        Me.xtbMACode.DefaultText = ""
        Me.xtbMACode.DisabledColor = System.Drawing.Color.FromArgb(CType(CType(221, Byte), Integer), CType(CType(221, Byte), Integer), CType(CType(221, Byte), Integer))
        Me.xtbMACode.Editable = True
        Me.xtbMACode.FieldName = ""
        Me.xtbMACode.Font = New System.Drawing.Font("Microsoft Sans Serif", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.xtbMACode.ForeColor = System.Drawing.Color.Gray
        Me.xtbMACode.GotFocusColor = System.Drawing.Color.FromArgb(CType(CType(192, Byte), Integer), CType(CType(255, Byte), Integer), CType(CType(255, Byte), Integer))
        Me.xtbMACode.Location = New System.Drawing.Point(103, 377)
        Me.xtbMACode.LockedColor = System.Drawing.Color.FromArgb(CType(CType(190, Byte), Integer), CType(CType(222, Byte), Integer), CType(CType(223, Byte), Integer))
        Me.xtbMACode.LockedForeColor = System.Drawing.Color.FromArgb(CType(CType(0, Byte), Integer), CType(CType(0, Byte), Integer), CType(CType(255, Byte), Integer))
        Me.xtbMACode.LostFocusColor = System.Drawing.Color.FromArgb(CType(CType(220, Byte), Integer), CType(CType(240, Byte), Integer), CType(CType(255, Byte), Integer))
        Me.xtbMACode.MaintainState = True
        Me.xtbMACode.MaxLength = 10
        Me.xtbMACode.MustFillColor = System.Drawing.Color.FromArgb(CType(CType(191, Byte), Integer), CType(CType(227, Byte), Integer), CType(CType(247, Byte), Integer))
        Me.xtbMACode.Name = "xtbMACode"
        Me.xtbMACode.Persist = False
        Me.xtbMACode.RangeMax = 0
        Me.xtbMACode.RangeMin = 0
        Me.xtbMACode.Required = False
        Me.xtbMACode.SaveData = True
        Me.xtbMACode.Size = New System.Drawing.Size(150, 20)
        Me.xtbMACode.TabIndex = 32
        Me.xtbMACode.TabOnReturnKey = True
        Me.xtbMACode.ValidData = True
        Me.xtbMACode.ValidKeys = ""
        Me.xtbMACode.ValidKeysData = Nothing
        '
        'xtbBDECode
        '
        Me.xtbBDECode.Alignment = 0
        Me.xtbBDECode.AllowNegative = False
        Me.xtbBDECode.AllowSpaces = True
        Me.xtbBDECode.AllowSplChars = False
        Me.xtbBDECode.Appearance = 0
        Me.xtbBDECode.AssocCtl = ""
        Me.xtbBDECode.BackColor = System.Drawing.Color.FromArgb(CType(CType(191, Byte), Integer), CType(CType(227, Byte), Integer), CType(CType(247, Byte), Integer))
        Me.xtbBDECode.BorderStyle1 = 1
        Me.xtbBDECode.CaseType = xtb.xtb.eCaseType.Numeric
        Me.xtbBDECode.DataType = xtb.xtb.eDataType.AlphaNumeric
        Me.xtbBDECode.DateMask = "dd-MMM-yyyy"
        Me.xtbBDECode.DecimalPlaces = CType(0, Short)
        Me.xtbBDECode.DefaultText = ""
        Me.xtbBDECode.DisabledColor = System.Drawing.Color.FromArgb(CType(CType(221, Byte), Integer), CType(CType(221, Byte), Integer), CType(CType(221, Byte), Integer))
        Me.xtbBDECode.Editable = True
        Me.xtbBDECode.FieldName = ""
        Me.xtbBDECode.Font = New System.Drawing.Font("Microsoft Sans Serif", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.xtbBDECode.ForeColor = System.Drawing.Color.Gray
        Me.xtbBDECode.GotFocusColor = System.Drawing.Color.FromArgb(CType(CType(192, Byte), Integer), CType(CType(255, Byte), Integer), CType(CType(255, Byte), Integer))
        Me.xtbBDECode.Location = New System.Drawing.Point(103, 401)
        Me.xtbBDECode.LockedColor = System.Drawing.Color.FromArgb(CType(CType(190, Byte), Integer), CType(CType(222, Byte), Integer), CType(CType(223, Byte), Integer))
        Me.xtbBDECode.LockedForeColor = System.Drawing.Color.FromArgb(CType(CType(0, Byte), Integer), CType(CType(0, Byte), Integer), CType(CType(255, Byte), Integer))
        Me.xtbBDECode.LostFocusColor = System.Drawing.Color.FromArgb(CType(CType(220, Byte), Integer), CType(CType(240, Byte), Integer), CType(CType(255, Byte), Integer))
        Me.xtbBDECode.MaintainState = True
        Me.xtbBDECode.MaxLength = 20
        Me.xtbBDECode.MustFillColor = System.Drawing.Color.FromArgb(CType(CType(191, Byte), Integer), CType(CType(227, Byte), Integer), CType(CType(247, Byte), Integer))
        Me.xtbBDECode.Name = "xtbBDECode"
        Me.xtbBDECode.Persist = False
        Me.xtbBDECode.RangeMax = 0
        Me.xtbBDECode.RangeMin = 0
        Me.xtbBDECode.Required = False
        Me.xtbBDECode.SaveData = True
        Me.xtbBDECode.Size = New System.Drawing.Size(150, 20)
        Me.xtbBDECode.TabIndex = 34
        Me.xtbBDECode.TabOnReturnKey = True
        Me.xtbBDECode.ValidData = True
        Me.xtbBDECode.ValidKeys = ""
        Me.xtbBDECode.ValidKeysData = Nothing
        '
        'xtbSTDCode
        '
        Me.xtbSTDCode.Alignment = 0
        Me.xtbSTDCode.AllowNegative = False
        Me.xtbSTDCode.AllowSpaces = False
        Me.xtbSTDCode.AllowSplChars = False
        Me.xtbSTDCode.Appearance = 0
        Me.xtbSTDCode.AssocCtl = ""
        Me.xtbSTDCode.BackColor = System.Drawing.Color.FromArgb(CType(CType(191, Byte), Integer), CType(CType(227, Byte), Integer), CType(CType(247, Byte), Integer))
        Me.xtbSTDCode.BorderStyle1 = 1
        Me.xtbSTDCode.CaseType = xtb.xtb.eCaseType.Normal_Text
        Me.xtbSTDCode.DataType = xtb.xtb.eDataType.Integar
        Me.xtbSTDCode.DateMask = "dd-MMM-yyyy"
        Me.xtbSTDCode.DecimalPlaces = CType(0, Short)
        Me.xtbSTDCode.DefaultText = ""
        Me.xtbSTDCode.DisabledColor = System.Drawing.Color.FromArgb(CType(CType(221, Byte), Integer), CType(CType(221, Byte), Integer), CType(CType(221, Byte), Integer))
        Me.xtbSTDCode.Editable = True
        Me.xtbSTDCode.FieldName = ""
        Me.xtbSTDCode.Font = New System.Drawing.Font("Microsoft Sans Serif", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.xtbSTDCode.ForeColor = System.Drawing.Color.Gray
        Me.xtbSTDCode.GotFocusColor = System.Drawing.Color.FromArgb(CType(CType(192, Byte), Integer), CType(CType(255, Byte), Integer), CType(CType(255, Byte), Integer))
        Me.xtbSTDCode.Location = New System.Drawing.Point(103, 425)
        Me.xtbSTDCode.LockedColor = System.Drawing.Color.FromArgb(CType(CType(190, Byte), Integer), CType(CType(222, Byte), Integer), CType(CType(223, Byte), Integer))
        Me.xtbSTDCode.LockedForeColor = System.Drawing.Color.FromArgb(CType(CType(0, Byte), Integer), CType(CType(0, Byte), Integer), CType(CType(255, Byte), Integer))
        Me.xtbSTDCode.LostFocusColor = System.Drawing.Color.FromArgb(CType(CType(220, Byte), Integer), CType(CType(240, Byte), Integer), CType(CType(255, Byte), Integer))
        Me.xtbSTDCode.MaintainState = True
        Me.xtbSTDCode.MaxLength = 6
        Me.xtbSTDCode.MustFillColor = System.Drawing.Color.FromArgb(CType(CType(191, Byte), Integer), CType(CType(227, Byte), Integer), CType(CType(247, Byte), Integer))
        Me.xtbSTDCode.Name = "xtbSTDCode"
        Me.xtbSTDCode.Persist = False
        Me.xtbSTDCode.RangeMax = 0
        Me.xtbSTDCode.RangeMin = 0
        Me.xtbSTDCode.Required = False
        Me.xtbSTDCode.SaveData = True
        Me.xtbSTDCode.Size = New System.Drawing.Size(150, 20)
        Me.xtbSTDCode.TabIndex = 36
        Me.xtbSTDCode.TabOnReturnKey = True
        Me.xtbSTDCode.TextAlign = System.Windows.Forms.HorizontalAlignment.Right
        Me.xtbSTDCode.ValidData = True
        Me.xtbSTDCode.ValidKeys = ""
        Me.xtbSTDCode.ValidKeysData = Nothing
        '
        'xtbPhoneNo1
        '
        Me.xtbPhoneNo1.Alignment = 0
        Me.xtbPhoneNo1.AllowNegative = False
        Me.xtbPhoneNo1.AllowSpaces = False
        Me.xtbPhoneNo1.AllowSplChars = False
        Me.xtbPhoneNo1.Appearance = 0
        Me.xtbPhoneNo1.AssocCtl = ""
        Me.xtbPhoneNo1.BackColor = System.Drawing.Color.FromArgb(CType(CType(191, Byte), Integer), CType(CType(227, Byte), Integer), CType(CType(247, Byte), Integer))
        Me.xtbPhoneNo1.BorderStyle1 = 1
        Me.xtbPhoneNo1.CaseType = xtb.xtb.eCaseType.Normal_Text
        Me.xtbPhoneNo1.DataType = xtb.xtb.eDataType.Integar
        Me.xtbPhoneNo1.DateMask = "dd-MMM-yyyy"
        Me.xtbPhoneNo1.DecimalPlaces = CType(0, Short)
        Me.xtbPhoneNo1.DefaultText = ""
        Me.xtbPhoneNo1.DisabledColor = System.Drawing.Color.FromArgb(CType(CType(221, Byte), Integer), CType(CType(221, Byte), Integer), CType(CType(221, Byte), Integer))
        Me.xtbPhoneNo1.Editable = True
        Me.xtbPhoneNo1.FieldName = ""
        Me.xtbPhoneNo1.Font = New System.Drawing.Font("Microsoft Sans Serif", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.xtbPhoneNo1.ForeColor = System.Drawing.Color.Gray
        Me.xtbPhoneNo1.GotFocusColor = System.Drawing.Color.FromArgb(CType(CType(192, Byte), Integer), CType(CType(255, Byte), Integer), CType(CType(255, Byte), Integer))
        Me.xtbPhoneNo1.Location = New System.Drawing.Point(103, 450)
        Me.xtbPhoneNo1.LockedColor = System.Drawing.Color.FromArgb(CType(CType(190, Byte), Integer), CType(CType(222, Byte), Integer), CType(CType(223, Byte), Integer))
        Me.xtbPhoneNo1.LockedForeColor = System.Drawing.Color.FromArgb(CType(CType(0, Byte), Integer), CType(CType(0, Byte), Integer), CType(CType(255, Byte), Integer))
        Me.xtbPhoneNo1.LostFocusColor = System.Drawing.Color.FromArgb(CType(CType(220, Byte), Integer), CType(CType(240, Byte), Integer), CType(CType(255, Byte), Integer))
        Me.xtbPhoneNo1.MaintainState = True
        Me.xtbPhoneNo1.MaxLength = 10
        Me.xtbPhoneNo1.MustFillColor = System.Drawing.Color.FromArgb(CType(CType(191, Byte), Integer), CType(CType(227, Byte), Integer), CType(CType(247, Byte), Integer))
        Me.xtbPhoneNo1.Name = "xtbPhoneNo1"
        Me.xtbPhoneNo1.Persist = False
        Me.xtbPhoneNo1.RangeMax = 0
        Me.xtbPhoneNo1.RangeMin = 0
        Me.xtbPhoneNo1.Required = False
        Me.xtbPhoneNo1.SaveData = True
        Me.xtbPhoneNo1.Size = New System.Drawing.Size(150, 20)
        Me.xtbPhoneNo1.TabIndex = 38
        Me.xtbPhoneNo1.TabOnReturnKey = True
        Me.xtbPhoneNo1.TextAlign = System.Windows.Forms.HorizontalAlignment.Right
        Me.xtbPhoneNo1.ValidData = True
        Me.xtbPhoneNo1.ValidKeys = ""
        Me.xtbPhoneNo1.ValidKeysData = Nothing
        '
        'xtbPhoneNo2
        '
        Me.xtbPhoneNo2.Alignment = 0
        Me.xtbPhoneNo2.AllowNegative = False
        Me.xtbPhoneNo2.AllowSpaces = False
        Me.xtbPhoneNo2.AllowSplChars = False
        Me.xtbPhoneNo2.Appearance = 0
        Me.xtbPhoneNo2.AssocCtl = ""
        Me.xtbPhoneNo2.BackColor = System.Drawing.Color.FromArgb(CType(CType(191, Byte), Integer), CType(CType(227, Byte), Integer), CType(CType(247, Byte), Integer))
        Me.xtbPhoneNo2.BorderStyle1 = 1
        Me.xtbPhoneNo2.CaseType = xtb.xtb.eCaseType.Normal_Text
        Me.xtbPhoneNo2.DataType = xtb.xtb.eDataType.Integar
        Me.xtbPhoneNo2.DateMask = "dd-MMM-yyyy"
        Me.xtbPhoneNo2.DecimalPlaces = CType(0, Short)
        Me.xtbPhoneNo2.DefaultText = ""
        Me.xtbPhoneNo2.DisabledColor = System.Drawing.Color.FromArgb(CType(CType(221, Byte), Integer), CType(CType(221, Byte), Integer), CType(CType(221, Byte), Integer))
        Me.xtbPhoneNo2.Editable = True
        Me.xtbPhoneNo2.FieldName = ""
        Me.xtbPhoneNo2.Font = New System.Drawing.Font("Microsoft Sans Serif", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.xtbPhoneNo2.ForeColor = System.Drawing.Color.Gray
        Me.xtbPhoneNo2.GotFocusColor = System.Drawing.Color.FromArgb(CType(CType(192, Byte), Integer), CType(CType(255, Byte), Integer), CType(CType(255, Byte), Integer))
        Me.xtbPhoneNo2.Location = New System.Drawing.Point(103, 476)
        Me.xtbPhoneNo2.LockedColor = System.Drawing.Color.FromArgb(CType(CType(190, Byte), Integer), CType(CType(222, Byte), Integer), CType(CType(223, Byte), Integer))
        Me.xtbPhoneNo2.LockedForeColor = System.Drawing.Color.FromArgb(CType(CType(0, Byte), Integer), CType(CType(0, Byte), Integer), CType(CType(255, Byte), Integer))
        Me.xtbPhoneNo2.LostFocusColor = System.Drawing.Color.FromArgb(CType(CType(220, Byte), Integer), CType(CType(240, Byte), Integer), CType(CType(255, Byte), Integer))
        Me.xtbPhoneNo2.MaintainState = True
        Me.xtbPhoneNo2.MaxLength = 10
        Me.xtbPhoneNo2.MustFillColor = System.Drawing.Color.FromArgb(CType(CType(191, Byte), Integer), CType(CType(227, Byte), Integer), CType(CType(247, Byte), Integer))
        Me.xtbPhoneNo2.Name = "xtbPhoneNo2"
        Me.xtbPhoneNo2.Persist = False
        Me.xtbPhoneNo2.RangeMax = 0
        Me.xtbPhoneNo2.RangeMin = 0
        Me.xtbPhoneNo2.Required = False
        Me.xtbPhoneNo2.SaveData = True
        Me.xtbPhoneNo2.Size = New System.Drawing.Size(150, 20)
        Me.xtbPhoneNo2.TabIndex = 40
        Me.xtbPhoneNo2.TabOnReturnKey = True
        Me.xtbPhoneNo2.TextAlign = System.Windows.Forms.HorizontalAlignment.Right
        Me.xtbPhoneNo2.ValidData = True
        Me.xtbPhoneNo2.ValidKeys = ""
        Me.xtbPhoneNo2.ValidKeysData = Nothing
        '
        'xtbPhoneNo3
        '
        Me.xtbPhoneNo3.Alignment = 0
        Me.xtbPhoneNo3.AllowNegative = False
        Me.xtbPhoneNo3.AllowSpaces = False
        Me.xtbPhoneNo3.AllowSplChars = False
        Me.xtbPhoneNo3.Appearance = 0
        Me.xtbPhoneNo3.AssocCtl = ""
        Me.xtbPhoneNo3.BackColor = System.Drawing.Color.FromArgb(CType(CType(191, Byte), Integer), CType(CType(227, Byte), Integer), CType(CType(247, Byte), Integer))
        Me.xtbPhoneNo3.BorderStyle1 = 1
        Me.xtbPhoneNo3.CaseType = xtb.xtb.eCaseType.Normal_Text
        Me.xtbPhoneNo3.DataType = xtb.xtb.eDataType.Integar
        Me.xtbPhoneNo3.DateMask = "dd-MMM-yyyy"
        Me.xtbPhoneNo3.DecimalPlaces = CType(0, Short)
        Me.xtbPhoneNo3.DefaultText = ""
        Me.xtbPhoneNo3.DisabledColor = System.Drawing.Color.FromArgb(CType(CType(221, Byte), Integer), CType(CType(221, Byte), Integer), CType(CType(221, Byte), Integer))
        Me.xtbPhoneNo3.Editable = True
        Me.xtbPhoneNo3.FieldName = ""
        Me.xtbPhoneNo3.Font = New System.Drawing.Font("Microsoft Sans Serif", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.xtbPhoneNo3.ForeColor = System.Drawing.Color.Gray
        Me.xtbPhoneNo3.GotFocusColor = System.Drawing.Color.FromArgb(CType(CType(192, Byte), Integer), CType(CType(255, Byte), Integer), CType(CType(255, Byte), Integer))
        Me.xtbPhoneNo3.Location = New System.Drawing.Point(103, 502)
        Me.xtbPhoneNo3.LockedColor = System.Drawing.Color.FromArgb(CType(CType(190, Byte), Integer), CType(CType(222, Byte), Integer), CType(CType(223, Byte), Integer))
        Me.xtbPhoneNo3.LockedForeColor = System.Drawing.Color.FromArgb(CType(CType(0, Byte), Integer), CType(CType(0, Byte), Integer), CType(CType(255, Byte), Integer))
        Me.xtbPhoneNo3.LostFocusColor = System.Drawing.Color.FromArgb(CType(CType(220, Byte), Integer), CType(CType(240, Byte), Integer), CType(CType(255, Byte), Integer))
        Me.xtbPhoneNo3.MaintainState = True
        Me.xtbPhoneNo3.MaxLength = 10
        Me.xtbPhoneNo3.MustFillColor = System.Drawing.Color.FromArgb(CType(CType(191, Byte), Integer), CType(CType(227, Byte), Integer), CType(CType(247, Byte), Integer))
        Me.xtbPhoneNo3.Name = "xtbPhoneNo3"
        Me.xtbPhoneNo3.Persist = False
        Me.xtbPhoneNo3.RangeMax = 0
        Me.xtbPhoneNo3.RangeMin = 0
        Me.xtbPhoneNo3.Required = False
        Me.xtbPhoneNo3.SaveData = True
        Me.xtbPhoneNo3.Size = New System.Drawing.Size(150, 20)
        Me.xtbPhoneNo3.TabIndex = 42
        Me.xtbPhoneNo3.TabOnReturnKey = True
        Me.xtbPhoneNo3.TextAlign = System.Windows.Forms.HorizontalAlignment.Right
        Me.xtbPhoneNo3.ValidData = True
        Me.xtbPhoneNo3.ValidKeys = ""
        Me.xtbPhoneNo3.ValidKeysData = Nothing
        '
        'xtbMobNo
        '
        Me.xtbMobNo.Alignment = 0
        Me.xtbMobNo.AllowNegative = False
        Me.xtbMobNo.AllowSpaces = False
        Me.xtbMobNo.AllowSplChars = False
        Me.xtbMobNo.Appearance = 0
        Me.xtbMobNo.AssocCtl = ""
        Me.xtbMobNo.BackColor = System.Drawing.Color.FromArgb(CType(CType(191, Byte), Integer), CType(CType(227, Byte), Integer), CType(CType(247, Byte), Integer))
        Me.xtbMobNo.BorderStyle1 = 1
        Me.xtbMobNo.CaseType = xtb.xtb.eCaseType.Normal_Text
        Me.xtbMobNo.DataType = xtb.xtb.eDataType.Integar
        Me.xtbMobNo.DateMask = "dd-MMM-yyyy"
        Me.xtbMobNo.DecimalPlaces = CType(0, Short)
        Me.xtbMobNo.DefaultText = ""
        Me.xtbMobNo.DisabledColor = System.Drawing.Color.FromArgb(CType(CType(221, Byte), Integer), CType(CType(221, Byte), Integer), CType(CType(221, Byte), Integer))
        Me.xtbMobNo.Editable = True
        Me.xtbMobNo.FieldName = "Mobile number"
        Me.xtbMobNo.Font = New System.Drawing.Font("Microsoft Sans Serif", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.xtbMobNo.ForeColor = System.Drawing.Color.Gray
        Me.xtbMobNo.GotFocusColor = System.Drawing.Color.FromArgb(CType(CType(192, Byte), Integer), CType(CType(255, Byte), Integer), CType(CType(255, Byte), Integer))
        Me.xtbMobNo.Location = New System.Drawing.Point(402, 115)
        Me.xtbMobNo.LockedColor = System.Drawing.Color.FromArgb(CType(CType(190, Byte), Integer), CType(CType(222, Byte), Integer), CType(CType(223, Byte), Integer))
        Me.xtbMobNo.LockedForeColor = System.Drawing.Color.FromArgb(CType(CType(0, Byte), Integer), CType(CType(0, Byte), Integer), CType(CType(255, Byte), Integer))
        Me.xtbMobNo.LostFocusColor = System.Drawing.Color.FromArgb(CType(CType(220, Byte), Integer), CType(CType(240, Byte), Integer), CType(CType(255, Byte), Integer))
        Me.xtbMobNo.MaintainState = True
        Me.xtbMobNo.MaxLength = 10
        Me.xtbMobNo.MustFillColor = System.Drawing.Color.FromArgb(CType(CType(191, Byte), Integer), CType(CType(227, Byte), Integer), CType(CType(247, Byte), Integer))
        Me.xtbMobNo.Name = "xtbMobNo"
        Me.xtbMobNo.Persist = False
        Me.xtbMobNo.RangeMax = 0
        Me.xtbMobNo.RangeMin = 1000000000
        Me.xtbMobNo.Required = False
        Me.xtbMobNo.SaveData = True
        Me.xtbMobNo.Size = New System.Drawing.Size(150, 20)
        Me.xtbMobNo.TabIndex = 44
        Me.xtbMobNo.TabOnReturnKey = True
        Me.xtbMobNo.Tag = ""
        Me.xtbMobNo.TextAlign = System.Windows.Forms.HorizontalAlignment.Right
        Me.xtbMobNo.ValidData = True
        Me.xtbMobNo.ValidKeys = ""
        Me.xtbMobNo.ValidKeysData = Nothing
        '
        'xtbFaxNo
        '
        Me.xtbFaxNo.Alignment = 0
        Me.xtbFaxNo.AllowNegative = False
        Me.xtbFaxNo.AllowSpaces = False
        Me.xtbFaxNo.AllowSplChars = False
        Me.xtbFaxNo.Appearance = 0
        Me.xtbFaxNo.AssocCtl = ""
        Me.xtbFaxNo.BackColor = System.Drawing.Color.FromArgb(CType(CType(191, Byte), Integer), CType(CType(227, Byte), Integer), CType(CType(247, Byte), Integer))
        Me.xtbFaxNo.BorderStyle1 = 1
        Me.xtbFaxNo.CaseType = xtb.xtb.eCaseType.Normal_Text
        Me.xtbFaxNo.DataType = xtb.xtb.eDataType.Integar
        Me.xtbFaxNo.DateMask = "dd-MMM-yyyy"
        Me.xtbFaxNo.DecimalPlaces = CType(0, Short)
        Me.xtbFaxNo.DefaultText = ""
        Me.xtbFaxNo.DisabledColor = System.Drawing.Color.FromArgb(CType(CType(221, Byte), Integer), CType(CType(221, Byte), Integer), CType(CType(221, Byte), Integer))
        Me.xtbFaxNo.Editable = True
        Me.xtbFaxNo.FieldName = ""
        Me.xtbFaxNo.Font = New System.Drawing.Font("Microsoft Sans Serif", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.xtbFaxNo.ForeColor = System.Drawing.Color.Gray
        Me.xtbFaxNo.GotFocusColor = System.Drawing.Color.FromArgb(CType(CType(192, Byte), Integer), CType(CType(255, Byte), Integer), CType(CType(255, Byte), Integer))
        Me.xtbFaxNo.Location = New System.Drawing.Point(402, 144)
        Me.xtbFaxNo.LockedColor = System.Drawing.Color.FromArgb(CType(CType(190, Byte), Integer), CType(CType(222, Byte), Integer), CType(CType(223, Byte), Integer))
        Me.xtbFaxNo.LockedForeColor = System.Drawing.Color.FromArgb(CType(CType(0, Byte), Integer), CType(CType(0, Byte), Integer), CType(CType(255, Byte), Integer))
        Me.xtbFaxNo.LostFocusColor = System.Drawing.Color.FromArgb(CType(CType(220, Byte), Integer), CType(CType(240, Byte), Integer), CType(CType(255, Byte), Integer))
        Me.xtbFaxNo.MaintainState = True
        Me.xtbFaxNo.MaxLength = 14
        Me.xtbFaxNo.MustFillColor = System.Drawing.Color.FromArgb(CType(CType(191, Byte), Integer), CType(CType(227, Byte), Integer), CType(CType(247, Byte), Integer))
        Me.xtbFaxNo.Name = "xtbFaxNo"
        Me.xtbFaxNo.Persist = False
        Me.xtbFaxNo.RangeMax = 0
        Me.xtbFaxNo.RangeMin = 0
        Me.xtbFaxNo.Required = False
        Me.xtbFaxNo.SaveData = True
        Me.xtbFaxNo.Size = New System.Drawing.Size(150, 20)
        Me.xtbFaxNo.TabIndex = 46
        Me.xtbFaxNo.TabOnReturnKey = True
        Me.xtbFaxNo.TextAlign = System.Windows.Forms.HorizontalAlignment.Right
        Me.xtbFaxNo.ValidData = True
        Me.xtbFaxNo.ValidKeys = ""
        Me.xtbFaxNo.ValidKeysData = Nothing
        '
        'dtpDate
        '
        Me.dtpDate.CustomFormat = "dd-MMM-yyyy"
        Me.dtpDate.Font = New System.Drawing.Font("Tahoma", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.dtpDate.Format = System.Windows.Forms.DateTimePickerFormat.Custom
        Me.dtpDate.Location = New System.Drawing.Point(402, 172)
        Me.dtpDate.MinDate = New Date(1900, 1, 1, 0, 0, 0, 0)
        Me.dtpDate.Name = "dtpDate"
        Me.dtpDate.Size = New System.Drawing.Size(150, 21)
        Me.dtpDate.TabIndex = 48
        Me.dtpDate.Value = New Date(1900, 1, 1, 0, 0, 0, 0)
        '
        'xtbAddress1
        '
        Me.xtbAddress1.Alignment = 0
        Me.xtbAddress1.AllowNegative = False
        Me.xtbAddress1.AllowSpaces = True
        Me.xtbAddress1.AllowSplChars = False
        Me.xtbAddress1.Appearance = 0
        Me.xtbAddress1.AssocCtl = ""
        Me.xtbAddress1.BackColor = System.Drawing.Color.FromArgb(CType(CType(191, Byte), Integer), CType(CType(227, Byte), Integer), CType(CType(247, Byte), Integer))
        Me.xtbAddress1.BorderStyle1 = 1
        Me.xtbAddress1.CaseType = xtb.xtb.eCaseType.All_CAPS
        Me.xtbAddress1.DataType = xtb.xtb.eDataType.None
        Me.xtbAddress1.DateMask = "dd-MMM-yyyy"
        Me.xtbAddress1.DecimalPlaces = CType(0, Short)
        Me.xtbAddress1.DefaultText = ""
        Me.xtbAddress1.DisabledColor = System.Drawing.Color.FromArgb(CType(CType(221, Byte), Integer), CType(CType(221, Byte), Integer), CType(CType(221, Byte), Integer))
        Me.xtbAddress1.Editable = True
        Me.xtbAddress1.FieldName = "Address"
        Me.xtbAddress1.Font = New System.Drawing.Font("Microsoft Sans Serif", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.xtbAddress1.ForeColor = System.Drawing.Color.Gray
        Me.xtbAddress1.GotFocusColor = System.Drawing.Color.FromArgb(CType(CType(192, Byte), Integer), CType(CType(255, Byte), Integer), CType(CType(255, Byte), Integer))
        Me.xtbAddress1.Location = New System.Drawing.Point(402, 278)
        Me.xtbAddress1.LockedColor = System.Drawing.Color.FromArgb(CType(CType(190, Byte), Integer), CType(CType(222, Byte), Integer), CType(CType(223, Byte), Integer))
        Me.xtbAddress1.LockedForeColor = System.Drawing.Color.FromArgb(CType(CType(0, Byte), Integer), CType(CType(0, Byte), Integer), CType(CType(255, Byte), Integer))
        Me.xtbAddress1.LostFocusColor = System.Drawing.Color.FromArgb(CType(CType(220, Byte), Integer), CType(CType(240, Byte), Integer), CType(CType(255, Byte), Integer))
        Me.xtbAddress1.MaintainState = True
        Me.xtbAddress1.MaxLength = 50
        Me.xtbAddress1.MustFillColor = System.Drawing.Color.FromArgb(CType(CType(191, Byte), Integer), CType(CType(227, Byte), Integer), CType(CType(247, Byte), Integer))
        Me.xtbAddress1.Name = "xtbAddress1"
        Me.xtbAddress1.Persist = False
        Me.xtbAddress1.RangeMax = 0
        Me.xtbAddress1.RangeMin = 0
        Me.xtbAddress1.Required = False
        Me.xtbAddress1.SaveData = True
        Me.xtbAddress1.Size = New System.Drawing.Size(228, 20)
        Me.xtbAddress1.TabIndex = 52
        Me.xtbAddress1.TabOnReturnKey = True
        Me.xtbAddress1.Tag = "*"
        Me.xtbAddress1.ValidData = True
        Me.xtbAddress1.ValidKeys = ""
        Me.xtbAddress1.ValidKeysData = Nothing
        '
        'xtbAddress2
        '
        Me.xtbAddress2.Alignment = 0
        Me.xtbAddress2.AllowNegative = False
        Me.xtbAddress2.AllowSpaces = True
        Me.xtbAddress2.AllowSplChars = False
        Me.xtbAddress2.Appearance = 0
        Me.xtbAddress2.AssocCtl = ""
        Me.xtbAddress2.BackColor = System.Drawing.Color.FromArgb(CType(CType(191, Byte), Integer), CType(CType(227, Byte), Integer), CType(CType(247, Byte), Integer))
        Me.xtbAddress2.BorderStyle1 = 1
        Me.xtbAddress2.CaseType = xtb.xtb.eCaseType.All_CAPS
        Me.xtbAddress2.DataType = xtb.xtb.eDataType.None
        Me.xtbAddress2.DateMask = "dd-MMM-yyyy"
        Me.xtbAddress2.DecimalPlaces = CType(0, Short)
        Me.xtbAddress2.DefaultText = ""
        Me.xtbAddress2.DisabledColor = System.Drawing.Color.FromArgb(CType(CType(221, Byte), Integer), CType(CType(221, Byte), Integer), CType(CType(221, Byte), Integer))
        Me.xtbAddress2.Editable = True
        Me.xtbAddress2.FieldName = ""
        Me.xtbAddress2.Font = New System.Drawing.Font("Microsoft Sans Serif", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.xtbAddress2.ForeColor = System.Drawing.Color.Gray
        Me.xtbAddress2.GotFocusColor = System.Drawing.Color.FromArgb(CType(CType(192, Byte), Integer), CType(CType(255, Byte), Integer), CType(CType(255, Byte), Integer))
        Me.xtbAddress2.Location = New System.Drawing.Point(402, 305)
        Me.xtbAddress2.LockedColor = System.Drawing.Color.FromArgb(CType(CType(190, Byte), Integer), CType(CType(222, Byte), Integer), CType(CType(223, Byte), Integer))
        Me.xtbAddress2.LockedForeColor = System.Drawing.Color.FromArgb(CType(CType(0, Byte), Integer), CType(CType(0, Byte), Integer), CType(CType(255, Byte), Integer))
        Me.xtbAddress2.LostFocusColor = System.Drawing.Color.FromArgb(CType(CType(220, Byte), Integer), CType(CType(240, Byte), Integer), CType(CType(255, Byte), Integer))
        Me.xtbAddress2.MaintainState = True
        Me.xtbAddress2.MaxLength = 50
        Me.xtbAddress2.MustFillColor = System.Drawing.Color.FromArgb(CType(CType(191, Byte), Integer), CType(CType(227, Byte), Integer), CType(CType(247, Byte), Integer))
        Me.xtbAddress2.Name = "xtbAddress2"
        Me.xtbAddress2.Persist = False
        Me.xtbAddress2.RangeMax = 0
        Me.xtbAddress2.RangeMin = 0
        Me.xtbAddress2.Required = False
        Me.xtbAddress2.SaveData = True
        Me.xtbAddress2.Size = New System.Drawing.Size(228, 20)
        Me.xtbAddress2.TabIndex = 54
        Me.xtbAddress2.TabOnReturnKey = True
        Me.xtbAddress2.ValidData = True
        Me.xtbAddress2.ValidKeys = ""
        Me.xtbAddress2.ValidKeysData = Nothing
        '
        'xtbAddress3
        '
        Me.xtbAddress3.Alignment = 0
        Me.xtbAddress3.AllowNegative = False
        Me.xtbAddress3.AllowSpaces = True
        Me.xtbAddress3.AllowSplChars = False
        Me.xtbAddress3.Appearance = 0
        Me.xtbAddress3.AssocCtl = ""
        Me.xtbAddress3.BackColor = System.Drawing.Color.FromArgb(CType(CType(191, Byte), Integer), CType(CType(227, Byte), Integer), CType(CType(247, Byte), Integer))
        Me.xtbAddress3.BorderStyle1 = 1
        Me.xtbAddress3.CaseType = xtb.xtb.eCaseType.All_CAPS
        Me.xtbAddress3.DataType = xtb.xtb.eDataType.None
        Me.xtbAddress3.DateMask = "dd-MMM-yyyy"
        Me.xtbAddress3.DecimalPlaces = CType(0, Short)
        Me.xtbAddress3.DefaultText = ""
        Me.xtbAddress3.DisabledColor = System.Drawing.Color.FromArgb(CType(CType(221, Byte), Integer), CType(CType(221, Byte), Integer), CType(CType(221, Byte), Integer))
        Me.xtbAddress3.Editable = True
        Me.xtbAddress3.FieldName = ""
        Me.xtbAddress3.Font = New System.Drawing.Font("Microsoft Sans Serif", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.xtbAddress3.ForeColor = System.Drawing.Color.Gray
        Me.xtbAddress3.GotFocusColor = System.Drawing.Color.FromArgb(CType(CType(192, Byte), Integer), CType(CType(255, Byte), Integer), CType(CType(255, Byte), Integer))
        Me.xtbAddress3.Location = New System.Drawing.Point(402, 332)
        Me.xtbAddress3.LockedColor = System.Drawing.Color.FromArgb(CType(CType(190, Byte), Integer), CType(CType(222, Byte), Integer), CType(CType(223, Byte), Integer))
        Me.xtbAddress3.LockedForeColor = System.Drawing.Color.FromArgb(CType(CType(0, Byte), Integer), CType(CType(0, Byte), Integer), CType(CType(255, Byte), Integer))
        Me.xtbAddress3.LostFocusColor = System.Drawing.Color.FromArgb(CType(CType(220, Byte), Integer), CType(CType(240, Byte), Integer), CType(CType(255, Byte), Integer))
        Me.xtbAddress3.MaintainState = True
        Me.xtbAddress3.MaxLength = 50
        Me.xtbAddress3.MustFillColor = System.Drawing.Color.FromArgb(CType(CType(191, Byte), Integer), CType(CType(227, Byte), Integer), CType(CType(247, Byte), Integer))
        Me.xtbAddress3.Name = "xtbAddress3"
        Me.xtbAddress3.Persist = False
        Me.xtbAddress3.RangeMax = 0
        Me.xtbAddress3.RangeMin = 0
        Me.xtbAddress3.Required = False
        Me.xtbAddress3.SaveData = True
        Me.xtbAddress3.Size = New System.Drawing.Size(228, 20)
        Me.xtbAddress3.TabIndex = 56
        Me.xtbAddress3.TabOnReturnKey = True
        Me.xtbAddress3.ValidData = True
        Me.xtbAddress3.ValidKeys = ""
        Me.xtbAddress3.ValidKeysData = Nothing
        '
        'xtbCity
        '
        Me.xtbCity.Alignment = 0
        Me.xtbCity.AllowNegative = False
        Me.xtbCity.AllowSpaces = True
        Me.xtbCity.AllowSplChars = False
        Me.xtbCity.Appearance = 0
        Me.xtbCity.AssocCtl = ""
        Me.xtbCity.BackColor = System.Drawing.Color.FromArgb(CType(CType(191, Byte), Integer), CType(CType(227, Byte), Integer), CType(CType(247, Byte), Integer))
        Me.xtbCity.BorderStyle1 = 1
        Me.xtbCity.CaseType = xtb.xtb.eCaseType.All_CAPS
        Me.xtbCity.DataType = xtb.xtb.eDataType.AlphaNumeric
        Me.xtbCity.DateMask = "dd-MMM-yyyy"
        Me.xtbCity.DecimalPlaces = CType(0, Short)
        Me.xtbCity.DefaultText = ""
        Me.xtbCity.DisabledColor = System.Drawing.Color.FromArgb(CType(CType(221, Byte), Integer), CType(CType(221, Byte), Integer), CType(CType(221, Byte), Integer))
        Me.xtbCity.Editable = True
        Me.xtbCity.FieldName = "City"
        Me.xtbCity.Font = New System.Drawing.Font("Microsoft Sans Serif", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.xtbCity.ForeColor = System.Drawing.Color.Gray
        Me.xtbCity.GotFocusColor = System.Drawing.Color.FromArgb(CType(CType(192, Byte), Integer), CType(CType(255, Byte), Integer), CType(CType(255, Byte), Integer))
        Me.xtbCity.Location = New System.Drawing.Point(402, 358)
        Me.xtbCity.LockedColor = System.Drawing.Color.FromArgb(CType(CType(190, Byte), Integer), CType(CType(222, Byte), Integer), CType(CType(223, Byte), Integer))
        Me.xtbCity.LockedForeColor = System.Drawing.Color.FromArgb(CType(CType(0, Byte), Integer), CType(CType(0, Byte), Integer), CType(CType(255, Byte), Integer))
        Me.xtbCity.LostFocusColor = System.Drawing.Color.FromArgb(CType(CType(220, Byte), Integer), CType(CType(240, Byte), Integer), CType(CType(255, Byte), Integer))
        Me.xtbCity.MaintainState = True
        Me.xtbCity.MaxLength = 20
        Me.xtbCity.MustFillColor = System.Drawing.Color.FromArgb(CType(CType(191, Byte), Integer), CType(CType(227, Byte), Integer), CType(CType(247, Byte), Integer))
        Me.xtbCity.Name = "xtbCity"
        Me.xtbCity.Persist = False
        Me.xtbCity.RangeMax = 0
        Me.xtbCity.RangeMin = 0
        Me.xtbCity.Required = False
        Me.xtbCity.SaveData = True
        Me.xtbCity.Size = New System.Drawing.Size(150, 20)
        Me.xtbCity.TabIndex = 58
        Me.xtbCity.TabOnReturnKey = True
        Me.xtbCity.Tag = "*"
        Me.xtbCity.ValidData = True
        Me.xtbCity.ValidKeys = ""
        Me.xtbCity.ValidKeysData = Nothing
        '
        'cmbState
        '
        Me.cmbState.AutoCompleteMode = System.Windows.Forms.AutoCompleteMode.SuggestAppend
        Me.cmbState.AutoCompleteSource = System.Windows.Forms.AutoCompleteSource.ListItems
        Me.cmbState.Font = New System.Drawing.Font("Tahoma", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.cmbState.FormattingEnabled = True
        Me.cmbState.Items.AddRange(New Object() {"Gujarat", "Maharashtra", "Andhra Pradesh", "TamilNadu"})
        Me.cmbState.Location = New System.Drawing.Point(402, 384)
        Me.cmbState.Name = "cmbState"
        Me.cmbState.Size = New System.Drawing.Size(150, 21)
        Me.cmbState.TabIndex = 60
        Me.cmbState.Tag = "*"
        '
        'xtbPinCode
        '
        Me.xtbPinCode.Alignment = 0
        Me.xtbPinCode.AllowNegative = False
        Me.xtbPinCode.AllowSpaces = False
        Me.xtbPinCode.AllowSplChars = False
        Me.xtbPinCode.Appearance = 0
        Me.xtbPinCode.AssocCtl = ""
        Me.xtbPinCode.BackColor = System.Drawing.Color.FromArgb(CType(CType(191, Byte), Integer), CType(CType(227, Byte), Integer), CType(CType(247, Byte), Integer))
        Me.xtbPinCode.BorderStyle1 = 1
        Me.xtbPinCode.CaseType = xtb.xtb.eCaseType.Normal_Text
        Me.xtbPinCode.DataType = xtb.xtb.eDataType.Integar
        Me.xtbPinCode.DateMask = "dd-MMM-yyyy"
        Me.xtbPinCode.DecimalPlaces = CType(0, Short)
        Me.xtbPinCode.DefaultText = ""
        Me.xtbPinCode.DisabledColor = System.Drawing.Color.FromArgb(CType(CType(221, Byte), Integer), CType(CType(221, Byte), Integer), CType(CType(221, Byte), Integer))
        Me.xtbPinCode.Editable = True
        Me.xtbPinCode.FieldName = "PinCode"
        Me.xtbPinCode.Font = New System.Drawing.Font("Microsoft Sans Serif", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.xtbPinCode.ForeColor = System.Drawing.Color.Gray
        Me.xtbPinCode.GotFocusColor = System.Drawing.Color.FromArgb(CType(CType(192, Byte), Integer), CType(CType(255, Byte), Integer), CType(CType(255, Byte), Integer))
        Me.xtbPinCode.Location = New System.Drawing.Point(402, 412)
        Me.xtbPinCode.LockedColor = System.Drawing.Color.FromArgb(CType(CType(190, Byte), Integer), CType(CType(222, Byte), Integer), CType(CType(223, Byte), Integer))
        Me.xtbPinCode.LockedForeColor = System.Drawing.Color.FromArgb(CType(CType(0, Byte), Integer), CType(CType(0, Byte), Integer), CType(CType(255, Byte), Integer))
        Me.xtbPinCode.LostFocusColor = System.Drawing.Color.FromArgb(CType(CType(220, Byte), Integer), CType(CType(240, Byte), Integer), CType(CType(255, Byte), Integer))
        Me.xtbPinCode.MaintainState = True
        Me.xtbPinCode.MaxLength = 6
        Me.xtbPinCode.MustFillColor = System.Drawing.Color.FromArgb(CType(CType(191, Byte), Integer), CType(CType(227, Byte), Integer), CType(CType(247, Byte), Integer))
        Me.xtbPinCode.Name = "xtbPinCode"
        Me.xtbPinCode.Persist = False
        Me.xtbPinCode.RangeMax = 0
        Me.xtbPinCode.RangeMin = 0
        Me.xtbPinCode.Required = False
        Me.xtbPinCode.SaveData = True
        Me.xtbPinCode.Size = New System.Drawing.Size(150, 20)
        Me.xtbPinCode.TabIndex = 62
        Me.xtbPinCode.TabOnReturnKey = True
        Me.xtbPinCode.Tag = "*"
        Me.xtbPinCode.TextAlign = System.Windows.Forms.HorizontalAlignment.Right
        Me.xtbPinCode.ValidData = True
        Me.xtbPinCode.ValidKeys = ""
        Me.xtbPinCode.ValidKeysData = Nothing
        '
        'grpExch
        '
        Me.grpExch.Controls.Add(Me.chkExhCommodity)
        Me.grpExch.Controls.Add(Me.chkExchEquity)
        Me.grpExch.Location = New System.Drawing.Point(661, 283)
        Me.grpExch.Name = "grpExch"
        Me.grpExch.Size = New System.Drawing.Size(150, 66)
        Me.grpExch.TabIndex = 66
        Me.grpExch.TabStop = False
        Me.grpExch.Visible = False
        '
        'chkExhCommodity
        '
        Me.chkExhCommodity.AutoSize = True
        Me.chkExhCommodity.Font = New System.Drawing.Font("Tahoma", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.chkExhCommodity.Location = New System.Drawing.Point(6, 33)
        Me.chkExhCommodity.Name = "chkExhCommodity"
        Me.chkExhCommodity.Size = New System.Drawing.Size(84, 17)
        Me.chkExhCommodity.TabIndex = 1
        Me.chkExhCommodity.Text = "NCDEX/MCX"
        Me.chkExhCommodity.UseVisualStyleBackColor = True
        '
        'chkExchEquity
        '
        Me.chkExchEquity.AutoSize = True
        Me.chkExchEquity.Font = New System.Drawing.Font("Tahoma", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.chkExchEquity.Location = New System.Drawing.Point(6, 12)
        Me.chkExchEquity.Name = "chkExchEquity"
        Me.chkExchEquity.Size = New System.Drawing.Size(108, 17)
        Me.chkExchEquity.TabIndex = 0
        Me.chkExchEquity.Text = "NSE/BSE/NSE-FO"
        Me.chkExchEquity.UseVisualStyleBackColor = True
        '
        'GroupBox1
        '
        Me.GroupBox1.Controls.Add(Me.radOffline)
        Me.GroupBox1.Controls.Add(Me.radOnline)
        Me.GroupBox1.Location = New System.Drawing.Point(402, 198)
        Me.GroupBox1.Name = "GroupBox1"
        Me.GroupBox1.Size = New System.Drawing.Size(150, 64)
        Me.GroupBox1.TabIndex = 50
        Me.GroupBox1.TabStop = False
        '
        'radOffline
        '
        Me.radOffline.AutoSize = True
        Me.radOffline.Checked = True
        Me.radOffline.Font = New System.Drawing.Font("Tahoma", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.radOffline.Location = New System.Drawing.Point(6, 36)
        Me.radOffline.Name = "radOffline"
        Me.radOffline.Size = New System.Drawing.Size(67, 17)
        Me.radOffline.TabIndex = 1
        Me.radOffline.TabStop = True
        Me.radOffline.Text = "OFFLINE"
        Me.radOffline.UseVisualStyleBackColor = True
        '
        'radOnline
        '
        Me.radOnline.AutoSize = True
        Me.radOnline.Font = New System.Drawing.Font("Tahoma", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.radOnline.Location = New System.Drawing.Point(6, 13)
        Me.radOnline.Name = "radOnline"
        Me.radOnline.Size = New System.Drawing.Size(62, 17)
        Me.radOnline.TabIndex = 0
        Me.radOnline.Text = "ONLINE"
        Me.radOnline.UseVisualStyleBackColor = True
        '
        'Panel1
        '
        Me.Panel1.BackColor = System.Drawing.Color.DarkCyan
        Me.Panel1.Location = New System.Drawing.Point(3, 22)
        Me.Panel1.Name = "Panel1"
        Me.Panel1.Size = New System.Drawing.Size(978, 10)
        Me.Panel1.TabIndex = 1
        '
        'chkLAS
        '
        Me.chkLAS.AutoSize = True
        Me.chkLAS.Font = New System.Drawing.Font("Tahoma", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.chkLAS.Location = New System.Drawing.Point(717, 247)
        Me.chkLAS.Name = "chkLAS"
        Me.chkLAS.Size = New System.Drawing.Size(44, 17)
        Me.chkLAS.TabIndex = 64
        Me.chkLAS.Text = "LAS"
        Me.chkLAS.UseVisualStyleBackColor = True
        Me.chkLAS.Visible = False
        '
        'chkDP
        '
        Me.chkDP.AutoSize = True
        Me.chkDP.Font = New System.Drawing.Font("Tahoma", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.chkDP.Location = New System.Drawing.Point(666, 247)
        Me.chkDP.Name = "chkDP"
        Me.chkDP.Size = New System.Drawing.Size(39, 17)
        Me.chkDP.TabIndex = 63
        Me.chkDP.Text = "DP"
        Me.chkDP.UseVisualStyleBackColor = True
        Me.chkDP.Visible = False
        '
        'chkfamily
        '
        Me.chkfamily.AutoSize = True
        Me.chkfamily.Font = New System.Drawing.Font("Microsoft Sans Serif", 8.25!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.chkfamily.Location = New System.Drawing.Point(573, 37)
        Me.chkfamily.Name = "chkfamily"
        Me.chkfamily.Size = New System.Drawing.Size(214, 17)
        Me.chkfamily.TabIndex = 4
        Me.chkfamily.Text = "Check if account exists for family"
        Me.chkfamily.UseVisualStyleBackColor = True
        '
        'lblCCode
        '
        Me.lblCCode.AutoSize = True
        Me.lblCCode.Font = New System.Drawing.Font("Tahoma", 8.25!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.lblCCode.Location = New System.Drawing.Point(8, 61)
        Me.lblCCode.Name = "lblCCode"
        Me.lblCCode.Size = New System.Drawing.Size(73, 13)
        Me.lblCCode.TabIndex = 5
        Me.lblCCode.Text = "Client Code:"
        Me.lblCCode.Visible = False
        '
        'lblLName
        '
        Me.lblLName.AutoSize = True
        Me.lblLName.Font = New System.Drawing.Font("Tahoma", 8.25!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.lblLName.Location = New System.Drawing.Point(8, 271)
        Me.lblLName.Name = "lblLName"
        Me.lblLName.Size = New System.Drawing.Size(66, 13)
        Me.lblLName.TabIndex = 23
        Me.lblLName.Text = "Last Name"
        '
        'lblMName
        '
        Me.lblMName.AutoSize = True
        Me.lblMName.Font = New System.Drawing.Font("Tahoma", 8.25!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.lblMName.Location = New System.Drawing.Point(5, 244)
        Me.lblMName.Name = "lblMName"
        Me.lblMName.Size = New System.Drawing.Size(82, 13)
        Me.lblMName.TabIndex = 21
        Me.lblMName.Text = "Middle Name:"
        '
        'lblFirstName
        '
        Me.lblFirstName.AutoSize = True
        Me.lblFirstName.Font = New System.Drawing.Font("Tahoma", 8.25!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.lblFirstName.Location = New System.Drawing.Point(7, 216)
        Me.lblFirstName.Name = "lblFirstName"
        Me.lblFirstName.Size = New System.Drawing.Size(77, 13)
        Me.lblFirstName.TabIndex = 19
        Me.lblFirstName.Tag = ""
        Me.lblFirstName.Text = "First Name*:"
        '
        'lblInitals
        '
        Me.lblInitals.AutoSize = True
        Me.lblInitals.Font = New System.Drawing.Font("Tahoma", 8.25!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.lblInitals.Location = New System.Drawing.Point(7, 187)
        Me.lblInitals.Name = "lblInitals"
        Me.lblInitals.Size = New System.Drawing.Size(53, 13)
        Me.lblInitals.TabIndex = 16
        Me.lblInitals.Text = "Initials*"
        '
        'lblDKitNo
        '
        Me.lblDKitNo.AutoSize = True
        Me.lblDKitNo.Font = New System.Drawing.Font("Tahoma", 8.25!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.lblDKitNo.Location = New System.Drawing.Point(387, 87)
        Me.lblDKitNo.Name = "lblDKitNo"
        Me.lblDKitNo.Size = New System.Drawing.Size(60, 13)
        Me.lblDKitNo.TabIndex = 11
        Me.lblDKitNo.Text = "DP Kit No."
        Me.lblDKitNo.Visible = False
        '
        'lblCkitNo
        '
        Me.lblCkitNo.AutoSize = True
        Me.lblCkitNo.Font = New System.Drawing.Font("Tahoma", 8.25!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.lblCkitNo.Location = New System.Drawing.Point(182, 87)
        Me.lblCkitNo.Name = "lblCkitNo"
        Me.lblCkitNo.Size = New System.Drawing.Size(110, 13)
        Me.lblCkitNo.TabIndex = 9
        Me.lblCkitNo.Text = "Commodity Kit No."
        Me.lblCkitNo.Visible = False
        '
        'lblExchng
        '
        Me.lblExchng.AutoSize = True
        Me.lblExchng.Font = New System.Drawing.Font("Tahoma", 8.25!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.lblExchng.Location = New System.Drawing.Point(663, 266)
        Me.lblExchng.Name = "lblExchng"
        Me.lblExchng.Size = New System.Drawing.Size(68, 13)
        Me.lblExchng.TabIndex = 65
        Me.lblExchng.Text = "Exchange*"
        Me.lblExchng.Visible = False
        '
        'lblAccTypeDetails
        '
        Me.lblAccTypeDetails.AutoSize = True
        Me.lblAccTypeDetails.Font = New System.Drawing.Font("Tahoma", 8.25!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.lblAccTypeDetails.Location = New System.Drawing.Point(7, 113)
        Me.lblAccTypeDetails.Name = "lblAccTypeDetails"
        Me.lblAccTypeDetails.Size = New System.Drawing.Size(192, 13)
    End Sub


End Class
End Namespace
