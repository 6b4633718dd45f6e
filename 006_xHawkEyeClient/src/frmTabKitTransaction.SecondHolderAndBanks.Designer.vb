Namespace xHawkEyeClient
Partial Class frmTabKitTransaction
    Inherits System.Windows.Forms.Form

    'NOTE: The following procedure is required by the Windows Form Designer
    'It can be modified using the Windows Form Designer.  
    'Do not modify it using the code editor.
    <System.Diagnostics.DebuggerStepThrough()> _
    Private Sub InitializeComponentPart6()
        '
        'xtbAddress3_SH
        '
        Me.xtbAddress3_SH.Alignment = System.Windows.Forms.HorizontalAlignment.Left
        Me.xtbAddress3_SH.AllowNegative = False
        Me.xtbAddress3_SH.AllowSpaces = True
        Me.xtbAddress3_SH.AllowSplChars = False
        Me.xtbAddress3_SH.Appearance = System.Windows.Forms.Appearance.Normal
        Me.xtbAddress3_SH.AssocCtl = ""
        Me.xtbAddress3_SH.BackColor = System.Drawing.Color.FromArgb(CType(CType(191, Byte), Integer), CType(CType(227, Byte), Integer), CType(CType(247, Byte), Integer))
        Me.xtbAddress3_SH.BorderStyle1 = xtb.xtb.eBorderStyle.FixedSingle
        Me.xtbAddress3_SH.CaseType = xtb.xtb.eCaseType.PropCase
        Me.xtbAddress3_SH.DataType = xtb.xtb.eDataType.AnyString
        Me.xtbAddress3_SH.DateMask = "dd-MMM-yyyy"
        Me.xtbAddress3_SH.DecimalPlaces = CType(0, Short)
        Me.xtbAddress3_SH.DefaultText = ""
        Me.xtbAddress3_SH.DisabledColor = System.Drawing.Color.FromArgb(CType(CType(221, Byte), Integer), CType(CType(221, Byte), Integer), CType(CType(221, Byte), Integer))
        Me.xtbAddress3_SH.Editable = True
        Me.xtbAddress3_SH.FieldName = ""
        Me.xtbAddress3_SH.ForeColor = System.Drawing.Color.Gray
        Me.xtbAddress3_SH.GotFocusColor = System.Drawing.Color.FromArgb(CType(CType(192, Byte), Integer), CType(CType(255, Byte), Integer), CType(CType(255, Byte), Integer))
        Me.xtbAddress3_SH.Location = New System.Drawing.Point(459, 208)
        Me.xtbAddress3_SH.LockedColor = System.Drawing.Color.FromArgb(CType(CType(190, Byte), Integer), CType(CType(222, Byte), Integer), CType(CType(223, Byte), Integer))
        Me.xtbAddress3_SH.LockedForeColor = System.Drawing.Color.FromArgb(CType(CType(0, Byte), Integer), CType(CType(0, Byte), Integer), CType(CType(255, Byte), Integer))
        Me.xtbAddress3_SH.LostFocusColor = System.Drawing.Color.FromArgb(CType(CType(220, Byte), Integer), CType(CType(240, Byte), Integer), CType(CType(255, Byte), Integer))
        Me.xtbAddress3_SH.MaintainState = True
        Me.xtbAddress3_SH.MaxLength = 50
        Me.xtbAddress3_SH.MustFillColor = System.Drawing.Color.FromArgb(CType(CType(191, Byte), Integer), CType(CType(227, Byte), Integer), CType(CType(247, Byte), Integer))
        Me.xtbAddress3_SH.Name = "xtbAddress3_SH"
        Me.xtbAddress3_SH.Persist = False
        Me.xtbAddress3_SH.RangeMax = 0.0R
        Me.xtbAddress3_SH.RangeMin = 0.0R
        Me.xtbAddress3_SH.Required = True
        Me.xtbAddress3_SH.SaveData = True
        Me.xtbAddress3_SH.Size = New System.Drawing.Size(150, 21)
        Me.xtbAddress3_SH.TabIndex = 43
        Me.xtbAddress3_SH.TabOnReturnKey = True
        Me.xtbAddress3_SH.ValidData = False
        Me.xtbAddress3_SH.ValidKeys = ""
        Me.xtbAddress3_SH.ValidKeysData = Nothing
        '
        'xtbAddress2_SH
        '
        Me.xtbAddress2_SH.Alignment = System.Windows.Forms.HorizontalAlignment.Left
        Me.xtbAddress2_SH.AllowNegative = False
        Me.xtbAddress2_SH.AllowSpaces = True
        Me.xtbAddress2_SH.AllowSplChars = False
        Me.xtbAddress2_SH.Appearance = System.Windows.Forms.Appearance.Normal
        Me.xtbAddress2_SH.AssocCtl = ""
        Me.xtbAddress2_SH.BackColor = System.Drawing.Color.FromArgb(CType(CType(191, Byte), Integer), CType(CType(227, Byte), Integer), CType(CType(247, Byte), Integer))
        Me.xtbAddress2_SH.BorderStyle1 = xtb.xtb.eBorderStyle.FixedSingle
        Me.xtbAddress2_SH.CaseType = xtb.xtb.eCaseType.PropCase
        Me.xtbAddress2_SH.DataType = xtb.xtb.eDataType.AnyString
        Me.xtbAddress2_SH.DateMask = "dd-MMM-yyyy"
        Me.xtbAddress2_SH.DecimalPlaces = CType(0, Short)
        Me.xtbAddress2_SH.DefaultText = ""
        Me.xtbAddress2_SH.DisabledColor = System.Drawing.Color.FromArgb(CType(CType(221, Byte), Integer), CType(CType(221, Byte), Integer), CType(CType(221, Byte), Integer))
        Me.xtbAddress2_SH.Editable = True
        Me.xtbAddress2_SH.FieldName = ""
        Me.xtbAddress2_SH.ForeColor = System.Drawing.Color.Gray
        Me.xtbAddress2_SH.GotFocusColor = System.Drawing.Color.FromArgb(CType(CType(192, Byte), Integer), CType(CType(255, Byte), Integer), CType(CType(255, Byte), Integer))
        Me.xtbAddress2_SH.Location = New System.Drawing.Point(459, 182)
        Me.xtbAddress2_SH.LockedColor = System.Drawing.Color.FromArgb(CType(CType(190, Byte), Integer), CType(CType(222, Byte), Integer), CType(CType(223, Byte), Integer))
        Me.xtbAddress2_SH.LockedForeColor = System.Drawing.Color.FromArgb(CType(CType(0, Byte), Integer), CType(CType(0, Byte), Integer), CType(CType(255, Byte), Integer))
        Me.xtbAddress2_SH.LostFocusColor = System.Drawing.Color.FromArgb(CType(CType(220, Byte), Integer), CType(CType(240, Byte), Integer), CType(CType(255, Byte), Integer))
        Me.xtbAddress2_SH.MaintainState = True
        Me.xtbAddress2_SH.MaxLength = 50
        Me.xtbAddress2_SH.MustFillColor = System.Drawing.Color.FromArgb(CType(CType(191, Byte), Integer), CType(CType(227, Byte), Integer), CType(CType(247, Byte), Integer))
        Me.xtbAddress2_SH.Name = "xtbAddress2_SH"
        Me.xtbAddress2_SH.Persist = False
        Me.xtbAddress2_SH.RangeMax = 0.0R
        Me.xtbAddress2_SH.RangeMin = 0.0R
        Me.xtbAddress2_SH.Required = True
        Me.xtbAddress2_SH.SaveData = True
        Me.xtbAddress2_SH.Size = New System.Drawing.Size(150, 21)
        Me.xtbAddress2_SH.TabIndex = 41
        Me.xtbAddress2_SH.TabOnReturnKey = True
        Me.xtbAddress2_SH.ValidData = False
        Me.xtbAddress2_SH.ValidKeys = ""
        Me.xtbAddress2_SH.ValidKeysData = Nothing
        '
        'xtbAddress1_SH
        '
        Me.xtbAddress1_SH.Alignment = System.Windows.Forms.HorizontalAlignment.Left
        Me.xtbAddress1_SH.AllowNegative = False
        Me.xtbAddress1_SH.AllowSpaces = True
        Me.xtbAddress1_SH.AllowSplChars = False
        Me.xtbAddress1_SH.Appearance = System.Windows.Forms.Appearance.Normal
        Me.xtbAddress1_SH.AssocCtl = ""
        Me.xtbAddress1_SH.BackColor = System.Drawing.Color.FromArgb(CType(CType(191, Byte), Integer), CType(CType(227, Byte), Integer), CType(CType(247, Byte), Integer))
        Me.xtbAddress1_SH.BorderStyle1 = xtb.xtb.eBorderStyle.FixedSingle
        Me.xtbAddress1_SH.CaseType = xtb.xtb.eCaseType.PropCase
        Me.xtbAddress1_SH.DataType = xtb.xtb.eDataType.AnyString
        Me.xtbAddress1_SH.DateMask = "dd-MMM-yyyy"
        Me.xtbAddress1_SH.DecimalPlaces = CType(0, Short)
        Me.xtbAddress1_SH.DefaultText = ""
        Me.xtbAddress1_SH.DisabledColor = System.Drawing.Color.FromArgb(CType(CType(221, Byte), Integer), CType(CType(221, Byte), Integer), CType(CType(221, Byte), Integer))
        Me.xtbAddress1_SH.Editable = True
        Me.xtbAddress1_SH.FieldName = "Address"
        Me.xtbAddress1_SH.ForeColor = System.Drawing.Color.Gray
        Me.xtbAddress1_SH.GotFocusColor = System.Drawing.Color.FromArgb(CType(CType(192, Byte), Integer), CType(CType(255, Byte), Integer), CType(CType(255, Byte), Integer))
        Me.xtbAddress1_SH.Location = New System.Drawing.Point(459, 157)
        Me.xtbAddress1_SH.LockedColor = System.Drawing.Color.FromArgb(CType(CType(190, Byte), Integer), CType(CType(222, Byte), Integer), CType(CType(223, Byte), Integer))
        Me.xtbAddress1_SH.LockedForeColor = System.Drawing.Color.FromArgb(CType(CType(0, Byte), Integer), CType(CType(0, Byte), Integer), CType(CType(255, Byte), Integer))
        Me.xtbAddress1_SH.LostFocusColor = System.Drawing.Color.FromArgb(CType(CType(220, Byte), Integer), CType(CType(240, Byte), Integer), CType(CType(255, Byte), Integer))
        Me.xtbAddress1_SH.MaintainState = True
        Me.xtbAddress1_SH.MaxLength = 50
        Me.xtbAddress1_SH.MustFillColor = System.Drawing.Color.FromArgb(CType(CType(191, Byte), Integer), CType(CType(227, Byte), Integer), CType(CType(247, Byte), Integer))
        Me.xtbAddress1_SH.Name = "xtbAddress1_SH"
        Me.xtbAddress1_SH.Persist = False
        Me.xtbAddress1_SH.RangeMax = 0.0R
        Me.xtbAddress1_SH.RangeMin = 0.0R
        Me.xtbAddress1_SH.Required = True
        Me.xtbAddress1_SH.SaveData = True
        Me.xtbAddress1_SH.Size = New System.Drawing.Size(150, 21)
        Me.xtbAddress1_SH.TabIndex = 39
        Me.xtbAddress1_SH.TabOnReturnKey = True
        Me.xtbAddress1_SH.Tag = "*"
        Me.xtbAddress1_SH.ValidData = False
        Me.xtbAddress1_SH.ValidKeys = ""
        Me.xtbAddress1_SH.ValidKeysData = Nothing
        '
        'xtbFaxNo_SH
        '
        Me.xtbFaxNo_SH.Alignment = System.Windows.Forms.HorizontalAlignment.Left
        Me.xtbFaxNo_SH.AllowNegative = False
        Me.xtbFaxNo_SH.AllowSpaces = False
        Me.xtbFaxNo_SH.AllowSplChars = False
        Me.xtbFaxNo_SH.Appearance = System.Windows.Forms.Appearance.Normal
        Me.xtbFaxNo_SH.AssocCtl = ""
        Me.xtbFaxNo_SH.BackColor = System.Drawing.Color.FromArgb(CType(CType(191, Byte), Integer), CType(CType(227, Byte), Integer), CType(CType(247, Byte), Integer))
        Me.xtbFaxNo_SH.BorderStyle1 = xtb.xtb.eBorderStyle.FixedSingle
        Me.xtbFaxNo_SH.CaseType = xtb.xtb.eCaseType.NoCase
        Me.xtbFaxNo_SH.DataType = xtb.xtb.eDataType.NumberField
        Me.xtbFaxNo_SH.DateMask = "dd-MMM-yyyy"
        Me.xtbFaxNo_SH.DecimalPlaces = CType(0, Short)
        Me.xtbFaxNo_SH.DefaultText = "0"
        Me.xtbFaxNo_SH.DisabledColor = System.Drawing.Color.FromArgb(CType(CType(221, Byte), Integer), CType(CType(221, Byte), Integer), CType(CType(221, Byte), Integer))
        Me.xtbFaxNo_SH.Editable = True
        Me.xtbFaxNo_SH.FieldName = ""
        Me.xtbFaxNo_SH.ForeColor = System.Drawing.Color.Gray
        Me.xtbFaxNo_SH.GotFocusColor = System.Drawing.Color.FromArgb(CType(CType(192, Byte), Integer), CType(CType(255, Byte), Integer), CType(CType(255, Byte), Integer))
        Me.xtbFaxNo_SH.Location = New System.Drawing.Point(459, 105)
        Me.xtbFaxNo_SH.LockedColor = System.Drawing.Color.FromArgb(CType(CType(190, Byte), Integer), CType(CType(222, Byte), Integer), CType(CType(223, Byte), Integer))
        Me.xtbFaxNo_SH.LockedForeColor = System.Drawing.Color.FromArgb(CType(CType(0, Byte), Integer), CType(CType(0, Byte), Integer), CType(CType(255, Byte), Integer))
        Me.xtbFaxNo_SH.LostFocusColor = System.Drawing.Color.FromArgb(CType(CType(220, Byte), Integer), CType(CType(240, Byte), Integer), CType(CType(255, Byte), Integer))
        Me.xtbFaxNo_SH.MaintainState = True
        Me.xtbFaxNo_SH.MaxLength = 10
        Me.xtbFaxNo_SH.MustFillColor = System.Drawing.Color.FromArgb(CType(CType(191, Byte), Integer), CType(CType(227, Byte), Integer), CType(CType(247, Byte), Integer))
        Me.xtbFaxNo_SH.Name = "xtbFaxNo_SH"
        Me.xtbFaxNo_SH.Persist = False
        Me.xtbFaxNo_SH.RangeMax = 0.0R
        Me.xtbFaxNo_SH.RangeMin = 0.0R
        Me.xtbFaxNo_SH.Required = True
        Me.xtbFaxNo_SH.SaveData = True
        Me.xtbFaxNo_SH.Size = New System.Drawing.Size(150, 21)
        Me.xtbFaxNo_SH.TabIndex = 35
        Me.xtbFaxNo_SH.TabOnReturnKey = True
        Me.xtbFaxNo_SH.Text = "0"
        Me.xtbFaxNo_SH.TextAlign = System.Windows.Forms.HorizontalAlignment.Right
        Me.xtbFaxNo_SH.ValidData = False
        Me.xtbFaxNo_SH.ValidKeys = ""
        Me.xtbFaxNo_SH.ValidKeysData = Nothing
        '
        'xtbMobileNo_SH
        '
        Me.xtbMobileNo_SH.Alignment = System.Windows.Forms.HorizontalAlignment.Left
        Me.xtbMobileNo_SH.AllowNegative = False
        Me.xtbMobileNo_SH.AllowSpaces = False
        Me.xtbMobileNo_SH.AllowSplChars = False
        Me.xtbMobileNo_SH.Appearance = System.Windows.Forms.Appearance.Normal
        Me.xtbMobileNo_SH.AssocCtl = ""
        Me.xtbMobileNo_SH.BackColor = System.Drawing.Color.FromArgb(CType(CType(191, Byte), Integer), CType(CType(227, Byte), Integer), CType(CType(247, Byte), Integer))
        Me.xtbMobileNo_SH.BorderStyle1 = xtb.xtb.eBorderStyle.FixedSingle
        Me.xtbMobileNo_SH.CaseType = xtb.xtb.eCaseType.NoCase
        Me.xtbMobileNo_SH.DataType = xtb.xtb.eDataType.NumberField
        Me.xtbMobileNo_SH.DateMask = "dd-MMM-yyyy"
        Me.xtbMobileNo_SH.DecimalPlaces = CType(0, Short)
        Me.xtbMobileNo_SH.DefaultText = ""
        Me.xtbMobileNo_SH.DisabledColor = System.Drawing.Color.FromArgb(CType(CType(221, Byte), Integer), CType(CType(221, Byte), Integer), CType(CType(221, Byte), Integer))
        Me.xtbMobileNo_SH.Editable = True
        Me.xtbMobileNo_SH.FieldName = "Contact No"
        Me.xtbMobileNo_SH.ForeColor = System.Drawing.Color.Gray
        Me.xtbMobileNo_SH.GotFocusColor = System.Drawing.Color.FromArgb(CType(CType(192, Byte), Integer), CType(CType(255, Byte), Integer), CType(CType(255, Byte), Integer))
        Me.xtbMobileNo_SH.Location = New System.Drawing.Point(459, 79)
        Me.xtbMobileNo_SH.LockedColor = System.Drawing.Color.FromArgb(CType(CType(190, Byte), Integer), CType(CType(222, Byte), Integer), CType(CType(223, Byte), Integer))
        Me.xtbMobileNo_SH.LockedForeColor = System.Drawing.Color.FromArgb(CType(CType(0, Byte), Integer), CType(CType(0, Byte), Integer), CType(CType(255, Byte), Integer))
        Me.xtbMobileNo_SH.LostFocusColor = System.Drawing.Color.FromArgb(CType(CType(220, Byte), Integer), CType(CType(240, Byte), Integer), CType(CType(255, Byte), Integer))
        Me.xtbMobileNo_SH.MaintainState = True
        Me.xtbMobileNo_SH.MaxLength = 10
        Me.xtbMobileNo_SH.MustFillColor = System.Drawing.Color.FromArgb(CType(CType(191, Byte), Integer), CType(CType(227, Byte), Integer), CType(CType(247, Byte), Integer))
        Me.xtbMobileNo_SH.Name = "xtbMobileNo_SH"
        Me.xtbMobileNo_SH.Persist = False
        Me.xtbMobileNo_SH.RangeMax = 0.0R
        Me.xtbMobileNo_SH.RangeMin = 0.0R
        Me.xtbMobileNo_SH.Required = True
        Me.xtbMobileNo_SH.SaveData = True
        Me.xtbMobileNo_SH.Size = New System.Drawing.Size(150, 21)
        Me.xtbMobileNo_SH.TabIndex = 33
        Me.xtbMobileNo_SH.TabOnReturnKey = True
        Me.xtbMobileNo_SH.Tag = "*"
        Me.xtbMobileNo_SH.TextAlign = System.Windows.Forms.HorizontalAlignment.Right
        Me.xtbMobileNo_SH.ValidData = False
        Me.xtbMobileNo_SH.ValidKeys = ""
        Me.xtbMobileNo_SH.ValidKeysData = Nothing
        '
        'Label77
        '
        Me.Label77.AutoSize = True
        Me.Label77.Font = New System.Drawing.Font("Tahoma", 9.0!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Label77.Location = New System.Drawing.Point(369, 287)
        Me.Label77.Name = "Label77"
        Me.Label77.Size = New System.Drawing.Size(63, 14)
        Me.Label77.TabIndex = 48
        Me.Label77.Text = "Pincode*"
        '
        'Label78
        '
        Me.Label78.AutoSize = True
        Me.Label78.Font = New System.Drawing.Font("Tahoma", 9.0!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Label78.Location = New System.Drawing.Point(369, 261)
        Me.Label78.Name = "Label78"
        Me.Label78.Size = New System.Drawing.Size(49, 14)
        Me.Label78.TabIndex = 46
        Me.Label78.Text = "State*"
        '
        'Label79
        '
        Me.Label79.AutoSize = True
        Me.Label79.Font = New System.Drawing.Font("Tahoma", 9.0!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Label79.Location = New System.Drawing.Point(369, 233)
        Me.Label79.Name = "Label79"
        Me.Label79.Size = New System.Drawing.Size(39, 14)
        Me.Label79.TabIndex = 44
        Me.Label79.Text = "City*"
        '
        'Label80
        '
        Me.Label80.AutoSize = True
        Me.Label80.Font = New System.Drawing.Font("Tahoma", 9.0!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Label80.Location = New System.Drawing.Point(369, 208)
        Me.Label80.Name = "Label80"
        Me.Label80.Size = New System.Drawing.Size(68, 14)
        Me.Label80.TabIndex = 42
        Me.Label80.Text = "Address 3"
        '
        'Label81
        '
        Me.Label81.AutoSize = True
        Me.Label81.Font = New System.Drawing.Font("Tahoma", 9.0!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Label81.Location = New System.Drawing.Point(369, 182)
        Me.Label81.Name = "Label81"
        Me.Label81.Size = New System.Drawing.Size(68, 14)
        Me.Label81.TabIndex = 40
        Me.Label81.Text = "Address 2"
        '
        'Label82
        '
        Me.Label82.AutoSize = True
        Me.Label82.Font = New System.Drawing.Font("Tahoma", 9.0!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Label82.Location = New System.Drawing.Point(369, 157)
        Me.Label82.Name = "Label82"
        Me.Label82.Size = New System.Drawing.Size(76, 14)
        Me.Label82.TabIndex = 38
        Me.Label82.Text = "Address 1*"
        '
        'Label84
        '
        Me.Label84.AutoSize = True
        Me.Label84.Font = New System.Drawing.Font("Tahoma", 9.0!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Label84.Location = New System.Drawing.Point(358, 135)
        Me.Label84.Name = "Label84"
        Me.Label84.Size = New System.Drawing.Size(87, 14)
        Me.Label84.TabIndex = 36
        Me.Label84.Text = "Date of Birth"
        '
        'Label85
        '
        Me.Label85.AutoSize = True
        Me.Label85.Font = New System.Drawing.Font("Tahoma", 9.0!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Label85.Location = New System.Drawing.Point(365, 105)
        Me.Label85.Name = "Label85"
        Me.Label85.Size = New System.Drawing.Size(51, 14)
        Me.Label85.TabIndex = 34
        Me.Label85.Text = "Fax No."
        '
        'Label86
        '
        Me.Label86.AutoSize = True
        Me.Label86.Font = New System.Drawing.Font("Tahoma", 9.0!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Label86.Location = New System.Drawing.Point(365, 82)
        Me.Label86.Name = "Label86"
        Me.Label86.Size = New System.Drawing.Size(83, 14)
        Me.Label86.TabIndex = 32
        Me.Label86.Text = "Mobile No. *"
        '
        'xtbPhoneNo3_SH
        '
        Me.xtbPhoneNo3_SH.Alignment = System.Windows.Forms.HorizontalAlignment.Left
        Me.xtbPhoneNo3_SH.AllowNegative = False
        Me.xtbPhoneNo3_SH.AllowSpaces = False
        Me.xtbPhoneNo3_SH.AllowSplChars = False
        Me.xtbPhoneNo3_SH.Appearance = System.Windows.Forms.Appearance.Normal
        Me.xtbPhoneNo3_SH.AssocCtl = ""
        Me.xtbPhoneNo3_SH.BackColor = System.Drawing.Color.FromArgb(CType(CType(191, Byte), Integer), CType(CType(227, Byte), Integer), CType(CType(247, Byte), Integer))
        Me.xtbPhoneNo3_SH.BorderStyle1 = xtb.xtb.eBorderStyle.FixedSingle
        Me.xtbPhoneNo3_SH.CaseType = xtb.xtb.eCaseType.NoCase
        Me.xtbPhoneNo3_SH.DataType = xtb.xtb.eDataType.NumberField
        Me.xtbPhoneNo3_SH.DateMask = "dd-MMM-yyyy"
        Me.xtbPhoneNo3_SH.DecimalPlaces = CType(0, Short)
        Me.xtbPhoneNo3_SH.DefaultText = ""
        Me.xtbPhoneNo3_SH.DisabledColor = System.Drawing.Color.FromArgb(CType(CType(221, Byte), Integer), CType(CType(221, Byte), Integer), CType(CType(221, Byte), Integer))
        Me.xtbPhoneNo3_SH.Editable = True
        Me.xtbPhoneNo3_SH.FieldName = ""
        Me.xtbPhoneNo3_SH.ForeColor = System.Drawing.Color.Gray
        Me.xtbPhoneNo3_SH.GotFocusColor = System.Drawing.Color.FromArgb(CType(CType(192, Byte), Integer), CType(CType(255, Byte), Integer), CType(CType(255, Byte), Integer))
        Me.xtbPhoneNo3_SH.Location = New System.Drawing.Point(113, 392)
        Me.xtbPhoneNo3_SH.LockedColor = System.Drawing.Color.FromArgb(CType(CType(190, Byte), Integer), CType(CType(222, Byte), Integer), CType(CType(223, Byte), Integer))
        Me.xtbPhoneNo3_SH.LockedForeColor = System.Drawing.Color.FromArgb(CType(CType(0, Byte), Integer), CType(CType(0, Byte), Integer), CType(CType(255, Byte), Integer))
        Me.xtbPhoneNo3_SH.LostFocusColor = System.Drawing.Color.FromArgb(CType(CType(220, Byte), Integer), CType(CType(240, Byte), Integer), CType(CType(255, Byte), Integer))
        Me.xtbPhoneNo3_SH.MaintainState = True
        Me.xtbPhoneNo3_SH.MaxLength = 10
        Me.xtbPhoneNo3_SH.MustFillColor = System.Drawing.Color.FromArgb(CType(CType(191, Byte), Integer), CType(CType(227, Byte), Integer), CType(CType(247, Byte), Integer))
        Me.xtbPhoneNo3_SH.Name = "xtbPhoneNo3_SH"
        Me.xtbPhoneNo3_SH.Persist = False
        Me.xtbPhoneNo3_SH.RangeMax = 0.0R
        Me.xtbPhoneNo3_SH.RangeMin = 0.0R
        Me.xtbPhoneNo3_SH.Required = True
        Me.xtbPhoneNo3_SH.SaveData = True
        Me.xtbPhoneNo3_SH.Size = New System.Drawing.Size(150, 21)
        Me.xtbPhoneNo3_SH.TabIndex = 31
        Me.xtbPhoneNo3_SH.TabOnReturnKey = True
        Me.xtbPhoneNo3_SH.TextAlign = System.Windows.Forms.HorizontalAlignment.Right
        Me.xtbPhoneNo3_SH.ValidData = False
        Me.xtbPhoneNo3_SH.ValidKeys = ""
        Me.xtbPhoneNo3_SH.ValidKeysData = Nothing
        '
        'xtbPhoneNo2_SH
        '
        Me.xtbPhoneNo2_SH.Alignment = System.Windows.Forms.HorizontalAlignment.Left
        Me.xtbPhoneNo2_SH.AllowNegative = False
        Me.xtbPhoneNo2_SH.AllowSpaces = False
        Me.xtbPhoneNo2_SH.AllowSplChars = False
        Me.xtbPhoneNo2_SH.Appearance = System.Windows.Forms.Appearance.Normal
        Me.xtbPhoneNo2_SH.AssocCtl = ""
        Me.xtbPhoneNo2_SH.BackColor = System.Drawing.Color.FromArgb(CType(CType(191, Byte), Integer), CType(CType(227, Byte), Integer), CType(CType(247, Byte), Integer))
        Me.xtbPhoneNo2_SH.BorderStyle1 = xtb.xtb.eBorderStyle.FixedSingle
        Me.xtbPhoneNo2_SH.CaseType = xtb.xtb.eCaseType.NoCase
        Me.xtbPhoneNo2_SH.DataType = xtb.xtb.eDataType.NumberField
        Me.xtbPhoneNo2_SH.DateMask = "dd-MMM-yyyy"
        Me.xtbPhoneNo2_SH.DecimalPlaces = CType(0, Short)
        Me.xtbPhoneNo2_SH.DefaultText = ""
        Me.xtbPhoneNo2_SH.DisabledColor = System.Drawing.Color.FromArgb(CType(CType(221, Byte), Integer), CType(CType(221, Byte), Integer), CType(CType(221, Byte), Integer))
        Me.xtbPhoneNo2_SH.Editable = True
        Me.xtbPhoneNo2_SH.FieldName = ""
        Me.xtbPhoneNo2_SH.ForeColor = System.Drawing.Color.Gray
        Me.xtbPhoneNo2_SH.GotFocusColor = System.Drawing.Color.FromArgb(CType(CType(192, Byte), Integer), CType(CType(255, Byte), Integer), CType(CType(255, Byte), Integer))
        Me.xtbPhoneNo2_SH.Location = New System.Drawing.Point(112, 366)
        Me.xtbPhoneNo2_SH.LockedColor = System.Drawing.Color.FromArgb(CType(CType(190, Byte), Integer), CType(CType(222, Byte), Integer), CType(CType(223, Byte), Integer))
        Me.xtbPhoneNo2_SH.LockedForeColor = System.Drawing.Color.FromArgb(CType(CType(0, Byte), Integer), CType(CType(0, Byte), Integer), CType(CType(255, Byte), Integer))
        Me.xtbPhoneNo2_SH.LostFocusColor = System.Drawing.Color.FromArgb(CType(CType(220, Byte), Integer), CType(CType(240, Byte), Integer), CType(CType(255, Byte), Integer))
        Me.xtbPhoneNo2_SH.MaintainState = True
        Me.xtbPhoneNo2_SH.MaxLength = 10
        Me.xtbPhoneNo2_SH.MustFillColor = System.Drawing.Color.FromArgb(CType(CType(191, Byte), Integer), CType(CType(227, Byte), Integer), CType(CType(247, Byte), Integer))
        Me.xtbPhoneNo2_SH.Name = "xtbPhoneNo2_SH"
        Me.xtbPhoneNo2_SH.Persist = False
        Me.xtbPhoneNo2_SH.RangeMax = 0.0R
        Me.xtbPhoneNo2_SH.RangeMin = 0.0R
        Me.xtbPhoneNo2_SH.Required = True
        Me.xtbPhoneNo2_SH.SaveData = True
        Me.xtbPhoneNo2_SH.Size = New System.Drawing.Size(150, 21)
        Me.xtbPhoneNo2_SH.TabIndex = 29
        Me.xtbPhoneNo2_SH.TabOnReturnKey = True
        Me.xtbPhoneNo2_SH.TextAlign = System.Windows.Forms.HorizontalAlignment.Right
        Me.xtbPhoneNo2_SH.ValidData = False
        Me.xtbPhoneNo2_SH.ValidKeys = ""
        Me.xtbPhoneNo2_SH.ValidKeysData = Nothing
        '
        'xtbPhoneNo1_SH
        '
        Me.xtbPhoneNo1_SH.Alignment = System.Windows.Forms.HorizontalAlignment.Left
        Me.xtbPhoneNo1_SH.AllowNegative = False
        Me.xtbPhoneNo1_SH.AllowSpaces = False
        Me.xtbPhoneNo1_SH.AllowSplChars = False
        Me.xtbPhoneNo1_SH.Appearance = System.Windows.Forms.Appearance.Normal
        Me.xtbPhoneNo1_SH.AssocCtl = ""
        Me.xtbPhoneNo1_SH.BackColor = System.Drawing.Color.FromArgb(CType(CType(191, Byte), Integer), CType(CType(227, Byte), Integer), CType(CType(247, Byte), Integer))
        Me.xtbPhoneNo1_SH.BorderStyle1 = xtb.xtb.eBorderStyle.FixedSingle
        Me.xtbPhoneNo1_SH.CaseType = xtb.xtb.eCaseType.NoCase
        Me.xtbPhoneNo1_SH.DataType = xtb.xtb.eDataType.NumberField
        Me.xtbPhoneNo1_SH.DateMask = "dd-MMM-yyyy"
        Me.xtbPhoneNo1_SH.DecimalPlaces = CType(0, Short)
        Me.xtbPhoneNo1_SH.DefaultText = ""
        Me.xtbPhoneNo1_SH.DisabledColor = System.Drawing.Color.FromArgb(CType(CType(221, Byte), Integer), CType(CType(221, Byte), Integer), CType(CType(221, Byte), Integer))
        Me.xtbPhoneNo1_SH.Editable = True
        Me.xtbPhoneNo1_SH.FieldName = ""
        Me.xtbPhoneNo1_SH.ForeColor = System.Drawing.Color.Gray
        Me.xtbPhoneNo1_SH.GotFocusColor = System.Drawing.Color.FromArgb(CType(CType(192, Byte), Integer), CType(CType(255, Byte), Integer), CType(CType(255, Byte), Integer))
        Me.xtbPhoneNo1_SH.Location = New System.Drawing.Point(113, 340)
        Me.xtbPhoneNo1_SH.LockedColor = System.Drawing.Color.FromArgb(CType(CType(190, Byte), Integer), CType(CType(222, Byte), Integer), CType(CType(223, Byte), Integer))
        Me.xtbPhoneNo1_SH.LockedForeColor = System.Drawing.Color.FromArgb(CType(CType(0, Byte), Integer), CType(CType(0, Byte), Integer), CType(CType(255, Byte), Integer))
        Me.xtbPhoneNo1_SH.LostFocusColor = System.Drawing.Color.FromArgb(CType(CType(220, Byte), Integer), CType(CType(240, Byte), Integer), CType(CType(255, Byte), Integer))
        Me.xtbPhoneNo1_SH.MaintainState = True
        Me.xtbPhoneNo1_SH.MaxLength = 10
        Me.xtbPhoneNo1_SH.MustFillColor = System.Drawing.Color.FromArgb(CType(CType(191, Byte), Integer), CType(CType(227, Byte), Integer), CType(CType(247, Byte), Integer))
        Me.xtbPhoneNo1_SH.Name = "xtbPhoneNo1_SH"
        Me.xtbPhoneNo1_SH.Persist = False
        Me.xtbPhoneNo1_SH.RangeMax = 0.0R
        Me.xtbPhoneNo1_SH.RangeMin = 0.0R
        Me.xtbPhoneNo1_SH.Required = True
        Me.xtbPhoneNo1_SH.SaveData = True
        Me.xtbPhoneNo1_SH.Size = New System.Drawing.Size(150, 21)
        Me.xtbPhoneNo1_SH.TabIndex = 27
        Me.xtbPhoneNo1_SH.TabOnReturnKey = True
        Me.xtbPhoneNo1_SH.TextAlign = System.Windows.Forms.HorizontalAlignment.Right
        Me.xtbPhoneNo1_SH.ValidData = False
        Me.xtbPhoneNo1_SH.ValidKeys = ""
        Me.xtbPhoneNo1_SH.ValidKeysData = Nothing
        '
        'xtbSTDCode_SH
        '
        Me.xtbSTDCode_SH.Alignment = System.Windows.Forms.HorizontalAlignment.Left
        Me.xtbSTDCode_SH.AllowNegative = False
        Me.xtbSTDCode_SH.AllowSpaces = False
        Me.xtbSTDCode_SH.AllowSplChars = False
        Me.xtbSTDCode_SH.Appearance = System.Windows.Forms.Appearance.Normal
        Me.xtbSTDCode_SH.AssocCtl = ""
        Me.xtbSTDCode_SH.BackColor = System.Drawing.Color.FromArgb(CType(CType(191, Byte), Integer), CType(CType(227, Byte), Integer), CType(CType(247, Byte), Integer))
        Me.xtbSTDCode_SH.BorderStyle1 = xtb.xtb.eBorderStyle.FixedSingle
        Me.xtbSTDCode_SH.CaseType = xtb.xtb.eCaseType.NoCase
        Me.xtbSTDCode_SH.DataType = xtb.xtb.eDataType.NumberField
        Me.xtbSTDCode_SH.DateMask = "dd-MMM-yyyy"
        Me.xtbSTDCode_SH.DecimalPlaces = CType(0, Short)
        Me.xtbSTDCode_SH.DefaultText = ""
        Me.xtbSTDCode_SH.DisabledColor = System.Drawing.Color.FromArgb(CType(CType(221, Byte), Integer), CType(CType(221, Byte), Integer), CType(CType(221, Byte), Integer))
        Me.xtbSTDCode_SH.Editable = True
        Me.xtbSTDCode_SH.FieldName = ""
        Me.xtbSTDCode_SH.ForeColor = System.Drawing.Color.Gray
        Me.xtbSTDCode_SH.GotFocusColor = System.Drawing.Color.FromArgb(CType(CType(192, Byte), Integer), CType(CType(255, Byte), Integer), CType(CType(255, Byte), Integer))
        Me.xtbSTDCode_SH.Location = New System.Drawing.Point(113, 314)
        Me.xtbSTDCode_SH.LockedColor = System.Drawing.Color.FromArgb(CType(CType(190, Byte), Integer), CType(CType(222, Byte), Integer), CType(CType(223, Byte), Integer))
        Me.xtbSTDCode_SH.LockedForeColor = System.Drawing.Color.FromArgb(CType(CType(0, Byte), Integer), CType(CType(0, Byte), Integer), CType(CType(255, Byte), Integer))
        Me.xtbSTDCode_SH.LostFocusColor = System.Drawing.Color.FromArgb(CType(CType(220, Byte), Integer), CType(CType(240, Byte), Integer), CType(CType(255, Byte), Integer))
        Me.xtbSTDCode_SH.MaintainState = True
        Me.xtbSTDCode_SH.MaxLength = 5
        Me.xtbSTDCode_SH.MustFillColor = System.Drawing.Color.FromArgb(CType(CType(191, Byte), Integer), CType(CType(227, Byte), Integer), CType(CType(247, Byte), Integer))
        Me.xtbSTDCode_SH.Name = "xtbSTDCode_SH"
        Me.xtbSTDCode_SH.Persist = False
        Me.xtbSTDCode_SH.RangeMax = 0.0R
        Me.xtbSTDCode_SH.RangeMin = 0.0R
        Me.xtbSTDCode_SH.Required = True
        Me.xtbSTDCode_SH.SaveData = True
        Me.xtbSTDCode_SH.Size = New System.Drawing.Size(150, 21)
        Me.xtbSTDCode_SH.TabIndex = 25
        Me.xtbSTDCode_SH.TabOnReturnKey = True
        Me.xtbSTDCode_SH.TextAlign = System.Windows.Forms.HorizontalAlignment.Right
        Me.xtbSTDCode_SH.ValidData = False
        Me.xtbSTDCode_SH.ValidKeys = ""
        Me.xtbSTDCode_SH.ValidKeysData = Nothing
        '
        'xtbPanNo_SH
        '
        Me.xtbPanNo_SH.Alignment = System.Windows.Forms.HorizontalAlignment.Left
        Me.xtbPanNo_SH.AllowNegative = False
        Me.xtbPanNo_SH.AllowSpaces = True
        Me.xtbPanNo_SH.AllowSplChars = False
        Me.xtbPanNo_SH.Appearance = System.Windows.Forms.Appearance.Normal
        Me.xtbPanNo_SH.AssocCtl = ""
        Me.xtbPanNo_SH.BackColor = System.Drawing.Color.FromArgb(CType(CType(191, Byte), Integer), CType(CType(227, Byte), Integer), CType(CType(247, Byte), Integer))
        Me.xtbPanNo_SH.BorderStyle1 = xtb.xtb.eBorderStyle.FixedSingle
        Me.xtbPanNo_SH.CaseType = xtb.xtb.eCaseType.UpperCase
        Me.xtbPanNo_SH.DataType = xtb.xtb.eDataType.AlphaNumeric
        Me.xtbPanNo_SH.DateMask = "dd-MMM-yyyy"
        Me.xtbPanNo_SH.DecimalPlaces = CType(0, Short)
        Me.xtbPanNo_SH.DefaultText = ""
        Me.xtbPanNo_SH.DisabledColor = System.Drawing.Color.FromArgb(CType(CType(221, Byte), Integer), CType(CType(221, Byte), Integer), CType(CType(221, Byte), Integer))
        Me.xtbPanNo_SH.Editable = True
        Me.xtbPanNo_SH.FieldName = "Pan no"
        Me.xtbPanNo_SH.ForeColor = System.Drawing.Color.Gray
        Me.xtbPanNo_SH.GotFocusColor = System.Drawing.Color.FromArgb(CType(CType(192, Byte), Integer), CType(CType(255, Byte), Integer), CType(CType(255, Byte), Integer))
        Me.xtbPanNo_SH.Location = New System.Drawing.Point(113, 288)
        Me.xtbPanNo_SH.LockedColor = System.Drawing.Color.FromArgb(CType(CType(190, Byte), Integer), CType(CType(222, Byte), Integer), CType(CType(223, Byte), Integer))
        Me.xtbPanNo_SH.LockedForeColor = System.Drawing.Color.FromArgb(CType(CType(0, Byte), Integer), CType(CType(0, Byte), Integer), CType(CType(255, Byte), Integer))
        Me.xtbPanNo_SH.LostFocusColor = System.Drawing.Color.FromArgb(CType(CType(220, Byte), Integer), CType(CType(240, Byte), Integer), CType(CType(255, Byte), Integer))
        Me.xtbPanNo_SH.MaintainState = True
        Me.xtbPanNo_SH.MaxLength = 10
        Me.xtbPanNo_SH.MustFillColor = System.Drawing.Color.FromArgb(CType(CType(191, Byte), Integer), CType(CType(227, Byte), Integer), CType(CType(247, Byte), Integer))
        Me.xtbPanNo_SH.Name = "xtbPanNo_SH"
        Me.xtbPanNo_SH.Persist = False
        Me.xtbPanNo_SH.RangeMax = 0.0R
        Me.xtbPanNo_SH.RangeMin = 0.0R
        Me.xtbPanNo_SH.Required = True
        Me.xtbPanNo_SH.SaveData = True
        Me.xtbPanNo_SH.Size = New System.Drawing.Size(150, 21)
        Me.xtbPanNo_SH.TabIndex = 23
        Me.xtbPanNo_SH.TabOnReturnKey = True
        Me.xtbPanNo_SH.Tag = "*"
        Me.xtbPanNo_SH.ValidData = False
        Me.xtbPanNo_SH.ValidKeys = ""
        Me.xtbPanNo_SH.ValidKeysData = Nothing
        '
        'xtbBDECode_SH
        '
        Me.xtbBDECode_SH.Alignment = System.Windows.Forms.HorizontalAlignment.Left
        Me.xtbBDECode_SH.AllowNegative = False
        Me.xtbBDECode_SH.AllowSpaces = True
        Me.xtbBDECode_SH.AllowSplChars = False
        Me.xtbBDECode_SH.Appearance = System.Windows.Forms.Appearance.Normal
        Me.xtbBDECode_SH.AssocCtl = ""
        Me.xtbBDECode_SH.BackColor = System.Drawing.Color.FromArgb(CType(CType(191, Byte), Integer), CType(CType(227, Byte), Integer), CType(CType(247, Byte), Integer))
        Me.xtbBDECode_SH.BorderStyle1 = xtb.xtb.eBorderStyle.FixedSingle
        Me.xtbBDECode_SH.CaseType = xtb.xtb.eCaseType.UpperCase
        Me.xtbBDECode_SH.DataType = xtb.xtb.eDataType.AlphaNumeric
        Me.xtbBDECode_SH.DateMask = "dd-MMM-yyyy"
        Me.xtbBDECode_SH.DecimalPlaces = CType(0, Short)
        Me.xtbBDECode_SH.DefaultText = ""
        Me.xtbBDECode_SH.DisabledColor = System.Drawing.Color.FromArgb(CType(CType(221, Byte), Integer), CType(CType(221, Byte), Integer), CType(CType(221, Byte), Integer))
        Me.xtbBDECode_SH.Editable = True
        Me.xtbBDECode_SH.FieldName = ""
        Me.xtbBDECode_SH.ForeColor = System.Drawing.Color.Gray
        Me.xtbBDECode_SH.GotFocusColor = System.Drawing.Color.FromArgb(CType(CType(192, Byte), Integer), CType(CType(255, Byte), Integer), CType(CType(255, Byte), Integer))
        Me.xtbBDECode_SH.Location = New System.Drawing.Point(113, 261)
        Me.xtbBDECode_SH.LockedColor = System.Drawing.Color.FromArgb(CType(CType(190, Byte), Integer), CType(CType(222, Byte), Integer), CType(CType(223, Byte), Integer))
        Me.xtbBDECode_SH.LockedForeColor = System.Drawing.Color.FromArgb(CType(CType(0, Byte), Integer), CType(CType(0, Byte), Integer), CType(CType(255, Byte), Integer))
        Me.xtbBDECode_SH.LostFocusColor = System.Drawing.Color.FromArgb(CType(CType(220, Byte), Integer), CType(CType(240, Byte), Integer), CType(CType(255, Byte), Integer))
        Me.xtbBDECode_SH.MaintainState = True
        Me.xtbBDECode_SH.MaxLength = 20
        Me.xtbBDECode_SH.MustFillColor = System.Drawing.Color.FromArgb(CType(CType(191, Byte), Integer), CType(CType(227, Byte), Integer), CType(CType(247, Byte), Integer))
        Me.xtbBDECode_SH.Name = "xtbBDECode_SH"
        Me.xtbBDECode_SH.Persist = False
        Me.xtbBDECode_SH.RangeMax = 0.0R
        Me.xtbBDECode_SH.RangeMin = 0.0R
        Me.xtbBDECode_SH.Required = True
        Me.xtbBDECode_SH.SaveData = True
        Me.xtbBDECode_SH.Size = New System.Drawing.Size(150, 21)
        Me.xtbBDECode_SH.TabIndex = 20
        Me.xtbBDECode_SH.TabOnReturnKey = True
        Me.xtbBDECode_SH.ValidData = False
        Me.xtbBDECode_SH.ValidKeys = ""
        Me.xtbBDECode_SH.ValidKeysData = Nothing
        '
        'xtbMACode_SH
        '
        Me.xtbMACode_SH.Alignment = System.Windows.Forms.HorizontalAlignment.Left
        Me.xtbMACode_SH.AllowNegative = False
        Me.xtbMACode_SH.AllowSpaces = True
        Me.xtbMACode_SH.AllowSplChars = False
        Me.xtbMACode_SH.Appearance = System.Windows.Forms.Appearance.Normal
        Me.xtbMACode_SH.AssocCtl = ""
        Me.xtbMACode_SH.BackColor = System.Drawing.Color.FromArgb(CType(CType(191, Byte), Integer), CType(CType(227, Byte), Integer), CType(CType(247, Byte), Integer))
        Me.xtbMACode_SH.BorderStyle1 = xtb.xtb.eBorderStyle.FixedSingle
        Me.xtbMACode_SH.CaseType = xtb.xtb.eCaseType.UpperCase
        Me.xtbMACode_SH.DataType = xtb.xtb.eDataType.AlphaNumeric
        Me.xtbMACode_SH.DateMask = "dd-MMM-yyyy"
        Me.xtbMACode_SH.DecimalPlaces = CType(0, Short)
        Me.xtbMACode_SH.DefaultText = ""
        Me.xtbMACode_SH.DisabledColor = System.Drawing.Color.FromArgb(CType(CType(221, Byte), Integer), CType(CType(221, Byte), Integer), CType(CType(221, Byte), Integer))
        Me.xtbMACode_SH.Editable = True
        Me.xtbMACode_SH.FieldName = ""
        Me.xtbMACode_SH.ForeColor = System.Drawing.Color.Gray
        Me.xtbMACode_SH.GotFocusColor = System.Drawing.Color.FromArgb(CType(CType(192, Byte), Integer), CType(CType(255, Byte), Integer), CType(CType(255, Byte), Integer))
        Me.xtbMACode_SH.Location = New System.Drawing.Point(113, 236)
        Me.xtbMACode_SH.LockedColor = System.Drawing.Color.FromArgb(CType(CType(190, Byte), Integer), CType(CType(222, Byte), Integer), CType(CType(223, Byte), Integer))
        Me.xtbMACode_SH.LockedForeColor = System.Drawing.Color.FromArgb(CType(CType(0, Byte), Integer), CType(CType(0, Byte), Integer), CType(CType(255, Byte), Integer))
        Me.xtbMACode_SH.LostFocusColor = System.Drawing.Color.FromArgb(CType(CType(220, Byte), Integer), CType(CType(240, Byte), Integer), CType(CType(255, Byte), Integer))
        Me.xtbMACode_SH.MaintainState = True
        Me.xtbMACode_SH.MaxLength = 10
        Me.xtbMACode_SH.MustFillColor = System.Drawing.Color.FromArgb(CType(CType(191, Byte), Integer), CType(CType(227, Byte), Integer), CType(CType(247, Byte), Integer))
        Me.xtbMACode_SH.Name = "xtbMACode_SH"
        Me.xtbMACode_SH.Persist = False
        Me.xtbMACode_SH.RangeMax = 0.0R
        Me.xtbMACode_SH.RangeMin = 0.0R
        Me.xtbMACode_SH.Required = True
        Me.xtbMACode_SH.SaveData = True
        Me.xtbMACode_SH.Size = New System.Drawing.Size(150, 21)
        Me.xtbMACode_SH.TabIndex = 18
        Me.xtbMACode_SH.TabOnReturnKey = True
        Me.xtbMACode_SH.ValidData = False
        Me.xtbMACode_SH.ValidKeys = ""
        Me.xtbMACode_SH.ValidKeysData = Nothing
        '
        'xtbRMCode_SH
        '
        Me.xtbRMCode_SH.Alignment = System.Windows.Forms.HorizontalAlignment.Left
        Me.xtbRMCode_SH.AllowNegative = False
        Me.xtbRMCode_SH.AllowSpaces = True
        Me.xtbRMCode_SH.AllowSplChars = False
        Me.xtbRMCode_SH.Appearance = System.Windows.Forms.Appearance.Normal
        Me.xtbRMCode_SH.AssocCtl = ""
        Me.xtbRMCode_SH.BackColor = System.Drawing.Color.FromArgb(CType(CType(191, Byte), Integer), CType(CType(227, Byte), Integer), CType(CType(247, Byte), Integer))
        Me.xtbRMCode_SH.BorderStyle1 = xtb.xtb.eBorderStyle.FixedSingle
        Me.xtbRMCode_SH.CaseType = xtb.xtb.eCaseType.UpperCase
        Me.xtbRMCode_SH.DataType = xtb.xtb.eDataType.AlphaNumeric
        Me.xtbRMCode_SH.DateMask = "dd-MMM-yyyy"
        Me.xtbRMCode_SH.DecimalPlaces = CType(0, Short)
        Me.xtbRMCode_SH.DefaultText = ""
        Me.xtbRMCode_SH.DisabledColor = System.Drawing.Color.FromArgb(CType(CType(221, Byte), Integer), CType(CType(221, Byte), Integer), CType(CType(221, Byte), Integer))
        Me.xtbRMCode_SH.Editable = True
        Me.xtbRMCode_SH.FieldName = ""
        Me.xtbRMCode_SH.ForeColor = System.Drawing.Color.Gray
        Me.xtbRMCode_SH.GotFocusColor = System.Drawing.Color.FromArgb(CType(CType(192, Byte), Integer), CType(CType(255, Byte), Integer), CType(CType(255, Byte), Integer))
        Me.xtbRMCode_SH.Location = New System.Drawing.Point(113, 211)
        Me.xtbRMCode_SH.LockedColor = System.Drawing.Color.FromArgb(CType(CType(190, Byte), Integer), CType(CType(222, Byte), Integer), CType(CType(223, Byte), Integer))
        Me.xtbRMCode_SH.LockedForeColor = System.Drawing.Color.FromArgb(CType(CType(0, Byte), Integer), CType(CType(0, Byte), Integer), CType(CType(255, Byte), Integer))
        Me.xtbRMCode_SH.LostFocusColor = System.Drawing.Color.FromArgb(CType(CType(220, Byte), Integer), CType(CType(240, Byte), Integer), CType(CType(255, Byte), Integer))
        Me.xtbRMCode_SH.MaintainState = True
        Me.xtbRMCode_SH.MaxLength = 10
        Me.xtbRMCode_SH.MustFillColor = System.Drawing.Color.FromArgb(CType(CType(191, Byte), Integer), CType(CType(227, Byte), Integer), CType(CType(247, Byte), Integer))
        Me.xtbRMCode_SH.Name = "xtbRMCode_SH"
        Me.xtbRMCode_SH.Persist = False
        Me.xtbRMCode_SH.RangeMax = 0.0R
        Me.xtbRMCode_SH.RangeMin = 0.0R
        Me.xtbRMCode_SH.Required = True
        Me.xtbRMCode_SH.SaveData = True
        Me.xtbRMCode_SH.Size = New System.Drawing.Size(150, 21)
        Me.xtbRMCode_SH.TabIndex = 16
        Me.xtbRMCode_SH.TabOnReturnKey = True
        Me.xtbRMCode_SH.ValidData = False
        Me.xtbRMCode_SH.ValidKeys = ""
        Me.xtbRMCode_SH.ValidKeysData = Nothing
        '
        'xtbEmail_SH
        '
        Me.xtbEmail_SH.Alignment = System.Windows.Forms.HorizontalAlignment.Left
        Me.xtbEmail_SH.AllowNegative = False
        Me.xtbEmail_SH.AllowSpaces = True
        Me.xtbEmail_SH.AllowSplChars = False
        Me.xtbEmail_SH.Appearance = System.Windows.Forms.Appearance.Normal
        Me.xtbEmail_SH.AssocCtl = ""
        Me.xtbEmail_SH.BackColor = System.Drawing.Color.FromArgb(CType(CType(191, Byte), Integer), CType(CType(227, Byte), Integer), CType(CType(247, Byte), Integer))
        Me.xtbEmail_SH.BorderStyle1 = xtb.xtb.eBorderStyle.FixedSingle
        Me.xtbEmail_SH.CaseType = xtb.xtb.eCaseType.NoCase
        Me.xtbEmail_SH.DataType = xtb.xtb.eDataType.EmailField
        Me.xtbEmail_SH.DateMask = "dd-MMM-yyyy"
        Me.xtbEmail_SH.DecimalPlaces = CType(0, Short)
        Me.xtbEmail_SH.DefaultText = ""
        Me.xtbEmail_SH.DisabledColor = System.Drawing.Color.FromArgb(CType(CType(221, Byte), Integer), CType(CType(221, Byte), Integer), CType(CType(221, Byte), Integer))
        Me.xtbEmail_SH.Editable = True
        Me.xtbEmail_SH.FieldName = "Email Id"
        Me.xtbEmail_SH.ForeColor = System.Drawing.Color.Gray
        Me.xtbEmail_SH.GotFocusColor = System.Drawing.Color.FromArgb(CType(CType(192, Byte), Integer), CType(CType(255, Byte), Integer), CType(CType(255, Byte), Integer))
        Me.xtbEmail_SH.Location = New System.Drawing.Point(113, 186)
        Me.xtbEmail_SH.LockedColor = System.Drawing.Color.FromArgb(CType(CType(190, Byte), Integer), CType(CType(222, Byte), Integer), CType(CType(223, Byte), Integer))
        Me.xtbEmail_SH.LockedForeColor = System.Drawing.Color.FromArgb(CType(CType(0, Byte), Integer), CType(CType(0, Byte), Integer), CType(CType(255, Byte), Integer))
        Me.xtbEmail_SH.LostFocusColor = System.Drawing.Color.FromArgb(CType(CType(220, Byte), Integer), CType(CType(240, Byte), Integer), CType(CType(255, Byte), Integer))
        Me.xtbEmail_SH.MaintainState = True
        Me.xtbEmail_SH.MaxLength = 50
        Me.xtbEmail_SH.MustFillColor = System.Drawing.Color.FromArgb(CType(CType(191, Byte), Integer), CType(CType(227, Byte), Integer), CType(CType(247, Byte), Integer))
        Me.xtbEmail_SH.Name = "xtbEmail_SH"
        Me.xtbEmail_SH.Persist = False
        Me.xtbEmail_SH.RangeMax = 0.0R
        Me.xtbEmail_SH.RangeMin = 0.0R
        Me.xtbEmail_SH.Required = True
        Me.xtbEmail_SH.SaveData = True
        Me.xtbEmail_SH.Size = New System.Drawing.Size(150, 21)
        Me.xtbEmail_SH.TabIndex = 14
        Me.xtbEmail_SH.TabOnReturnKey = True
        Me.xtbEmail_SH.Tag = "*"
        Me.xtbEmail_SH.ValidData = False
        Me.xtbEmail_SH.ValidKeys = ""
        Me.xtbEmail_SH.ValidKeysData = Nothing
        '
        'Label87
        '
        Me.Label87.AutoSize = True
        Me.Label87.Font = New System.Drawing.Font("Tahoma", 9.0!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Label87.Location = New System.Drawing.Point(8, 392)
        Me.Label87.Name = "Label87"
        Me.Label87.Size = New System.Drawing.Size(78, 14)
        Me.Label87.TabIndex = 30
        Me.Label87.Text = "Phone No.3"
        '
        'Label88
        '
        Me.Label88.AutoSize = True
        Me.Label88.Font = New System.Drawing.Font("Tahoma", 9.0!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Label88.Location = New System.Drawing.Point(7, 366)
        Me.Label88.Name = "Label88"
        Me.Label88.Size = New System.Drawing.Size(78, 14)
        Me.Label88.TabIndex = 28
        Me.Label88.Text = "Phone No.2"
        '
        'Label89
        '
        Me.Label89.AutoSize = True
        Me.Label89.Font = New System.Drawing.Font("Tahoma", 9.0!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Label89.Location = New System.Drawing.Point(7, 340)
        Me.Label89.Name = "Label89"
        Me.Label89.Size = New System.Drawing.Size(78, 14)
        Me.Label89.TabIndex = 26
        Me.Label89.Text = "Phone No.1"
        '
        'Label90
        '
        Me.Label90.AutoSize = True
        Me.Label90.Font = New System.Drawing.Font("Tahoma", 9.0!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Label90.Location = New System.Drawing.Point(7, 314)
        Me.Label90.Name = "Label90"
        Me.Label90.Size = New System.Drawing.Size(66, 14)
        Me.Label90.TabIndex = 24
        Me.Label90.Text = "STD Code"
        '
        'Label91
        '
        Me.Label91.AutoSize = True
        Me.Label91.Font = New System.Drawing.Font("Tahoma", 9.0!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Label91.Location = New System.Drawing.Point(8, 288)
        Me.Label91.Name = "Label91"
        Me.Label91.Size = New System.Drawing.Size(64, 14)
        Me.Label91.TabIndex = 22
        Me.Label91.Text = "PAN No.*"
        '
        'Label92
        '
        Me.Label92.AutoSize = True
        Me.Label92.Font = New System.Drawing.Font("Tahoma", 9.0!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Label92.Location = New System.Drawing.Point(7, 261)
        Me.Label92.Name = "Label92"
        Me.Label92.Size = New System.Drawing.Size(66, 14)
        Me.Label92.TabIndex = 19
        Me.Label92.Text = "BDE Code"
        '
        'Label93
        '
        Me.Label93.AutoSize = True
        Me.Label93.Font = New System.Drawing.Font("Tahoma", 9.0!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Label93.Location = New System.Drawing.Point(8, 236)
        Me.Label93.Name = "Label93"
        Me.Label93.Size = New System.Drawing.Size(62, 14)
        Me.Label93.TabIndex = 17
        Me.Label93.Text = "MA Code"
        '
        'Label94
        '
        Me.Label94.AutoSize = True
        Me.Label94.Font = New System.Drawing.Font("Tahoma", 9.0!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Label94.Location = New System.Drawing.Point(8, 212)
        Me.Label94.Name = "Label94"
        Me.Label94.Size = New System.Drawing.Size(62, 14)
        Me.Label94.TabIndex = 15
        Me.Label94.Text = "RM Code"
        '
        'Label95
        '
        Me.Label95.AutoSize = True
        Me.Label95.Font = New System.Drawing.Font("Tahoma", 9.0!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Label95.Location = New System.Drawing.Point(8, 186)
        Me.Label95.Name = "Label95"
        Me.Label95.Size = New System.Drawing.Size(65, 14)
        Me.Label95.TabIndex = 13
        Me.Label95.Text = "Email-ID*"
        '
        'xtbFirstName_SH
        '
        Me.xtbFirstName_SH.Alignment = System.Windows.Forms.HorizontalAlignment.Left
        Me.xtbFirstName_SH.AllowNegative = False
        Me.xtbFirstName_SH.AllowSpaces = True
        Me.xtbFirstName_SH.AllowSplChars = False
        Me.xtbFirstName_SH.Appearance = System.Windows.Forms.Appearance.Normal
        Me.xtbFirstName_SH.AssocCtl = ""
        Me.xtbFirstName_SH.BackColor = System.Drawing.Color.FromArgb(CType(CType(191, Byte), Integer), CType(CType(227, Byte), Integer), CType(CType(247, Byte), Integer))
        Me.xtbFirstName_SH.BorderStyle1 = xtb.xtb.eBorderStyle.FixedSingle
        Me.xtbFirstName_SH.CaseType = xtb.xtb.eCaseType.PropCase
        Me.xtbFirstName_SH.DataType = xtb.xtb.eDataType.AlphaNumeric
        Me.xtbFirstName_SH.DateMask = "dd-MMM-yyyy"
        Me.xtbFirstName_SH.DecimalPlaces = CType(0, Short)
        Me.xtbFirstName_SH.DefaultText = ""
        Me.xtbFirstName_SH.DisabledColor = System.Drawing.Color.FromArgb(CType(CType(221, Byte), Integer), CType(CType(221, Byte), Integer), CType(CType(221, Byte), Integer))
        Me.xtbFirstName_SH.Editable = True
        Me.xtbFirstName_SH.FieldName = "Client Name"
        Me.xtbFirstName_SH.ForeColor = System.Drawing.Color.Gray
        Me.xtbFirstName_SH.GotFocusColor = System.Drawing.Color.FromArgb(CType(CType(192, Byte), Integer), CType(CType(255, Byte), Integer), CType(CType(255, Byte), Integer))
        Me.xtbFirstName_SH.Location = New System.Drawing.Point(113, 108)
        Me.xtbFirstName_SH.LockedColor = System.Drawing.Color.FromArgb(CType(CType(190, Byte), Integer), CType(CType(222, Byte), Integer), CType(CType(223, Byte), Integer))
        Me.xtbFirstName_SH.LockedForeColor = System.Drawing.Color.FromArgb(CType(CType(0, Byte), Integer), CType(CType(0, Byte), Integer), CType(CType(255, Byte), Integer))
        Me.xtbFirstName_SH.LostFocusColor = System.Drawing.Color.FromArgb(CType(CType(220, Byte), Integer), CType(CType(240, Byte), Integer), CType(CType(255, Byte), Integer))
        Me.xtbFirstName_SH.MaintainState = True
        Me.xtbFirstName_SH.MaxLength = 100
        Me.xtbFirstName_SH.MustFillColor = System.Drawing.Color.FromArgb(CType(CType(191, Byte), Integer), CType(CType(227, Byte), Integer), CType(CType(247, Byte), Integer))
        Me.xtbFirstName_SH.Name = "xtbFirstName_SH"
        Me.xtbFirstName_SH.Persist = False
        Me.xtbFirstName_SH.RangeMax = 0.0R
        Me.xtbFirstName_SH.RangeMin = 0.0R
        Me.xtbFirstName_SH.Required = True
        Me.xtbFirstName_SH.SaveData = True
        Me.xtbFirstName_SH.Size = New System.Drawing.Size(150, 21)
        Me.xtbFirstName_SH.TabIndex = 8
        Me.xtbFirstName_SH.TabOnReturnKey = True
        Me.xtbFirstName_SH.Tag = "*"
        Me.xtbFirstName_SH.ValidData = False
        Me.xtbFirstName_SH.ValidKeys = ""
        Me.xtbFirstName_SH.ValidKeysData = Nothing
        '
        'Label96
        '
        Me.Label96.AutoSize = True
        Me.Label96.Font = New System.Drawing.Font("Tahoma", 9.0!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Label96.Location = New System.Drawing.Point(109, 59)
        Me.Label96.Name = "Label96"
        Me.Label96.Size = New System.Drawing.Size(87, 14)
        Me.Label96.TabIndex = 4
        Me.Label96.Text = "Client Name*"
        '
        'Label98
        '
        Me.Label98.AutoSize = True
        Me.Label98.Font = New System.Drawing.Font("Tahoma", 11.25!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Label98.ForeColor = System.Drawing.Color.DarkRed
        Me.Label98.Location = New System.Drawing.Point(12, 0)
        Me.Label98.Name = "Label98"
        Me.Label98.Size = New System.Drawing.Size(175, 18)
        Me.Label98.TabIndex = 0
        Me.Label98.Text = "Account Opening Form"
        '
        'tbClientBankDetails
        '
        Me.tbClientBankDetails.Controls.Add(Me.btnBank_Previous)
        Me.tbClientBankDetails.Controls.Add(Me.GroupBox2)
        Me.tbClientBankDetails.Location = New System.Drawing.Point(4, 22)
        Me.tbClientBankDetails.Name = "tbClientBankDetails"
        Me.tbClientBankDetails.Size = New System.Drawing.Size(870, 601)
        Me.tbClientBankDetails.TabIndex = 5
        Me.tbClientBankDetails.Text = "Bank Details"
        Me.tbClientBankDetails.UseVisualStyleBackColor = True
        '
        'btnBank_Previous
        '
        Me.btnBank_Previous.Location = New System.Drawing.Point(782, 365)
        Me.btnBank_Previous.Name = "btnBank_Previous"
        Me.btnBank_Previous.Size = New System.Drawing.Size(75, 23)
        Me.btnBank_Previous.TabIndex = 36
        Me.btnBank_Previous.Text = "Previous"
        Me.btnBank_Previous.UseVisualStyleBackColor = True
        '
        'GroupBox2
        '
        Me.GroupBox2.Controls.Add(Me.pnlBankProof)
        Me.GroupBox2.Location = New System.Drawing.Point(6, 7)
        Me.GroupBox2.Name = "GroupBox2"
        Me.GroupBox2.Size = New System.Drawing.Size(861, 343)
        Me.GroupBox2.TabIndex = 5
        Me.GroupBox2.TabStop = False
        Me.GroupBox2.Text = "Client Bank Details"
        '
        'pnlBankProof
        '
        Me.pnlBankProof.Controls.Add(Me.grpBankDetails_Comm)
        Me.pnlBankProof.Controls.Add(Me.grpBankDetails_Equity)
        Me.pnlBankProof.Controls.Add(Me.chkNmdChq)
        Me.pnlBankProof.Controls.Add(Me.chkUniCommodities)
        Me.pnlBankProof.Controls.Add(Me.cmbBnkName)
        Me.pnlBankProof.Controls.Add(Me.xtbBnkAccNo)
        Me.pnlBankProof.Controls.Add(Me.lblDiffCheque)
        Me.pnlBankProof.Controls.Add(Me.lblBankName)
        Me.pnlBankProof.Controls.Add(Me.lblBnkAccNo)
        Me.pnlBankProof.Controls.Add(Me.cmbAccTyp)
        Me.pnlBankProof.Controls.Add(Me.lblAccountTyp)
        Me.pnlBankProof.Controls.Add(Me.chkCallerenCheque)
        Me.pnlBankProof.Controls.Add(Me.chkBnkStatement)
        Me.pnlBankProof.Controls.Add(Me.chkBnkPass)
        Me.pnlBankProof.Controls.Add(Me.chkBankProof)
        Me.pnlBankProof.Location = New System.Drawing.Point(6, 38)
        Me.pnlBankProof.Name = "pnlBankProof"
        Me.pnlBankProof.Size = New System.Drawing.Size(851, 299)
        Me.pnlBankProof.TabIndex = 71
        '
        'grpBankDetails_Comm
        '
        Me.grpBankDetails_Comm.Controls.Add(Me.cmbCompAccNo_Com)
        Me.grpBankDetails_Comm.Controls.Add(Me.cmbCompDetails_Com)
        Me.grpBankDetails_Comm.Controls.Add(Me.Label37)
        Me.grpBankDetails_Comm.Controls.Add(Me.Label38)
        Me.grpBankDetails_Comm.Controls.Add(Me.cmbBankNameC)
        Me.grpBankDetails_Comm.Controls.Add(Me.chkChequeDetailC)
        Me.grpBankDetails_Comm.Controls.Add(Me.lblBnkNC)
        Me.grpBankDetails_Comm.Controls.Add(Me.xtbAmountC)
        Me.grpBankDetails_Comm.Controls.Add(Me.lblBnkAccNC)
        Me.grpBankDetails_Comm.Controls.Add(Me.xtbChqNoC)
        Me.grpBankDetails_Comm.Controls.Add(Me.lblChqC)
        Me.grpBankDetails_Comm.Controls.Add(Me.xtbBankAccNoC)
        Me.grpBankDetails_Comm.Controls.Add(Me.lblAmtC)
        Me.grpBankDetails_Comm.Controls.Add(Me.dtpIssDateC)
        Me.grpBankDetails_Comm.Controls.Add(Me.lblIssDC)
        Me.grpBankDetails_Comm.Location = New System.Drawing.Point(10, 191)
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
        Me.cmbCompAccNo_Com.Location = New System.Drawing.Point(318, 73)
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
        Me.cmbCompDetails_Com.Location = New System.Drawing.Point(122, 74)
        Me.cmbCompDetails_Com.Name = "cmbCompDetails_Com"
        Me.cmbCompDetails_Com.Size = New System.Drawing.Size(186, 21)
        Me.cmbCompDetails_Com.TabIndex = 36
        Me.cmbCompDetails_Com.Tag = "Company Bank Name"
        '
        'Label37
        '
        Me.Label37.AutoSize = True
        Me.Label37.Location = New System.Drawing.Point(315, 57)
        Me.Label37.Name = "Label37"
        Me.Label37.Size = New System.Drawing.Size(115, 13)
        Me.Label37.TabIndex = 37
        Me.Label37.Text = "Company Bank A/C No"
        '
        'Label38
        '
        Me.Label38.AutoSize = True
        Me.Label38.Location = New System.Drawing.Point(124, 57)
        Me.Label38.Name = "Label38"
        Me.Label38.Size = New System.Drawing.Size(108, 13)
        Me.Label38.TabIndex = 35
        Me.Label38.Text = "Company Bank Name"
        '
        'cmbBankNameC
        '
        Me.cmbBankNameC.AutoCompleteMode = System.Windows.Forms.AutoCompleteMode.SuggestAppend
        Me.cmbBankNameC.AutoCompleteSource = System.Windows.Forms.AutoCompleteSource.ListItems
        Me.cmbBankNameC.Enabled = False
        Me.cmbBankNameC.ForeColor = System.Drawing.SystemColors.ActiveCaption
        Me.cmbBankNameC.FormattingEnabled = True
        Me.cmbBankNameC.Items.AddRange(New Object() {"ICICI", "AXIS", "HDFC", "SBI"})
        Me.cmbBankNameC.Location = New System.Drawing.Point(122, 30)
        Me.cmbBankNameC.Name = "cmbBankNameC"
        Me.cmbBankNameC.Size = New System.Drawing.Size(187, 21)
        Me.cmbBankNameC.TabIndex = 26
        '
        'chkChequeDetailC
        '
        Me.chkChequeDetailC.AutoSize = True
        Me.chkChequeDetailC.Font = New System.Drawing.Font("Tahoma", 8.25!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.chkChequeDetailC.Location = New System.Drawing.Point(7, 31)
        Me.chkChequeDetailC.Name = "chkChequeDetailC"
        Me.chkChequeDetailC.Size = New System.Drawing.Size(114, 17)
        Me.chkChequeDetailC.TabIndex = 24
        Me.chkChequeDetailC.Text = "Cheque Detail *"
        Me.chkChequeDetailC.UseVisualStyleBackColor = True
        Me.chkChequeDetailC.Visible = False
        '
        'lblBnkNC
        '
        Me.lblBnkNC.AutoSize = True
        Me.lblBnkNC.Location = New System.Drawing.Point(120, 14)
        Me.lblBnkNC.Name = "lblBnkNC"
        Me.lblBnkNC.Size = New System.Drawing.Size(60, 13)
        Me.lblBnkNC.TabIndex = 25
        Me.lblBnkNC.Text = "Bank Name"
        '
        'xtbAmountC
        '
        Me.xtbAmountC.Alignment = System.Windows.Forms.HorizontalAlignment.Left
        Me.xtbAmountC.AllowNegative = False
        Me.xtbAmountC.AllowSpaces = False
        Me.xtbAmountC.AllowSplChars = False
        Me.xtbAmountC.Appearance = System.Windows.Forms.Appearance.Normal
        Me.xtbAmountC.AssocCtl = ""
        Me.xtbAmountC.BackColor = System.Drawing.Color.FromArgb(CType(CType(191, Byte), Integer), CType(CType(227, Byte), Integer), CType(CType(247, Byte), Integer))
        Me.xtbAmountC.BorderStyle1 = xtb.xtb.eBorderStyle.FixedSingle
        Me.xtbAmountC.CaseType = xtb.xtb.eCaseType.NoCase
        Me.xtbAmountC.DataType = xtb.xtb.eDataType.NumberField
        Me.xtbAmountC.DateMask = "dd-MMM-yyyy"
        Me.xtbAmountC.DecimalPlaces = CType(2, Short)
        Me.xtbAmountC.DefaultText = ""
        Me.xtbAmountC.DisabledColor = System.Drawing.Color.FromArgb(CType(CType(221, Byte), Integer), CType(CType(221, Byte), Integer), CType(CType(221, Byte), Integer))
        Me.xtbAmountC.Editable = True
        Me.xtbAmountC.Enabled = False
        Me.xtbAmountC.FieldName = ""
        Me.xtbAmountC.ForeColor = System.Drawing.Color.Gray
        Me.xtbAmountC.GotFocusColor = System.Drawing.Color.FromArgb(CType(CType(192, Byte), Integer), CType(CType(255, Byte), Integer), CType(CType(255, Byte), Integer))
        Me.xtbAmountC.Location = New System.Drawing.Point(574, 30)
        Me.xtbAmountC.LockedColor = System.Drawing.Color.FromArgb(CType(CType(190, Byte), Integer), CType(CType(222, Byte), Integer), CType(CType(223, Byte), Integer))
        Me.xtbAmountC.LockedForeColor = System.Drawing.Color.FromArgb(CType(CType(0, Byte), Integer), CType(CType(0, Byte), Integer), CType(CType(255, Byte), Integer))
        Me.xtbAmountC.LostFocusColor = System.Drawing.Color.FromArgb(CType(CType(220, Byte), Integer), CType(CType(240, Byte), Integer), CType(CType(255, Byte), Integer))
        Me.xtbAmountC.MaintainState = True
        Me.xtbAmountC.MaxLength = 12
        Me.xtbAmountC.MustFillColor = System.Drawing.Color.FromArgb(CType(CType(191, Byte), Integer), CType(CType(227, Byte), Integer), CType(CType(247, Byte), Integer))
        Me.xtbAmountC.Name = "xtbAmountC"
    End Sub

End Class
End Namespace
