Namespace xHawkEyeClient
Partial Class frmKitAcceptReject
    Inherits System.Windows.Forms.Form

    'NOTE: The following procedure is required by the Windows Form Designer
    'It can be modified using the Windows Form Designer.  
    'Do not modify it using the code editor.
    <System.Diagnostics.DebuggerStepThrough()> _
    Private Sub InitializeComponentPart4()
        '
        'chkApprEq
        '
        Me.chkApprEq.Location = New System.Drawing.Point(5, 23)
        Me.chkApprEq.Name = "chkApprEq"
        Me.chkApprEq.Size = New System.Drawing.Size(56, 17)
        Me.chkApprEq.TabIndex = 0
        Me.chkApprEq.Text = "Equity"
        Me.chkApprEq.UseVisualStyleBackColor = True
        '
        'lblCKitNo
        '
        Me.lblCKitNo.AutoSize = True
        Me.lblCKitNo.Font = New System.Drawing.Font("Tahoma", 8.25!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.lblCKitNo.Location = New System.Drawing.Point(522, 98)
        Me.lblCKitNo.Name = "lblCKitNo"
        Me.lblCKitNo.Size = New System.Drawing.Size(110, 13)
        Me.lblCKitNo.TabIndex = 12
        Me.lblCKitNo.Text = "Commodity Kit No:"
        '
        'lblBranchCode
        '
        Me.lblBranchCode.AutoSize = True
        Me.lblBranchCode.Font = New System.Drawing.Font("Tahoma", 8.25!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.lblBranchCode.Location = New System.Drawing.Point(584, 40)
        Me.lblBranchCode.Name = "lblBranchCode"
        Me.lblBranchCode.Size = New System.Drawing.Size(80, 13)
        Me.lblBranchCode.TabIndex = 10
        Me.lblBranchCode.Text = "Branch Code:"
        '
        'lblEKitNo
        '
        Me.lblEKitNo.AutoSize = True
        Me.lblEKitNo.Font = New System.Drawing.Font("Tahoma", 8.25!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.lblEKitNo.Location = New System.Drawing.Point(522, 69)
        Me.lblEKitNo.Name = "lblEKitNo"
        Me.lblEKitNo.Size = New System.Drawing.Size(80, 13)
        Me.lblEKitNo.TabIndex = 10
        Me.lblEKitNo.Text = "Equity Kit No:"
        '
        'xtbCKitNo
        '
        Me.xtbCKitNo.Alignment = xtb.xtb.HorizontalAlignment.Left
        Me.xtbCKitNo.AllowNegative = False
        Me.xtbCKitNo.AllowSpaces = False
        Me.xtbCKitNo.AllowSplChars = False
        Me.xtbCKitNo.Appearance = xtb.xtb.Appear.Flat
        Me.xtbCKitNo.AssocCtl = ""
        Me.xtbCKitNo.BackColor = System.Drawing.Color.FromArgb(CType(CType(191, Byte), Integer), CType(CType(227, Byte), Integer), CType(CType(247, Byte), Integer))
        Me.xtbCKitNo.BorderStyle1 = xtb.xtb.ExBorderStyle.Inset
        Me.xtbCKitNo.CaseType = xtb.xtb.eCaseType.UPPERCASE
        Me.xtbCKitNo.DataType = xtb.xtb.eDataType.AllChars
        Me.xtbCKitNo.DateMask = "dd-MMM-yyyy"
        Me.xtbCKitNo.DecimalPlaces = CType(0, Short)
        Me.xtbCKitNo.DefaultText = ""
        Me.xtbCKitNo.DisabledColor = System.Drawing.Color.FromArgb(CType(CType(221, Byte), Integer), CType(CType(221, Byte), Integer), CType(CType(221, Byte), Integer))
        Me.xtbCKitNo.Editable = True
        Me.xtbCKitNo.FieldName = ""
        Me.xtbCKitNo.Font = New System.Drawing.Font("Tahoma", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.xtbCKitNo.ForeColor = System.Drawing.Color.Gray
        Me.xtbCKitNo.GotFocusColor = System.Drawing.Color.FromArgb(CType(CType(192, Byte), Integer), CType(CType(255, Byte), Integer), CType(CType(255, Byte), Integer))
        Me.xtbCKitNo.Location = New System.Drawing.Point(649, 95)
        Me.xtbCKitNo.LockedColor = System.Drawing.Color.FromArgb(CType(CType(190, Byte), Integer), CType(CType(222, Byte), Integer), CType(CType(223, Byte), Integer))
        Me.xtbCKitNo.LockedForeColor = System.Drawing.Color.FromArgb(CType(CType(0, Byte), Integer), CType(CType(0, Byte), Integer), CType(CType(255, Byte), Integer))
        Me.xtbCKitNo.LostFocusColor = System.Drawing.Color.FromArgb(CType(CType(220, Byte), Integer), CType(CType(240, Byte), Integer), CType(CType(255, Byte), Integer))
        Me.xtbCKitNo.MaintainState = True
        Me.xtbCKitNo.MaxLength = 10
        Me.xtbCKitNo.MustFillColor = System.Drawing.Color.FromArgb(CType(CType(191, Byte), Integer), CType(CType(227, Byte), Integer), CType(CType(247, Byte), Integer))
        Me.xtbCKitNo.Name = "xtbCKitNo"
        Me.xtbCKitNo.Persist = False
        Me.xtbCKitNo.RangeMax = 0.0R
        Me.xtbCKitNo.RangeMin = 0.0R
        Me.xtbCKitNo.Required = False
        Me.xtbCKitNo.SaveData = True
        Me.xtbCKitNo.Size = New System.Drawing.Size(150, 21)
        Me.xtbCKitNo.TabIndex = 13
        Me.xtbCKitNo.TabOnReturnKey = True
        Me.xtbCKitNo.TextAlign = System.Windows.Forms.HorizontalAlignment.Right
        Me.xtbCKitNo.ValidData = True
        Me.xtbCKitNo.ValidKeys = ""
        Me.xtbCKitNo.ValidKeysData = Nothing
        '
        'xtbEKitNo
        '
        Me.xtbEKitNo.Alignment = xtb.xtb.HorizontalAlignment.Left
        Me.xtbEKitNo.AllowNegative = False
        Me.xtbEKitNo.AllowSpaces = False
        Me.xtbEKitNo.AllowSplChars = False
        Me.xtbEKitNo.Appearance = xtb.xtb.Appear.Flat
        Me.xtbEKitNo.AssocCtl = ""
        Me.xtbEKitNo.BackColor = System.Drawing.Color.FromArgb(CType(CType(191, Byte), Integer), CType(CType(227, Byte), Integer), CType(CType(247, Byte), Integer))
        Me.xtbEKitNo.BorderStyle1 = xtb.xtb.ExBorderStyle.Inset
        Me.xtbEKitNo.CaseType = xtb.xtb.eCaseType.UPPERCASE
        Me.xtbEKitNo.DataType = xtb.xtb.eDataType.AllChars
        Me.xtbEKitNo.DateMask = "dd-MMM-yyyy"
        Me.xtbEKitNo.DecimalPlaces = CType(0, Short)
        Me.xtbEKitNo.DefaultText = ""
        Me.xtbEKitNo.DisabledColor = System.Drawing.Color.FromArgb(CType(CType(221, Byte), Integer), CType(CType(221, Byte), Integer), CType(CType(221, Byte), Integer))
        Me.xtbEKitNo.Editable = True
        Me.xtbEKitNo.FieldName = ""
        Me.xtbEKitNo.Font = New System.Drawing.Font("Tahoma", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.xtbEKitNo.ForeColor = System.Drawing.Color.Gray
        Me.xtbEKitNo.GotFocusColor = System.Drawing.Color.FromArgb(CType(CType(192, Byte), Integer), CType(CType(255, Byte), Integer), CType(CType(255, Byte), Integer))
        Me.xtbEKitNo.Location = New System.Drawing.Point(649, 67)
        Me.xtbEKitNo.LockedColor = System.Drawing.Color.FromArgb(CType(CType(190, Byte), Integer), CType(CType(222, Byte), Integer), CType(CType(223, Byte), Integer))
        Me.xtbEKitNo.LockedForeColor = System.Drawing.Color.FromArgb(CType(CType(0, Byte), Integer), CType(CType(0, Byte), Integer), CType(CType(255, Byte), Integer))
        Me.xtbEKitNo.LostFocusColor = System.Drawing.Color.FromArgb(CType(CType(220, Byte), Integer), CType(CType(240, Byte), Integer), CType(CType(255, Byte), Integer))
        Me.xtbEKitNo.MaintainState = True
        Me.xtbEKitNo.MaxLength = 10
        Me.xtbEKitNo.MustFillColor = System.Drawing.Color.FromArgb(CType(CType(191, Byte), Integer), CType(CType(227, Byte), Integer), CType(CType(247, Byte), Integer))
        Me.xtbEKitNo.Name = "xtbEKitNo"
        Me.xtbEKitNo.Persist = False
        Me.xtbEKitNo.RangeMax = 0.0R
        Me.xtbEKitNo.RangeMin = 0.0R
        Me.xtbEKitNo.Required = False
        Me.xtbEKitNo.SaveData = True
        Me.xtbEKitNo.Size = New System.Drawing.Size(150, 21)
        Me.xtbEKitNo.TabIndex = 11
        Me.xtbEKitNo.TabOnReturnKey = True
        Me.xtbEKitNo.TextAlign = System.Windows.Forms.HorizontalAlignment.Right
        Me.xtbEKitNo.ValidData = True
        Me.xtbEKitNo.ValidKeys = ""
        Me.xtbEKitNo.ValidKeysData = Nothing
        '
        'btnEdit
        '
        Me.btnEdit.Font = New System.Drawing.Font("Tahoma", 8.25!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.btnEdit.Location = New System.Drawing.Point(360, 67)
        Me.btnEdit.Name = "btnEdit"
        Me.btnEdit.Size = New System.Drawing.Size(75, 23)
        Me.btnEdit.TabIndex = 9
        Me.btnEdit.Text = "Edit"
        Me.btnEdit.UseVisualStyleBackColor = True
        '
        'lblCommodity
        '
        Me.lblCommodity.AutoSize = True
        Me.lblCommodity.BorderStyle = System.Windows.Forms.BorderStyle.Fixed3D
        Me.lblCommodity.Font = New System.Drawing.Font("Tahoma", 9.0!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.lblCommodity.Location = New System.Drawing.Point(446, 39)
        Me.lblCommodity.Name = "lblCommodity"
        Me.lblCommodity.Size = New System.Drawing.Size(79, 16)
        Me.lblCommodity.TabIndex = 5
        Me.lblCommodity.Text = "Commodity"
        '
        'lblEquity
        '
        Me.lblEquity.AutoSize = True
        Me.lblEquity.BorderStyle = System.Windows.Forms.BorderStyle.Fixed3D
        Me.lblEquity.Font = New System.Drawing.Font("Tahoma", 9.0!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.lblEquity.Location = New System.Drawing.Point(389, 39)
        Me.lblEquity.Name = "lblEquity"
        Me.lblEquity.Size = New System.Drawing.Size(48, 16)
        Me.lblEquity.TabIndex = 4
        Me.lblEquity.Text = "Equity"
        '
        'lblLName
        '
        Me.lblLName.AutoSize = True
        Me.lblLName.Font = New System.Drawing.Font("Tahoma", 8.25!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.lblLName.Location = New System.Drawing.Point(11, 254)
        Me.lblLName.Name = "lblLName"
        Me.lblLName.Size = New System.Drawing.Size(66, 13)
        Me.lblLName.TabIndex = 24
        Me.lblLName.Text = "Last Name"
        '
        'lblMName
        '
        Me.lblMName.AutoSize = True
        Me.lblMName.Font = New System.Drawing.Font("Tahoma", 8.25!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.lblMName.Location = New System.Drawing.Point(11, 227)
        Me.lblMName.Name = "lblMName"
        Me.lblMName.Size = New System.Drawing.Size(82, 13)
        Me.lblMName.TabIndex = 22
        Me.lblMName.Text = "Middle Name:"
        '
        'lblFirstName
        '
        Me.lblFirstName.AutoSize = True
        Me.lblFirstName.Font = New System.Drawing.Font("Tahoma", 8.25!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.lblFirstName.Location = New System.Drawing.Point(10, 197)
        Me.lblFirstName.Name = "lblFirstName"
        Me.lblFirstName.Size = New System.Drawing.Size(77, 13)
        Me.lblFirstName.TabIndex = 20
        Me.lblFirstName.Text = "First Name*:"
        '
        'xtbLastName
        '
        Me.xtbLastName.Alignment = xtb.xtb.HorizontalAlignment.Left
        Me.xtbLastName.AllowNegative = False
        Me.xtbLastName.AllowSpaces = True
        Me.xtbLastName.AllowSplChars = False
        Me.xtbLastName.Appearance = xtb.xtb.Appear.Flat
        Me.xtbLastName.AssocCtl = ""
        Me.xtbLastName.BackColor = System.Drawing.Color.FromArgb(CType(CType(191, Byte), Integer), CType(CType(227, Byte), Integer), CType(CType(247, Byte), Integer))
        Me.xtbLastName.BorderStyle1 = xtb.xtb.ExBorderStyle.Inset
        Me.xtbLastName.CaseType = xtb.xtb.eCaseType.PROPERCASE
        Me.xtbLastName.DataType = xtb.xtb.eDataType.AllChars
        Me.xtbLastName.DateMask = "dd-MMM-yyyy"
        Me.xtbLastName.DecimalPlaces = CType(0, Short)
        Me.xtbLastName.DefaultText = ""
        Me.xtbLastName.DisabledColor = System.Drawing.Color.FromArgb(CType(CType(221, Byte), Integer), CType(CType(221, Byte), Integer), CType(CType(221, Byte), Integer))
        Me.xtbLastName.Editable = True
        Me.xtbLastName.FieldName = "Client Name"
        Me.xtbLastName.Font = New System.Drawing.Font("Tahoma", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.xtbLastName.ForeColor = System.Drawing.Color.Gray
        Me.xtbLastName.GotFocusColor = System.Drawing.Color.FromArgb(CType(CType(192, Byte), Integer), CType(CType(255, Byte), Integer), CType(CType(255, Byte), Integer))
        Me.xtbLastName.Location = New System.Drawing.Point(116, 255)
        Me.xtbLastName.LockedColor = System.Drawing.Color.FromArgb(CType(CType(190, Byte), Integer), CType(CType(222, Byte), Integer), CType(CType(223, Byte), Integer))
        Me.xtbLastName.LockedForeColor = System.Drawing.Color.FromArgb(CType(CType(0, Byte), Integer), CType(CType(0, Byte), Integer), CType(CType(255, Byte), Integer))
        Me.xtbLastName.LostFocusColor = System.Drawing.Color.FromArgb(CType(CType(220, Byte), Integer), CType(CType(240, Byte), Integer), CType(CType(255, Byte), Integer))
        Me.xtbLastName.MaintainState = True
        Me.xtbLastName.MaxLength = 100
        Me.xtbLastName.MustFillColor = System.Drawing.Color.FromArgb(CType(CType(191, Byte), Integer), CType(CType(227, Byte), Integer), CType(CType(247, Byte), Integer))
        Me.xtbLastName.Name = "xtbLastName"
        Me.xtbLastName.Persist = False
        Me.xtbLastName.RangeMax = 0.0R
        Me.xtbLastName.RangeMin = 0.0R
        Me.xtbLastName.Required = False
        Me.xtbLastName.SaveData = True
        Me.xtbLastName.Size = New System.Drawing.Size(171, 21)
        Me.xtbLastName.TabIndex = 25
        Me.xtbLastName.TabOnReturnKey = True
        Me.xtbLastName.Tag = ""
        Me.xtbLastName.ValidData = True
        Me.xtbLastName.ValidKeys = ""
        Me.xtbLastName.ValidKeysData = Nothing
        '
        'xtbMiddleName
        '
        Me.xtbMiddleName.Alignment = xtb.xtb.HorizontalAlignment.Left
        Me.xtbMiddleName.AllowNegative = False
        Me.xtbMiddleName.AllowSpaces = True
        Me.xtbMiddleName.AllowSplChars = False
        Me.xtbMiddleName.Appearance = xtb.xtb.Appear.Flat
        Me.xtbMiddleName.AssocCtl = ""
        Me.xtbMiddleName.BackColor = System.Drawing.Color.FromArgb(CType(CType(191, Byte), Integer), CType(CType(227, Byte), Integer), CType(CType(247, Byte), Integer))
        Me.xtbMiddleName.BorderStyle1 = xtb.xtb.ExBorderStyle.Inset
        Me.xtbMiddleName.CaseType = xtb.xtb.eCaseType.PROPERCASE
        Me.xtbMiddleName.DataType = xtb.xtb.eDataType.AllChars
        Me.xtbMiddleName.DateMask = "dd-MMM-yyyy"
        Me.xtbMiddleName.DecimalPlaces = CType(0, Short)
        Me.xtbMiddleName.DefaultText = ""
        Me.xtbMiddleName.DisabledColor = System.Drawing.Color.FromArgb(CType(CType(221, Byte), Integer), CType(CType(221, Byte), Integer), CType(CType(221, Byte), Integer))
        Me.xtbMiddleName.Editable = True
        Me.xtbMiddleName.FieldName = "Client Name"
        Me.xtbMiddleName.Font = New System.Drawing.Font("Tahoma", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.xtbMiddleName.ForeColor = System.Drawing.Color.Gray
        Me.xtbMiddleName.GotFocusColor = System.Drawing.Color.FromArgb(CType(CType(192, Byte), Integer), CType(CType(255, Byte), Integer), CType(CType(255, Byte), Integer))
        Me.xtbMiddleName.Location = New System.Drawing.Point(116, 227)
        Me.xtbMiddleName.LockedColor = System.Drawing.Color.FromArgb(CType(CType(190, Byte), Integer), CType(CType(222, Byte), Integer), CType(CType(223, Byte), Integer))
        Me.xtbMiddleName.LockedForeColor = System.Drawing.Color.FromArgb(CType(CType(0, Byte), Integer), CType(CType(0, Byte), Integer), CType(CType(255, Byte), Integer))
        Me.xtbMiddleName.LostFocusColor = System.Drawing.Color.FromArgb(CType(CType(220, Byte), Integer), CType(CType(240, Byte), Integer), CType(CType(255, Byte), Integer))
        Me.xtbMiddleName.MaintainState = True
        Me.xtbMiddleName.MaxLength = 100
        Me.xtbMiddleName.MustFillColor = System.Drawing.Color.FromArgb(CType(CType(191, Byte), Integer), CType(CType(227, Byte), Integer), CType(CType(247, Byte), Integer))
        Me.xtbMiddleName.Name = "xtbMiddleName"
        Me.xtbMiddleName.Persist = False
        Me.xtbMiddleName.RangeMax = 0.0R
        Me.xtbMiddleName.RangeMin = 0.0R
        Me.xtbMiddleName.Required = False
        Me.xtbMiddleName.SaveData = True
        Me.xtbMiddleName.Size = New System.Drawing.Size(171, 21)
        Me.xtbMiddleName.TabIndex = 23
        Me.xtbMiddleName.TabOnReturnKey = True
        Me.xtbMiddleName.Tag = ""
        Me.xtbMiddleName.ValidData = True
        Me.xtbMiddleName.ValidKeys = ""
        Me.xtbMiddleName.ValidKeysData = Nothing
        '
        'lblInitials
        '
        Me.lblInitials.AutoSize = True
        Me.lblInitials.Font = New System.Drawing.Font("Tahoma", 8.25!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.lblInitials.Location = New System.Drawing.Point(10, 166)
        Me.lblInitials.Name = "lblInitials"
        Me.lblInitials.Size = New System.Drawing.Size(46, 13)
        Me.lblInitials.TabIndex = 18
        Me.lblInitials.Text = "Initials"
        '
        'cmbInitials
        '
        Me.cmbInitials.DisplayMember = "1"
        Me.cmbInitials.DropDownStyle = System.Windows.Forms.ComboBoxStyle.DropDownList
        Me.cmbInitials.Font = New System.Drawing.Font("Tahoma", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.cmbInitials.ForeColor = System.Drawing.SystemColors.ActiveCaption
        Me.cmbInitials.FormattingEnabled = True
        Me.cmbInitials.Items.AddRange(New Object() {"MR.", "MRS.", "Ms."})
        Me.cmbInitials.Location = New System.Drawing.Point(116, 167)
        Me.cmbInitials.Name = "cmbInitials"
        Me.cmbInitials.Size = New System.Drawing.Size(76, 21)
        Me.cmbInitials.TabIndex = 19
        Me.cmbInitials.ValueMember = "1"
        '
        'xtbFirstName
        '
        Me.xtbFirstName.Alignment = xtb.xtb.HorizontalAlignment.Left
        Me.xtbFirstName.AllowNegative = False
        Me.xtbFirstName.AllowSpaces = True
        Me.xtbFirstName.AllowSplChars = False
        Me.xtbFirstName.Appearance = xtb.xtb.Appear.Flat
        Me.xtbFirstName.AssocCtl = ""
        Me.xtbFirstName.BackColor = System.Drawing.Color.FromArgb(CType(CType(191, Byte), Integer), CType(CType(227, Byte), Integer), CType(CType(247, Byte), Integer))
        Me.xtbFirstName.BorderStyle1 = xtb.xtb.ExBorderStyle.Inset
        Me.xtbFirstName.CaseType = xtb.xtb.eCaseType.PROPERCASE
        Me.xtbFirstName.DataType = xtb.xtb.eDataType.AllChars
        Me.xtbFirstName.DateMask = "dd-MMM-yyyy"
        Me.xtbFirstName.DecimalPlaces = CType(0, Short)
        Me.xtbFirstName.DefaultText = ""
        Me.xtbFirstName.DisabledColor = System.Drawing.Color.FromArgb(CType(CType(221, Byte), Integer), CType(CType(221, Byte), Integer), CType(CType(221, Byte), Integer))
        Me.xtbFirstName.Editable = True
        Me.xtbFirstName.FieldName = "Client Name"
        Me.xtbFirstName.Font = New System.Drawing.Font("Tahoma", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.xtbFirstName.ForeColor = System.Drawing.Color.Gray
        Me.xtbFirstName.GotFocusColor = System.Drawing.Color.FromArgb(CType(CType(192, Byte), Integer), CType(CType(255, Byte), Integer), CType(CType(255, Byte), Integer))
        Me.xtbFirstName.Location = New System.Drawing.Point(116, 198)
        Me.xtbFirstName.LockedColor = System.Drawing.Color.FromArgb(CType(CType(190, Byte), Integer), CType(CType(222, Byte), Integer), CType(CType(223, Byte), Integer))
        Me.xtbFirstName.LockedForeColor = System.Drawing.Color.FromArgb(CType(CType(0, Byte), Integer), CType(CType(0, Byte), Integer), CType(CType(255, Byte), Integer))
        Me.xtbFirstName.LostFocusColor = System.Drawing.Color.FromArgb(CType(CType(220, Byte), Integer), CType(CType(240, Byte), Integer), CType(CType(255, Byte), Integer))
        Me.xtbFirstName.MaintainState = True
        Me.xtbFirstName.MaxLength = 100
        Me.xtbFirstName.MustFillColor = System.Drawing.Color.FromArgb(CType(CType(191, Byte), Integer), CType(CType(227, Byte), Integer), CType(CType(247, Byte), Integer))
        Me.xtbFirstName.Name = "xtbFirstName"
        Me.xtbFirstName.Persist = False
        Me.xtbFirstName.RangeMax = 0.0R
        Me.xtbFirstName.RangeMin = 0.0R
        Me.xtbFirstName.Required = False
        Me.xtbFirstName.SaveData = True
        Me.xtbFirstName.Size = New System.Drawing.Size(171, 21)
        Me.xtbFirstName.TabIndex = 21
        Me.xtbFirstName.TabOnReturnKey = True
        Me.xtbFirstName.Tag = "*"
        Me.xtbFirstName.ValidData = True
        Me.xtbFirstName.ValidKeys = ""
        Me.xtbFirstName.ValidKeysData = Nothing
        '
        'lblClientName
        '
        Me.lblClientName.AutoSize = True
        Me.lblClientName.Font = New System.Drawing.Font("Tahoma", 8.25!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.lblClientName.Location = New System.Drawing.Point(114, 147)
        Me.lblClientName.Name = "lblClientName"
        Me.lblClientName.Size = New System.Drawing.Size(81, 13)
        Me.lblClientName.TabIndex = 17
        Me.lblClientName.Text = "Client Name*"
        '
        'btnView
        '
        Me.btnView.Font = New System.Drawing.Font("Tahoma", 8.25!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.btnView.Location = New System.Drawing.Point(280, 67)
        Me.btnView.Name = "btnView"
        Me.btnView.Size = New System.Drawing.Size(75, 23)
        Me.btnView.TabIndex = 8
        Me.btnView.Text = "Verify"
        Me.btnView.UseVisualStyleBackColor = True
        '
        'xtbRefNo
        '
        Me.xtbRefNo.Alignment = xtb.xtb.HorizontalAlignment.Left
        Me.xtbRefNo.AllowNegative = False
        Me.xtbRefNo.AllowSpaces = False
        Me.xtbRefNo.AllowSplChars = False
        Me.xtbRefNo.Appearance = xtb.xtb.Appear.Flat
        Me.xtbRefNo.AssocCtl = ""
        Me.xtbRefNo.BackColor = System.Drawing.Color.FromArgb(CType(CType(191, Byte), Integer), CType(CType(227, Byte), Integer), CType(CType(247, Byte), Integer))
        Me.xtbRefNo.BorderStyle1 = xtb.xtb.ExBorderStyle.Inset
        Me.xtbRefNo.CaseType = xtb.xtb.eCaseType.UPPERCASE
        Me.xtbRefNo.DataType = xtb.xtb.eDataType.AllChars
        Me.xtbRefNo.DateMask = "dd-MMM-yyyy"
        Me.xtbRefNo.DecimalPlaces = CType(0, Short)
        Me.xtbRefNo.DefaultText = ""
        Me.xtbRefNo.DisabledColor = System.Drawing.Color.FromArgb(CType(CType(221, Byte), Integer), CType(CType(221, Byte), Integer), CType(CType(221, Byte), Integer))
        Me.xtbRefNo.Editable = True
        Me.xtbRefNo.FieldName = ""
        Me.xtbRefNo.Font = New System.Drawing.Font("Tahoma", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.xtbRefNo.ForeColor = System.Drawing.Color.Gray
        Me.xtbRefNo.GotFocusColor = System.Drawing.Color.FromArgb(CType(CType(192, Byte), Integer), CType(CType(255, Byte), Integer), CType(CType(255, Byte), Integer))
        Me.xtbRefNo.Location = New System.Drawing.Point(116, 67)
        Me.xtbRefNo.LockedColor = System.Drawing.Color.FromArgb(CType(CType(190, Byte), Integer), CType(CType(222, Byte), Integer), CType(CType(223, Byte), Integer))
        Me.xtbRefNo.LockedForeColor = System.Drawing.Color.FromArgb(CType(CType(0, Byte), Integer), CType(CType(0, Byte), Integer), CType(CType(255, Byte), Integer))
        Me.xtbRefNo.LostFocusColor = System.Drawing.Color.FromArgb(CType(CType(220, Byte), Integer), CType(CType(240, Byte), Integer), CType(CType(255, Byte), Integer))
        Me.xtbRefNo.MaintainState = True
        Me.xtbRefNo.MaxLength = 30
        Me.xtbRefNo.MustFillColor = System.Drawing.Color.FromArgb(CType(CType(191, Byte), Integer), CType(CType(227, Byte), Integer), CType(CType(247, Byte), Integer))
        Me.xtbRefNo.Name = "xtbRefNo"
        Me.xtbRefNo.Persist = False
        Me.xtbRefNo.RangeMax = 0.0R
        Me.xtbRefNo.RangeMin = 0.0R
        Me.xtbRefNo.Required = False
        Me.xtbRefNo.SaveData = True
        Me.xtbRefNo.Size = New System.Drawing.Size(150, 21)
        Me.xtbRefNo.TabIndex = 7
        Me.xtbRefNo.TabOnReturnKey = True
        Me.xtbRefNo.TextAlign = System.Windows.Forms.HorizontalAlignment.Right
        Me.xtbRefNo.ValidData = True
        Me.xtbRefNo.ValidKeys = ""
        Me.xtbRefNo.ValidKeysData = Nothing
        '
        'lblRefNo
        '
        Me.lblRefNo.AutoSize = True
        Me.lblRefNo.Font = New System.Drawing.Font("Tahoma", 8.25!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.lblRefNo.Location = New System.Drawing.Point(7, 67)
        Me.lblRefNo.Name = "lblRefNo"
        Me.lblRefNo.Size = New System.Drawing.Size(46, 13)
        Me.lblRefNo.TabIndex = 6
        Me.lblRefNo.Text = "Ref No:"
        '
        'xtbPinCode
        '
        Me.xtbPinCode.Alignment = xtb.xtb.HorizontalAlignment.Left
        Me.xtbPinCode.AllowNegative = False
        Me.xtbPinCode.AllowSpaces = False
        Me.xtbPinCode.AllowSplChars = False
        Me.xtbPinCode.Appearance = xtb.xtb.Appear.Flat
        Me.xtbPinCode.AssocCtl = ""
        Me.xtbPinCode.BackColor = System.Drawing.Color.FromArgb(CType(CType(191, Byte), Integer), CType(CType(227, Byte), Integer), CType(CType(247, Byte), Integer))
        Me.xtbPinCode.BorderStyle1 = xtb.xtb.ExBorderStyle.Inset
        Me.xtbPinCode.CaseType = xtb.xtb.eCaseType.NONE
        Me.xtbPinCode.DataType = xtb.xtb.eDataType.[Integer]
        Me.xtbPinCode.DateMask = "dd-MMM-yyyy"
        Me.xtbPinCode.DecimalPlaces = CType(0, Short)
        Me.xtbPinCode.DefaultText = ""
        Me.xtbPinCode.DisabledColor = System.Drawing.Color.FromArgb(CType(CType(221, Byte), Integer), CType(CType(221, Byte), Integer), CType(CType(221, Byte), Integer))
        Me.xtbPinCode.Editable = True
        Me.xtbPinCode.FieldName = "PinCode"
        Me.xtbPinCode.Font = New System.Drawing.Font("Tahoma", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.xtbPinCode.ForeColor = System.Drawing.Color.Gray
        Me.xtbPinCode.GotFocusColor = System.Drawing.Color.FromArgb(CType(CType(192, Byte), Integer), CType(CType(255, Byte), Integer), CType(CType(255, Byte), Integer))
        Me.xtbPinCode.Location = New System.Drawing.Point(419, 425)
        Me.xtbPinCode.LockedColor = System.Drawing.Color.FromArgb(CType(CType(190, Byte), Integer), CType(CType(222, Byte), Integer), CType(CType(223, Byte), Integer))
        Me.xtbPinCode.LockedForeColor = System.Drawing.Color.FromArgb(CType(CType(0, Byte), Integer), CType(CType(0, Byte), Integer), CType(CType(255, Byte), Integer))
        Me.xtbPinCode.LostFocusColor = System.Drawing.Color.FromArgb(CType(CType(220, Byte), Integer), CType(CType(240, Byte), Integer), CType(CType(255, Byte), Integer))
        Me.xtbPinCode.MaintainState = True
        Me.xtbPinCode.MaxLength = 6
        Me.xtbPinCode.MustFillColor = System.Drawing.Color.FromArgb(CType(CType(191, Byte), Integer), CType(CType(227, Byte), Integer), CType(CType(247, Byte), Integer))
        Me.xtbPinCode.Name = "xtbPinCode"
        Me.xtbPinCode.Persist = False
        Me.xtbPinCode.RangeMax = 0.0R
        Me.xtbPinCode.RangeMin = 0.0R
        Me.xtbPinCode.Required = False
        Me.xtbPinCode.SaveData = True
        Me.xtbPinCode.Size = New System.Drawing.Size(150, 21)
        Me.xtbPinCode.TabIndex = 61
        Me.xtbPinCode.TabOnReturnKey = True
        Me.xtbPinCode.Tag = "*"
        Me.xtbPinCode.TextAlign = System.Windows.Forms.HorizontalAlignment.Right
        Me.xtbPinCode.ValidData = True
        Me.xtbPinCode.ValidKeys = ""
        Me.xtbPinCode.ValidKeysData = Nothing
        '
        'grpStatus
        '
        Me.grpStatus.Controls.Add(Me.radOffline)
        Me.grpStatus.Controls.Add(Me.radOnline)
        Me.grpStatus.Location = New System.Drawing.Point(419, 206)
        Me.grpStatus.Name = "grpStatus"
        Me.grpStatus.Size = New System.Drawing.Size(150, 64)
        Me.grpStatus.TabIndex = 49
        Me.grpStatus.TabStop = False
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
        'dtpDate
        '
        Me.dtpDate.CustomFormat = "dd-MMM-yyyy"
        Me.dtpDate.Font = New System.Drawing.Font("Tahoma", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.dtpDate.Format = System.Windows.Forms.DateTimePickerFormat.Custom
        Me.dtpDate.Location = New System.Drawing.Point(419, 179)
        Me.dtpDate.MinDate = New Date(1900, 1, 1, 0, 0, 0, 0)
        Me.dtpDate.Name = "dtpDate"
        Me.dtpDate.Size = New System.Drawing.Size(150, 21)
        Me.dtpDate.TabIndex = 47
        Me.dtpDate.Value = New Date(2008, 5, 20, 0, 0, 0, 0)
        '
        'Panel1
        '
        Me.Panel1.BackColor = System.Drawing.Color.DarkCyan
        Me.Panel1.Location = New System.Drawing.Point(3, 22)
        Me.Panel1.Name = "Panel1"
        Me.Panel1.Size = New System.Drawing.Size(978, 10)
        Me.Panel1.TabIndex = 1
        '
        'xtbAddress2
        '
        Me.xtbAddress2.Alignment = xtb.xtb.HorizontalAlignment.Left
        Me.xtbAddress2.AllowNegative = False
        Me.xtbAddress2.AllowSpaces = True
        Me.xtbAddress2.AllowSplChars = False
        Me.xtbAddress2.Appearance = xtb.xtb.Appear.Flat
        Me.xtbAddress2.AssocCtl = ""
        Me.xtbAddress2.BackColor = System.Drawing.Color.FromArgb(CType(CType(191, Byte), Integer), CType(CType(227, Byte), Integer), CType(CType(247, Byte), Integer))
        Me.xtbAddress2.BorderStyle1 = xtb.xtb.ExBorderStyle.Inset
        Me.xtbAddress2.CaseType = xtb.xtb.eCaseType.PROPERCASE
        Me.xtbAddress2.DataType = xtb.xtb.eDataType.AllCharsWithSpace
        Me.xtbAddress2.DateMask = "dd-MMM-yyyy"
        Me.xtbAddress2.DecimalPlaces = CType(0, Short)
        Me.xtbAddress2.DefaultText = ""
        Me.xtbAddress2.DisabledColor = System.Drawing.Color.FromArgb(CType(CType(221, Byte), Integer), CType(CType(221, Byte), Integer), CType(CType(221, Byte), Integer))
        Me.xtbAddress2.Editable = True
        Me.xtbAddress2.FieldName = ""
        Me.xtbAddress2.Font = New System.Drawing.Font("Tahoma", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.xtbAddress2.ForeColor = System.Drawing.Color.Gray
        Me.xtbAddress2.GotFocusColor = System.Drawing.Color.FromArgb(CType(CType(192, Byte), Integer), CType(CType(255, Byte), Integer), CType(CType(255, Byte), Integer))
        Me.xtbAddress2.Location = New System.Drawing.Point(419, 307)
        Me.xtbAddress2.LockedColor = System.Drawing.Color.FromArgb(CType(CType(190, Byte), Integer), CType(CType(222, Byte), Integer), CType(CType(223, Byte), Integer))
        Me.xtbAddress2.LockedForeColor = System.Drawing.Color.FromArgb(CType(CType(0, Byte), Integer), CType(CType(0, Byte), Integer), CType(CType(255, Byte), Integer))
        Me.xtbAddress2.LostFocusColor = System.Drawing.Color.FromArgb(CType(CType(220, Byte), Integer), CType(CType(240, Byte), Integer), CType(CType(255, Byte), Integer))
        Me.xtbAddress2.MaintainState = True
        Me.xtbAddress2.MaxLength = 50
        Me.xtbAddress2.MustFillColor = System.Drawing.Color.FromArgb(CType(CType(191, Byte), Integer), CType(CType(227, Byte), Integer), CType(CType(247, Byte), Integer))
        Me.xtbAddress2.Name = "xtbAddress2"
        Me.xtbAddress2.Persist = False
        Me.xtbAddress2.RangeMax = 0.0R
        Me.xtbAddress2.RangeMin = 0.0R
        Me.xtbAddress2.Required = False
        Me.xtbAddress2.SaveData = True
        Me.xtbAddress2.Size = New System.Drawing.Size(228, 21)
        Me.xtbAddress2.TabIndex = 53
        Me.xtbAddress2.TabOnReturnKey = True
        Me.xtbAddress2.ValidData = True
        Me.xtbAddress2.ValidKeys = ""
        Me.xtbAddress2.ValidKeysData = Nothing
        '
        'xtbAddress1
        '
        Me.xtbAddress1.Alignment = xtb.xtb.HorizontalAlignment.Left
        Me.xtbAddress1.AllowNegative = False
        Me.xtbAddress1.AllowSpaces = True
        Me.xtbAddress1.AllowSplChars = False
        Me.xtbAddress1.Appearance = xtb.xtb.Appear.Flat
        Me.xtbAddress1.AssocCtl = ""
        Me.xtbAddress1.BackColor = System.Drawing.Color.FromArgb(CType(CType(191, Byte), Integer), CType(CType(227, Byte), Integer), CType(CType(247, Byte), Integer))
        Me.xtbAddress1.BorderStyle1 = xtb.xtb.ExBorderStyle.Inset
        Me.xtbAddress1.CaseType = xtb.xtb.eCaseType.PROPERCASE
        Me.xtbAddress1.DataType = xtb.xtb.eDataType.AllCharsWithSpace
        Me.xtbAddress1.DateMask = "dd-MMM-yyyy"
        Me.xtbAddress1.DecimalPlaces = CType(0, Short)
        Me.xtbAddress1.DefaultText = ""
        Me.xtbAddress1.DisabledColor = System.Drawing.Color.FromArgb(CType(CType(221, Byte), Integer), CType(CType(221, Byte), Integer), CType(CType(221, Byte), Integer))
        Me.xtbAddress1.Editable = True
        Me.xtbAddress1.FieldName = "Address"
        Me.xtbAddress1.Font = New System.Drawing.Font("Tahoma", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.xtbAddress1.ForeColor = System.Drawing.Color.Gray
        Me.xtbAddress1.GotFocusColor = System.Drawing.Color.FromArgb(CType(CType(192, Byte), Integer), CType(CType(255, Byte), Integer), CType(CType(255, Byte), Integer))
        Me.xtbAddress1.Location = New System.Drawing.Point(419, 278)
        Me.xtbAddress1.LockedColor = System.Drawing.Color.FromArgb(CType(CType(190, Byte), Integer), CType(CType(222, Byte), Integer), CType(CType(223, Byte), Integer))
        Me.xtbAddress1.LockedForeColor = System.Drawing.Color.FromArgb(CType(CType(0, Byte), Integer), CType(CType(0, Byte), Integer), CType(CType(255, Byte), Integer))
        Me.xtbAddress1.LostFocusColor = System.Drawing.Color.FromArgb(CType(CType(220, Byte), Integer), CType(CType(240, Byte), Integer), CType(CType(255, Byte), Integer))
        Me.xtbAddress1.MaintainState = True
        Me.xtbAddress1.MaxLength = 50
        Me.xtbAddress1.MustFillColor = System.Drawing.Color.FromArgb(CType(CType(191, Byte), Integer), CType(CType(227, Byte), Integer), CType(CType(247, Byte), Integer))
        Me.xtbAddress1.Name = "xtbAddress1"
        Me.xtbAddress1.Persist = False
        Me.xtbAddress1.RangeMax = 0.0R
        Me.xtbAddress1.RangeMin = 0.0R
        Me.xtbAddress1.Required = False
        Me.xtbAddress1.SaveData = True
        Me.xtbAddress1.Size = New System.Drawing.Size(228, 21)
        Me.xtbAddress1.TabIndex = 51
        Me.xtbAddress1.TabOnReturnKey = True
        Me.xtbAddress1.Tag = "*"
        Me.xtbAddress1.ValidData = True
        Me.xtbAddress1.ValidKeys = ""
        Me.xtbAddress1.ValidKeysData = Nothing
        '
        'xtbFaxNo
        '
        Me.xtbFaxNo.Alignment = xtb.xtb.HorizontalAlignment.Left
        Me.xtbFaxNo.AllowNegative = False
        Me.xtbFaxNo.AllowSpaces = False
        Me.xtbFaxNo.AllowSplChars = False
        Me.xtbFaxNo.Appearance = xtb.xtb.Appear.Flat
        Me.xtbFaxNo.AssocCtl = ""
        Me.xtbFaxNo.BackColor = System.Drawing.Color.FromArgb(CType(CType(191, Byte), Integer), CType(CType(227, Byte), Integer), CType(CType(247, Byte), Integer))
        Me.xtbFaxNo.BorderStyle1 = xtb.xtb.ExBorderStyle.Inset
        Me.xtbFaxNo.CaseType = xtb.xtb.eCaseType.NONE
        Me.xtbFaxNo.DataType = xtb.xtb.eDataType.[Integer]
        Me.xtbFaxNo.DateMask = "dd-MMM-yyyy"
        Me.xtbFaxNo.DecimalPlaces = CType(0, Short)
        Me.xtbFaxNo.DefaultText = ""
        Me.xtbFaxNo.DisabledColor = System.Drawing.Color.FromArgb(CType(CType(221, Byte), Integer), CType(CType(221, Byte), Integer), CType(CType(221, Byte), Integer))
        Me.xtbFaxNo.Editable = True
        Me.xtbFaxNo.FieldName = ""
        Me.xtbFaxNo.Font = New System.Drawing.Font("Tahoma", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.xtbFaxNo.ForeColor = System.Drawing.Color.Gray
        Me.xtbFaxNo.GotFocusColor = System.Drawing.Color.FromArgb(CType(CType(192, Byte), Integer), CType(CType(255, Byte), Integer), CType(CType(255, Byte), Integer))
        Me.xtbFaxNo.Location = New System.Drawing.Point(419, 150)
        Me.xtbFaxNo.LockedColor = System.Drawing.Color.FromArgb(CType(CType(190, Byte), Integer), CType(CType(222, Byte), Integer), CType(CType(223, Byte), Integer))
        Me.xtbFaxNo.LockedForeColor = System.Drawing.Color.FromArgb(CType(CType(0, Byte), Integer), CType(CType(0, Byte), Integer), CType(CType(255, Byte), Integer))
        Me.xtbFaxNo.LostFocusColor = System.Drawing.Color.FromArgb(CType(CType(220, Byte), Integer), CType(CType(240, Byte), Integer), CType(CType(255, Byte), Integer))
        Me.xtbFaxNo.MaintainState = True
        Me.xtbFaxNo.MaxLength = 15
        Me.xtbFaxNo.MustFillColor = System.Drawing.Color.FromArgb(CType(CType(191, Byte), Integer), CType(CType(227, Byte), Integer), CType(CType(247, Byte), Integer))
        Me.xtbFaxNo.Name = "xtbFaxNo"
        Me.xtbFaxNo.Persist = False
        Me.xtbFaxNo.RangeMax = 0.0R
        Me.xtbFaxNo.RangeMin = 0.0R
        Me.xtbFaxNo.Required = False
        Me.xtbFaxNo.SaveData = True
        Me.xtbFaxNo.Size = New System.Drawing.Size(150, 21)
        Me.xtbFaxNo.TabIndex = 45
        Me.xtbFaxNo.TabOnReturnKey = True
        Me.xtbFaxNo.TextAlign = System.Windows.Forms.HorizontalAlignment.Right
        Me.xtbFaxNo.ValidData = True
        Me.xtbFaxNo.ValidKeys = ""
        Me.xtbFaxNo.ValidKeysData = Nothing
        '
        'xtbMobNo
        '
        Me.xtbMobNo.Alignment = xtb.xtb.HorizontalAlignment.Left
        Me.xtbMobNo.AllowNegative = False
        Me.xtbMobNo.AllowSpaces = False
        Me.xtbMobNo.AllowSplChars = False
        Me.xtbMobNo.Appearance = xtb.xtb.Appear.Flat
        Me.xtbMobNo.AssocCtl = ""
        Me.xtbMobNo.BackColor = System.Drawing.Color.FromArgb(CType(CType(191, Byte), Integer), CType(CType(227, Byte), Integer), CType(CType(247, Byte), Integer))
        Me.xtbMobNo.BorderStyle1 = xtb.xtb.ExBorderStyle.Inset
        Me.xtbMobNo.CaseType = xtb.xtb.eCaseType.NONE
        Me.xtbMobNo.DataType = xtb.xtb.eDataType.[Integer]
        Me.xtbMobNo.DateMask = "dd-MMM-yyyy"
        Me.xtbMobNo.DecimalPlaces = CType(0, Short)
        Me.xtbMobNo.DefaultText = ""
        Me.xtbMobNo.DisabledColor = System.Drawing.Color.FromArgb(CType(CType(221, Byte), Integer), CType(CType(221, Byte), Integer), CType(CType(221, Byte), Integer))
        Me.xtbMobNo.Editable = True
        Me.xtbMobNo.FieldName = ""
        Me.xtbMobNo.Font = New System.Drawing.Font("Tahoma", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.xtbMobNo.ForeColor = System.Drawing.Color.Gray
        Me.xtbMobNo.GotFocusColor = System.Drawing.Color.FromArgb(CType(CType(192, Byte), Integer), CType(CType(255, Byte), Integer), CType(CType(255, Byte), Integer))
        Me.xtbMobNo.Location = New System.Drawing.Point(419, 121)
        Me.xtbMobNo.LockedColor = System.Drawing.Color.FromArgb(CType(CType(190, Byte), Integer), CType(CType(222, Byte), Integer), CType(CType(223, Byte), Integer))
        Me.xtbMobNo.LockedForeColor = System.Drawing.Color.FromArgb(CType(CType(0, Byte), Integer), CType(CType(0, Byte), Integer), CType(CType(255, Byte), Integer))
        Me.xtbMobNo.LostFocusColor = System.Drawing.Color.FromArgb(CType(CType(220, Byte), Integer), CType(CType(240, Byte), Integer), CType(CType(255, Byte), Integer))
        Me.xtbMobNo.MaintainState = True
        Me.xtbMobNo.MaxLength = 10
        Me.xtbMobNo.MustFillColor = System.Drawing.Color.FromArgb(CType(CType(191, Byte), Integer), CType(CType(227, Byte), Integer), CType(CType(247, Byte), Integer))
        Me.xtbMobNo.Name = "xtbMobNo"
        Me.xtbMobNo.Persist = False
        Me.xtbMobNo.RangeMax = 0.0R
        Me.xtbMobNo.RangeMin = 1000000000.0R
        Me.xtbMobNo.Required = False
        Me.xtbMobNo.SaveData = True
        Me.xtbMobNo.Size = New System.Drawing.Size(150, 21)
        Me.xtbMobNo.TabIndex = 43
        Me.xtbMobNo.TabOnReturnKey = True
        Me.xtbMobNo.TextAlign = System.Windows.Forms.HorizontalAlignment.Right
        Me.xtbMobNo.ValidData = True
        Me.xtbMobNo.ValidKeys = ""
        Me.xtbMobNo.ValidKeysData = Nothing
        '
        'lblPin
        '
        Me.lblPin.AutoSize = True
        Me.lblPin.Font = New System.Drawing.Font("Tahoma", 8.25!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.lblPin.Location = New System.Drawing.Point(329, 425)
        Me.lblPin.Name = "lblPin"
        Me.lblPin.Size = New System.Drawing.Size(58, 13)
        Me.lblPin.TabIndex = 60
        Me.lblPin.Text = "Pincode*"
        '
        'lblState
        '
        Me.lblState.AutoSize = True
        Me.lblState.Font = New System.Drawing.Font("Tahoma", 8.25!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.lblState.Location = New System.Drawing.Point(329, 394)
        Me.lblState.Name = "lblState"
        Me.lblState.Size = New System.Drawing.Size(45, 13)
        Me.lblState.TabIndex = 58
        Me.lblState.Text = "State*"
        '
        'lblCity
        '
        Me.lblCity.AutoSize = True
        Me.lblCity.Font = New System.Drawing.Font("Tahoma", 8.25!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.lblCity.Location = New System.Drawing.Point(329, 365)
        Me.lblCity.Name = "lblCity"
        Me.lblCity.Size = New System.Drawing.Size(36, 13)
        Me.lblCity.TabIndex = 56
        Me.lblCity.Text = "City*"
        '
        'lblAddr3
        '
        Me.lblAddr3.AutoSize = True
        Me.lblAddr3.Font = New System.Drawing.Font("Tahoma", 8.25!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.lblAddr3.Location = New System.Drawing.Point(329, 335)
        Me.lblAddr3.Name = "lblAddr3"
        Me.lblAddr3.Size = New System.Drawing.Size(63, 13)
        Me.lblAddr3.TabIndex = 54
        Me.lblAddr3.Text = "Address 3"
        '
        'lblAddr2
        '
        Me.lblAddr2.AutoSize = True
        Me.lblAddr2.Font = New System.Drawing.Font("Tahoma", 8.25!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.lblAddr2.Location = New System.Drawing.Point(329, 307)
        Me.lblAddr2.Name = "lblAddr2"
        Me.lblAddr2.Size = New System.Drawing.Size(63, 13)
        Me.lblAddr2.TabIndex = 52
        Me.lblAddr2.Text = "Address 2"
        '
        'tbClientBankDetails
        '
        Me.tbClientBankDetails.Controls.Add(Me.btnBank_Previous)
        Me.tbClientBankDetails.Controls.Add(Me.GroupBox2)
        Me.tbClientBankDetails.Location = New System.Drawing.Point(4, 22)
        Me.tbClientBankDetails.Name = "tbClientBankDetails"
        Me.tbClientBankDetails.Size = New System.Drawing.Size(870, 588)
        Me.tbClientBankDetails.TabIndex = 4
        Me.tbClientBankDetails.Text = "Bank Details"
        Me.tbClientBankDetails.UseVisualStyleBackColor = True
        '
        'btnBank_Previous
        '
        Me.btnBank_Previous.Location = New System.Drawing.Point(786, 363)
        Me.btnBank_Previous.Name = "btnBank_Previous"
        Me.btnBank_Previous.Size = New System.Drawing.Size(75, 23)
        Me.btnBank_Previous.TabIndex = 37
        Me.btnBank_Previous.Text = "Previous"
        Me.btnBank_Previous.UseVisualStyleBackColor = True
        '
        'GroupBox2
        '
        Me.GroupBox2.Controls.Add(Me.grpBankDetails_Comm)
        Me.GroupBox2.Controls.Add(Me.grpBankDetails_Equity)
        Me.GroupBox2.Controls.Add(Me.chkNmdChq)
        Me.GroupBox2.Controls.Add(Me.chkBankProof)
        Me.GroupBox2.Controls.Add(Me.chkUniCommodities)
        Me.GroupBox2.Controls.Add(Me.chkBnkPass)
        Me.GroupBox2.Controls.Add(Me.cmbBnkName)
        Me.GroupBox2.Controls.Add(Me.chkBnkStatement)
        Me.GroupBox2.Controls.Add(Me.xtbBnkAccNo)
        Me.GroupBox2.Controls.Add(Me.chkUniconCheque)
        Me.GroupBox2.Controls.Add(Me.lblDiffCheque)
        Me.GroupBox2.Controls.Add(Me.lblAccountTyp)
        Me.GroupBox2.Controls.Add(Me.lblBankName)
        Me.GroupBox2.Controls.Add(Me.cmbAccTyp)
        Me.GroupBox2.Controls.Add(Me.lblBnkAccNo)
        Me.GroupBox2.Location = New System.Drawing.Point(5, 3)
        Me.GroupBox2.Name = "GroupBox2"
        Me.GroupBox2.Size = New System.Drawing.Size(865, 342)
        Me.GroupBox2.TabIndex = 6
        Me.GroupBox2.TabStop = False
        Me.GroupBox2.Text = "Client Bank Details"
        '
        'grpBankDetails_Comm
        '
        Me.grpBankDetails_Comm.Controls.Add(Me.cmbCompAccNo_Com)
        Me.grpBankDetails_Comm.Controls.Add(Me.xtbBankAccNoC)
        Me.grpBankDetails_Comm.Controls.Add(Me.chkChequeDetailC)
        Me.grpBankDetails_Comm.Controls.Add(Me.cmbCompDetails_Com)
        Me.grpBankDetails_Comm.Controls.Add(Me.lblBnkNC)
        Me.grpBankDetails_Comm.Controls.Add(Me.lblBnkAccNC)
        Me.grpBankDetails_Comm.Controls.Add(Me.Label37)
        Me.grpBankDetails_Comm.Controls.Add(Me.lblChqC)
        Me.grpBankDetails_Comm.Controls.Add(Me.xtbAmountC)
        Me.grpBankDetails_Comm.Controls.Add(Me.lblAmtC)
        Me.grpBankDetails_Comm.Controls.Add(Me.Label38)
        Me.grpBankDetails_Comm.Controls.Add(Me.cmbBankNameC)
        Me.grpBankDetails_Comm.Controls.Add(Me.xtbChqNoC)
        Me.grpBankDetails_Comm.Controls.Add(Me.lblIssDC)
        Me.grpBankDetails_Comm.Controls.Add(Me.dtpIssDateC)
        Me.grpBankDetails_Comm.Location = New System.Drawing.Point(8, 223)
        Me.grpBankDetails_Comm.Name = "grpBankDetails_Comm"
        Me.grpBankDetails_Comm.Size = New System.Drawing.Size(808, 101)
        Me.grpBankDetails_Comm.TabIndex = 36
        Me.grpBankDetails_Comm.TabStop = False
        Me.grpBankDetails_Comm.Text = "Commodity"
        '
        'cmbCompAccNo_Com
        '
        Me.cmbCompAccNo_Com.BackColor = System.Drawing.Color.FromArgb(CType(CType(191, Byte), Integer), CType(CType(227, Byte), Integer), CType(CType(247, Byte), Integer))
        Me.cmbCompAccNo_Com.DropDownStyle = System.Windows.Forms.ComboBoxStyle.DropDownList
        Me.cmbCompAccNo_Com.FormattingEnabled = True
        Me.cmbCompAccNo_Com.Location = New System.Drawing.Point(318, 69)
        Me.cmbCompAccNo_Com.Name = "cmbCompAccNo_Com"
        Me.cmbCompAccNo_Com.Size = New System.Drawing.Size(180, 21)
        Me.cmbCompAccNo_Com.TabIndex = 38
        Me.cmbCompAccNo_Com.Tag = "Company Bank Acc.No"
        '
        'cmbCompDetails_Com
        '
        Me.cmbCompDetails_Com.BackColor = System.Drawing.Color.FromArgb(CType(CType(191, Byte), Integer), CType(CType(227, Byte), Integer), CType(CType(247, Byte), Integer))
        Me.cmbCompDetails_Com.DropDownStyle = System.Windows.Forms.ComboBoxStyle.DropDownList
        Me.cmbCompDetails_Com.FormattingEnabled = True
        Me.cmbCompDetails_Com.Location = New System.Drawing.Point(122, 70)
        Me.cmbCompDetails_Com.Name = "cmbCompDetails_Com"
        Me.cmbCompDetails_Com.Size = New System.Drawing.Size(186, 21)
        Me.cmbCompDetails_Com.TabIndex = 36
        Me.cmbCompDetails_Com.Tag = "Company Bank Name"
        '
        'Label37
        '
        Me.Label37.AutoSize = True
        Me.Label37.Location = New System.Drawing.Point(315, 53)
        Me.Label37.Name = "Label37"
        Me.Label37.Size = New System.Drawing.Size(115, 13)
        Me.Label37.TabIndex = 37
        Me.Label37.Text = "Company Bank A/C No"
        '
        'Label38
        '
        Me.Label38.AutoSize = True
        Me.Label38.Location = New System.Drawing.Point(124, 53)
        Me.Label38.Name = "Label38"
        Me.Label38.Size = New System.Drawing.Size(108, 13)
        Me.Label38.TabIndex = 35
        Me.Label38.Text = "Company Bank Name"
        '
        'grpBankDetails_Equity
        '
        Me.grpBankDetails_Equity.Controls.Add(Me.cmbCompAccNo_Eq)
        Me.grpBankDetails_Equity.Controls.Add(Me.cmbbankName)
        Me.grpBankDetails_Equity.Controls.Add(Me.cmbCompDetails_eq)
        Me.grpBankDetails_Equity.Controls.Add(Me.chkChequeDetail)
        Me.grpBankDetails_Equity.Controls.Add(Me.lblBankNm)
        Me.grpBankDetails_Equity.Controls.Add(Me.Label7)
        Me.grpBankDetails_Equity.Controls.Add(Me.lblBankacno)
        Me.grpBankDetails_Equity.Controls.Add(Me.lblChequeNo)
        Me.grpBankDetails_Equity.Controls.Add(Me.lblAmount)
        Me.grpBankDetails_Equity.Controls.Add(Me.lblChqIssDt)
        Me.grpBankDetails_Equity.Controls.Add(Me.dtpChqIss)
        Me.grpBankDetails_Equity.Controls.Add(Me.Label25)
        Me.grpBankDetails_Equity.Controls.Add(Me.xtbBankAccno)
        Me.grpBankDetails_Equity.Controls.Add(Me.xtbChequeNo)
        Me.grpBankDetails_Equity.Controls.Add(Me.xtbAmount)
        Me.grpBankDetails_Equity.Location = New System.Drawing.Point(8, 116)
        Me.grpBankDetails_Equity.Name = "grpBankDetails_Equity"
        Me.grpBankDetails_Equity.Size = New System.Drawing.Size(808, 101)
        Me.grpBankDetails_Equity.TabIndex = 35
        Me.grpBankDetails_Equity.TabStop = False
        Me.grpBankDetails_Equity.Text = "Equity"
        '
        'cmbCompAccNo_Eq
        '
        Me.cmbCompAccNo_Eq.BackColor = System.Drawing.Color.FromArgb(CType(CType(191, Byte), Integer), CType(CType(227, Byte), Integer), CType(CType(247, Byte), Integer))
        Me.cmbCompAccNo_Eq.DropDownStyle = System.Windows.Forms.ComboBoxStyle.DropDownList
        Me.cmbCompAccNo_Eq.FormattingEnabled = True
        Me.cmbCompAccNo_Eq.Location = New System.Drawing.Point(330, 72)
        Me.cmbCompAccNo_Eq.Name = "cmbCompAccNo_Eq"
        Me.cmbCompAccNo_Eq.Size = New System.Drawing.Size(180, 21)
        Me.cmbCompAccNo_Eq.TabIndex = 3
        Me.cmbCompAccNo_Eq.Tag = "Company Bank Acc.No"
        '
        'cmbCompDetails_eq
        '
        Me.cmbCompDetails_eq.BackColor = System.Drawing.Color.FromArgb(CType(CType(191, Byte), Integer), CType(CType(227, Byte), Integer), CType(CType(247, Byte), Integer))
        Me.cmbCompDetails_eq.DropDownStyle = System.Windows.Forms.ComboBoxStyle.DropDownList
        Me.cmbCompDetails_eq.FormattingEnabled = True
        Me.cmbCompDetails_eq.Location = New System.Drawing.Point(130, 73)
        Me.cmbCompDetails_eq.Name = "cmbCompDetails_eq"
        Me.cmbCompDetails_eq.Size = New System.Drawing.Size(186, 21)
        Me.cmbCompDetails_eq.TabIndex = 1
        Me.cmbCompDetails_eq.Tag = "Company Bank Name"
        '
        'Label7
        '
        Me.Label7.AutoSize = True
        Me.Label7.Location = New System.Drawing.Point(327, 56)
        Me.Label7.Name = "Label7"
        Me.Label7.Size = New System.Drawing.Size(115, 13)
        Me.Label7.TabIndex = 2
        Me.Label7.Text = "Company Bank A/C No"
        '
        'Label25
        '
        Me.Label25.AutoSize = True
        Me.Label25.Location = New System.Drawing.Point(133, 56)
        Me.Label25.Name = "Label25"
        Me.Label25.Size = New System.Drawing.Size(108, 13)
        Me.Label25.TabIndex = 0
        Me.Label25.Text = "Company Bank Name"
        '
        'tbcpRejectionReasons
        '
        Me.tbcpRejectionReasons.BackColor = System.Drawing.Color.Azure
        Me.tbcpRejectionReasons.Controls.Add(Me.xtbCommentsC)
        Me.tbcpRejectionReasons.Controls.Add(Me.chklstRejectC)
        Me.tbcpRejectionReasons.Controls.Add(Me.lblCommentsC)
        Me.tbcpRejectionReasons.Controls.Add(Me.lblCriteriaRejection)
        Me.tbcpRejectionReasons.Controls.Add(Me.Label3)
        Me.tbcpRejectionReasons.Controls.Add(Me.xtbComments)
        Me.tbcpRejectionReasons.Controls.Add(Me.chklstReject)
        Me.tbcpRejectionReasons.Controls.Add(Me.lblComments)
        Me.tbcpRejectionReasons.Controls.Add(Me.lblRejectionReason)
        Me.tbcpRejectionReasons.Controls.Add(Me.lblCriteriaForRejection)
        Me.tbcpRejectionReasons.Location = New System.Drawing.Point(4, 22)
        Me.tbcpRejectionReasons.Name = "tbcpRejectionReasons"
        Me.tbcpRejectionReasons.Padding = New System.Windows.Forms.Padding(3)
        Me.tbcpRejectionReasons.Size = New System.Drawing.Size(870, 588)
        Me.tbcpRejectionReasons.TabIndex = 3
        Me.tbcpRejectionReasons.Text = "Rejection"
        Me.tbcpRejectionReasons.UseVisualStyleBackColor = True
        '
        'xtbCommentsC
        '
        Me.xtbCommentsC.Alignment = xtb.xtb.HorizontalAlignment.Left
        Me.xtbCommentsC.AllowNegative = False
        Me.xtbCommentsC.AllowSpaces = True
        Me.xtbCommentsC.AllowSplChars = False
        Me.xtbCommentsC.Appearance = xtb.xtb.Appear.Flat
        Me.xtbCommentsC.AssocCtl = ""
        Me.xtbCommentsC.BackColor = System.Drawing.Color.FromArgb(CType(CType(191, Byte), Integer), CType(CType(227, Byte), Integer), CType(CType(247, Byte), Integer))
        Me.xtbCommentsC.BorderStyle1 = xtb.xtb.ExBorderStyle.Inset
        Me.xtbCommentsC.CaseType = xtb.xtb.eCaseType.NONE
        Me.xtbCommentsC.DataType = xtb.xtb.eDataType.AllChars
        Me.xtbCommentsC.DateMask = "dd-MMM-yyyy"
        Me.xtbCommentsC.DecimalPlaces = CType(0, Short)
        Me.xtbCommentsC.DefaultText = ""
        Me.xtbCommentsC.DisabledColor = System.Drawing.Color.FromArgb(CType(CType(221, Byte), Integer), CType(CType(221, Byte), Integer), CType(CType(221, Byte), Integer))
        Me.xtbCommentsC.Editable = True
        Me.xtbCommentsC.FieldName = ""
        Me.xtbCommentsC.ForeColor = System.Drawing.Color.Gray
        Me.xtbCommentsC.GotFocusColor = System.Drawing.Color.FromArgb(CType(CType(192, Byte), Integer), CType(CType(255, Byte), Integer), CType(CType(255, Byte), Integer))
        Me.xtbCommentsC.Location = New System.Drawing.Point(447, 451)
        Me.xtbCommentsC.LockedColor = System.Drawing.Color.FromArgb(CType(CType(190, Byte), Integer), CType(CType(222, Byte), Integer), CType(CType(223, Byte), Integer))
        Me.xtbCommentsC.LockedForeColor = System.Drawing.Color.FromArgb(CType(CType(0, Byte), Integer), CType(CType(0, Byte), Integer), CType(CType(255, Byte), Integer))
        Me.xtbCommentsC.LostFocusColor = System.Drawing.Color.FromArgb(CType(CType(220, Byte), Integer), CType(CType(240, Byte), Integer), CType(CType(255, Byte), Integer))
        Me.xtbCommentsC.MaintainState = True
        Me.xtbCommentsC.MaxLength = 255
        Me.xtbCommentsC.Multiline = True
        Me.xtbCommentsC.MustFillColor = System.Drawing.Color.FromArgb(CType(CType(191, Byte), Integer), CType(CType(227, Byte), Integer), CType(CType(247, Byte), Integer))
        Me.xtbCommentsC.Name = "xtbCommentsC"
        Me.xtbCommentsC.Persist = False
        Me.xtbCommentsC.RangeMax = 0.0R
        Me.xtbCommentsC.RangeMin = 0.0R
        Me.xtbCommentsC.Required = False
        Me.xtbCommentsC.SaveData = True
        Me.xtbCommentsC.Size = New System.Drawing.Size(279, 82)
        Me.xtbCommentsC.TabIndex = 101
        Me.xtbCommentsC.TabOnReturnKey = True
        Me.xtbCommentsC.ValidData = True
        Me.xtbCommentsC.ValidKeys = ""
        Me.xtbCommentsC.ValidKeysData = Nothing
        Me.xtbCommentsC.Visible = False
        '
        'chklstRejectC
        '
        Me.chklstRejectC.BackColor = System.Drawing.Color.Azure
        Me.chklstRejectC.CheckOnClick = True
        Me.chklstRejectC.FormattingEnabled = True
        Me.chklstRejectC.Location = New System.Drawing.Point(447, 41)
        Me.chklstRejectC.Name = "chklstRejectC"
        Me.chklstRejectC.Size = New System.Drawing.Size(279, 372)
        Me.chklstRejectC.TabIndex = 99
        Me.chklstRejectC.Visible = False
        '
        'lblCommentsC
        '
        Me.lblCommentsC.AutoSize = True
        Me.lblCommentsC.Font = New System.Drawing.Font("Tahoma", 8.25!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.lblCommentsC.Location = New System.Drawing.Point(444, 429)
        Me.lblCommentsC.Name = "lblCommentsC"
        Me.lblCommentsC.Size = New System.Drawing.Size(68, 13)
        Me.lblCommentsC.TabIndex = 100
        Me.lblCommentsC.Text = "Comments"
        Me.lblCommentsC.Visible = False
        '
        'lblCriteriaRejection
        '
        Me.lblCriteriaRejection.AutoSize = True
        Me.lblCriteriaRejection.Font = New System.Drawing.Font("Tahoma", 8.25!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.lblCriteriaRejection.Location = New System.Drawing.Point(444, 25)
        Me.lblCriteriaRejection.Name = "lblCriteriaRejection"
        Me.lblCriteriaRejection.Size = New System.Drawing.Size(195, 13)
        Me.lblCriteriaRejection.TabIndex = 98
        Me.lblCriteriaRejection.Text = "Criteria For Rejection Commodity"
        Me.lblCriteriaRejection.Visible = False
        '
        'Label3
        '
        Me.Label3.AutoSize = True
    End Sub

End Class
End Namespace
