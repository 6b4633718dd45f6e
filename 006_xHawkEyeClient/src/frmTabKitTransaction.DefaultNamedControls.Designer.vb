Namespace xHawkEyeClient
Partial Class frmTabKitTransaction
    Inherits System.Windows.Forms.Form

    <System.Diagnostics.DebuggerStepThrough()> _
    Private Sub InitializeComponentPart8()
        '
        'DateTimePicker1
        '
        Me.DateTimePicker1.MinDate = New Date(1980, 1, 1, 0, 0, 0, 0)
        Me.DateTimePicker1.Name = "DateTimePicker1"
        Me.DateTimePicker1.Size = New System.Drawing.Size(137, 20)
        Me.DateTimePicker1.TabIndex = 33
        Me.DateTimePicker1.Value = New Date(1980, 1, 1, 0, 0, 0, 0)
        '
        'ComboBox1
        '
        Me.ComboBox1.DisplayMember = "1"
        Me.ComboBox1.DropDownStyle = System.Windows.Forms.ComboBoxStyle.DropDownList
        Me.ComboBox1.ForeColor = System.Drawing.SystemColors.ActiveCaption
        Me.ComboBox1.FormattingEnabled = True
        Me.ComboBox1.Items.AddRange(New Object() {"MR.", "MRS.", "Ms."})
        Me.ComboBox1.Location = New System.Drawing.Point(113, 86)
        Me.ComboBox1.Name = "ComboBox1"
        Me.ComboBox1.Size = New System.Drawing.Size(76, 21)
        Me.ComboBox1.TabIndex = 6
        Me.ComboBox1.ValueMember = "1"
        '
        'Panel2
        '
        Me.Panel2.BackColor = System.Drawing.Color.DarkCyan
        Me.Panel2.Location = New System.Drawing.Point(3, 22)
        Me.Panel2.Name = "Panel2"
        Me.Panel2.Size = New System.Drawing.Size(978, 10)
        Me.Panel2.TabIndex = 1
        '
        'CheckBox3
        '
        Me.CheckBox3.AutoSize = True
        Me.CheckBox3.Font = New System.Drawing.Font("Tahoma", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.CheckBox3.Location = New System.Drawing.Point(774, 220)
        Me.CheckBox3.Name = "CheckBox3"
        Me.CheckBox3.Size = New System.Drawing.Size(44, 17)
        Me.CheckBox3.TabIndex = 51
        Me.CheckBox3.Text = "LAS"
        Me.CheckBox3.UseVisualStyleBackColor = True
        Me.CheckBox3.Visible = False
        '
        'CheckBox4
        '
        Me.CheckBox4.AutoSize = True
        Me.CheckBox4.Font = New System.Drawing.Font("Tahoma", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.CheckBox4.Location = New System.Drawing.Point(723, 220)
        Me.CheckBox4.Name = "CheckBox4"
        Me.CheckBox4.Size = New System.Drawing.Size(39, 17)
        Me.CheckBox4.TabIndex = 50
        Me.CheckBox4.Text = "DP"
        Me.CheckBox4.UseVisualStyleBackColor = True
        Me.CheckBox4.Visible = False
        '
        'Label8
        '
        Me.Label8.AutoSize = True
        Me.Label8.Font = New System.Drawing.Font("Tahoma", 9.0!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Label8.Location = New System.Drawing.Point(720, 239)
        Me.Label8.Name = "Label8"
        Me.Label8.Size = New System.Drawing.Size(73, 14)
        Me.Label8.TabIndex = 52
        Me.Label8.Text = "Exchange*"
        Me.Label8.Visible = False
        '
        'Label9
        '
        Me.Label9.AutoSize = True
        Me.Label9.Font = New System.Drawing.Font("Tahoma", 8.25!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Label9.Location = New System.Drawing.Point(110, 318)
        Me.Label9.Name = "Label9"
        Me.Label9.Size = New System.Drawing.Size(192, 13)
        Me.Label9.TabIndex = 18
        Me.Label9.Text = "In the name of Partenership firm"
        '
        'Label10
        '
        Me.Label10.AutoSize = True
        Me.Label10.Font = New System.Drawing.Font("Tahoma", 8.25!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Label10.ForeColor = System.Drawing.Color.Red
        Me.Label10.Location = New System.Drawing.Point(208, 40)
        Me.Label10.Name = "Label10"
        Me.Label10.Size = New System.Drawing.Size(158, 13)
        Me.Label10.TabIndex = 3
        Me.Label10.Text = "(Select Account Type first)"
        '
        'Label11
        '
        Me.Label11.AutoSize = True
        Me.Label11.Font = New System.Drawing.Font("Tahoma", 8.25!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Label11.ForeColor = System.Drawing.SystemColors.ActiveCaption
        Me.Label11.Location = New System.Drawing.Point(12, 40)
        Me.Label11.Name = "Label11"
        Me.Label11.Size = New System.Drawing.Size(200, 13)
        Me.Label11.TabIndex = 2
        Me.Label11.Text = "Fields marked as * are mandatory"
        '
        'ComboBox2
        '
        Me.ComboBox2.DropDownStyle = System.Windows.Forms.ComboBoxStyle.DropDownList
        Me.ComboBox2.FormattingEnabled = True
        Me.ComboBox2.Items.AddRange(New Object() {"Gujarat", "Maharashtra", "Andhra Pradesh", "TamilNadu"})
        Me.ComboBox2.Location = New System.Drawing.Point(459, 367)
        Me.ComboBox2.Name = "ComboBox2"
        Me.ComboBox2.Size = New System.Drawing.Size(190, 21)
        Me.ComboBox2.TabIndex = 45
        '
        'Xtb6
        '
        Me.Xtb6.Alignment = 0
        Me.Xtb6.AllowNegative = False
        Me.Xtb6.AllowSpaces = True
        Me.Xtb6.AllowSplChars = False
        Me.Xtb6.Appearance = 0
        Me.Xtb6.AssocCtl = ""
        Me.Xtb6.BackColor = System.Drawing.Color.FromArgb(CType(CType(191, Byte), Integer), CType(CType(227, Byte), Integer), CType(CType(247, Byte), Integer))
        Me.Xtb6.BorderStyle1 = 1
        Me.Xtb6.CaseType = xtb.xtb.eCaseType.UpperCase
        Me.Xtb6.DataType = xtb.xtb.eDataType.AlphaNumericCharacter
        Me.Xtb6.DateMask = "dd-MMM-yyyy"
        Me.Xtb6.DecimalPlaces = 0
        Me.Xtb6.DefaultText = ""
        Me.Xtb6.DisabledColor = System.Drawing.Color.FromArgb(CType(CType(221, Byte), Integer), CType(CType(221, Byte), Integer), CType(CType(221, Byte), Integer))
        Me.Xtb6.Editable = True
        Me.Xtb6.FieldName = "City"
        Me.Xtb6.ForeColor = System.Drawing.Color.Gray
        Me.Xtb6.GotFocusColor = System.Drawing.Color.FromArgb(CType(CType(192, Byte), Integer), CType(CType(255, Byte), Integer), CType(CType(255, Byte), Integer))
        Me.Xtb6.Location = New System.Drawing.Point(459, 340)
        Me.Xtb6.LockedColor = System.Drawing.Color.FromArgb(CType(CType(190, Byte), Integer), CType(CType(222, Byte), Integer), CType(CType(223, Byte), Integer))
        Me.Xtb6.LockedForeColor = System.Drawing.Color.FromArgb(CType(CType(0, Byte), Integer), CType(CType(0, Byte), Integer), CType(CType(255, Byte), Integer))
        Me.Xtb6.LostFocusColor = System.Drawing.Color.FromArgb(CType(CType(220, Byte), Integer), CType(CType(240, Byte), Integer), CType(CType(255, Byte), Integer))
        Me.Xtb6.MaintainState = True
        Me.Xtb6.MaxLength = 20
        Me.Xtb6.MustFillColor = System.Drawing.Color.FromArgb(CType(CType(191, Byte), Integer), CType(CType(227, Byte), Integer), CType(CType(247, Byte), Integer))
        Me.Xtb6.Name = "Xtb6"
        Me.Xtb6.Persist = False
        Me.Xtb6.RangeMax = 0.0R
        Me.Xtb6.RangeMin = 0.0R
        Me.Xtb6.Required = True
        Me.Xtb6.SaveData = True
        Me.Xtb6.Size = New System.Drawing.Size(190, 20)
        Me.Xtb6.TabIndex = 43
        Me.Xtb6.TabOnReturnKey = True
        Me.Xtb6.Tag = "*"
        Me.Xtb6.ValidData = False
        Me.Xtb6.ValidKeys = ""
        Me.Xtb6.ValidKeysData = Nothing
        '
        'Xtb7
        '
        Me.Xtb7.Alignment = 0
        Me.Xtb7.AllowNegative = False
        Me.Xtb7.AllowSpaces = True
        Me.Xtb7.AllowSplChars = False
        Me.Xtb7.Appearance = 0
        Me.Xtb7.AssocCtl = ""
        Me.Xtb7.BackColor = System.Drawing.Color.FromArgb(CType(CType(191, Byte), Integer), CType(CType(227, Byte), Integer), CType(CType(247, Byte), Integer))
        Me.Xtb7.BorderStyle1 = 1
        Me.Xtb7.CaseType = xtb.xtb.eCaseType.UpperCase
        Me.Xtb7.DataType = xtb.xtb.eDataType.AllCharacters
        Me.Xtb7.DateMask = "dd-MMM-yyyy"
        Me.Xtb7.DecimalPlaces = 0
        Me.Xtb7.DefaultText = ""
        Me.Xtb7.DisabledColor = System.Drawing.Color.FromArgb(CType(CType(221, Byte), Integer), CType(CType(221, Byte), Integer), CType(CType(221, Byte), Integer))
        Me.Xtb7.Editable = True
        Me.Xtb7.FieldName = ""
        Me.Xtb7.ForeColor = System.Drawing.Color.Gray
        Me.Xtb7.GotFocusColor = System.Drawing.Color.FromArgb(CType(CType(192, Byte), Integer), CType(CType(255, Byte), Integer), CType(CType(255, Byte), Integer))
        Me.Xtb7.Location = New System.Drawing.Point(459, 311)
        Me.Xtb7.LockedColor = System.Drawing.Color.FromArgb(CType(CType(190, Byte), Integer), CType(CType(222, Byte), Integer), CType(CType(223, Byte), Integer))
        Me.Xtb7.LockedForeColor = System.Drawing.Color.FromArgb(CType(CType(0, Byte), Integer), CType(CType(0, Byte), Integer), CType(CType(255, Byte), Integer))
        Me.Xtb7.LostFocusColor = System.Drawing.Color.FromArgb(CType(CType(220, Byte), Integer), CType(CType(240, Byte), Integer), CType(CType(255, Byte), Integer))
        Me.Xtb7.MaintainState = True
        Me.Xtb7.MaxLength = 50
        Me.Xtb7.MustFillColor = System.Drawing.Color.FromArgb(CType(CType(191, Byte), Integer), CType(CType(227, Byte), Integer), CType(CType(247, Byte), Integer))
        Me.Xtb7.Name = "Xtb7"
        Me.Xtb7.Persist = False
        Me.Xtb7.RangeMax = 0.0R
        Me.Xtb7.RangeMin = 0.0R
        Me.Xtb7.Required = True
        Me.Xtb7.SaveData = True
        Me.Xtb7.Size = New System.Drawing.Size(190, 20)
        Me.Xtb7.TabIndex = 41
        Me.Xtb7.TabOnReturnKey = True
        Me.Xtb7.ValidData = False
        Me.Xtb7.ValidKeys = ""
        Me.Xtb7.ValidKeysData = Nothing
        '
        'Xtb8
        '
        Me.Xtb8.Alignment = 0
        Me.Xtb8.AllowNegative = False
        Me.Xtb8.AllowSpaces = True
        Me.Xtb8.AllowSplChars = False
        Me.Xtb8.Appearance = 0
        Me.Xtb8.AssocCtl = ""
        Me.Xtb8.BackColor = System.Drawing.Color.FromArgb(CType(CType(191, Byte), Integer), CType(CType(227, Byte), Integer), CType(CType(247, Byte), Integer))
        Me.Xtb8.BorderStyle1 = 1
        Me.Xtb8.CaseType = xtb.xtb.eCaseType.UpperCase
        Me.Xtb8.DataType = xtb.xtb.eDataType.AllCharacters
        Me.Xtb8.DateMask = "dd-MMM-yyyy"
        Me.Xtb8.DecimalPlaces = 0
        Me.Xtb8.DefaultText = ""
        Me.Xtb8.DisabledColor = System.Drawing.Color.FromArgb(CType(CType(221, Byte), Integer), CType(CType(221, Byte), Integer), CType(CType(221, Byte), Integer))
        Me.Xtb8.Editable = True
        Me.Xtb8.FieldName = ""
        Me.Xtb8.ForeColor = System.Drawing.Color.Gray
        Me.Xtb8.GotFocusColor = System.Drawing.Color.FromArgb(CType(CType(192, Byte), Integer), CType(CType(255, Byte), Integer), CType(CType(255, Byte), Integer))
        Me.Xtb8.Location = New System.Drawing.Point(459, 282)
        Me.Xtb8.LockedColor = System.Drawing.Color.FromArgb(CType(CType(190, Byte), Integer), CType(CType(222, Byte), Integer), CType(CType(223, Byte), Integer))
        Me.Xtb8.LockedForeColor = System.Drawing.Color.FromArgb(CType(CType(0, Byte), Integer), CType(CType(0, Byte), Integer), CType(CType(255, Byte), Integer))
        Me.Xtb8.LostFocusColor = System.Drawing.Color.FromArgb(CType(CType(220, Byte), Integer), CType(CType(240, Byte), Integer), CType(CType(255, Byte), Integer))
        Me.Xtb8.MaintainState = True
        Me.Xtb8.MaxLength = 50
        Me.Xtb8.MustFillColor = System.Drawing.Color.FromArgb(CType(CType(191, Byte), Integer), CType(CType(227, Byte), Integer), CType(CType(247, Byte), Integer))
        Me.Xtb8.Name = "Xtb8"
        Me.Xtb8.Persist = False
        Me.Xtb8.RangeMax = 0.0R
        Me.Xtb8.RangeMin = 0.0R
        Me.Xtb8.Required = True
        Me.Xtb8.SaveData = True
        Me.Xtb8.Size = New System.Drawing.Size(190, 20)
        Me.Xtb8.TabIndex = 39
        Me.Xtb8.TabOnReturnKey = True
        Me.Xtb8.ValidData = False
        Me.Xtb8.ValidKeys = ""
        Me.Xtb8.ValidKeysData = Nothing
        '
        'Xtb9
        '
        Me.Xtb9.Alignment = 0
        Me.Xtb9.AllowNegative = False
        Me.Xtb9.AllowSpaces = True
        Me.Xtb9.AllowSplChars = False
        Me.Xtb9.Appearance = 0
        Me.Xtb9.AssocCtl = ""
        Me.Xtb9.BackColor = System.Drawing.Color.FromArgb(CType(CType(191, Byte), Integer), CType(CType(227, Byte), Integer), CType(CType(247, Byte), Integer))
        Me.Xtb9.BorderStyle1 = 1
        Me.Xtb9.CaseType = xtb.xtb.eCaseType.UpperCase
        Me.Xtb9.DataType = xtb.xtb.eDataType.AllCharacters
        Me.Xtb9.DateMask = "dd-MMM-yyyy"
        Me.Xtb9.DecimalPlaces = 0
        Me.Xtb9.DefaultText = ""
        Me.Xtb9.DisabledColor = System.Drawing.Color.FromArgb(CType(CType(221, Byte), Integer), CType(CType(221, Byte), Integer), CType(CType(221, Byte), Integer))
        Me.Xtb9.Editable = True
        Me.Xtb9.FieldName = "Address"
        Me.Xtb9.ForeColor = System.Drawing.Color.Gray
        Me.Xtb9.GotFocusColor = System.Drawing.Color.FromArgb(CType(CType(192, Byte), Integer), CType(CType(255, Byte), Integer), CType(CType(255, Byte), Integer))
        Me.Xtb9.Location = New System.Drawing.Point(459, 254)
        Me.Xtb9.LockedColor = System.Drawing.Color.FromArgb(CType(CType(190, Byte), Integer), CType(CType(222, Byte), Integer), CType(CType(223, Byte), Integer))
        Me.Xtb9.LockedForeColor = System.Drawing.Color.FromArgb(CType(CType(0, Byte), Integer), CType(CType(0, Byte), Integer), CType(CType(255, Byte), Integer))
        Me.Xtb9.LostFocusColor = System.Drawing.Color.FromArgb(CType(CType(220, Byte), Integer), CType(CType(240, Byte), Integer), CType(CType(255, Byte), Integer))
        Me.Xtb9.MaintainState = True
        Me.Xtb9.MaxLength = 50
        Me.Xtb9.MustFillColor = System.Drawing.Color.FromArgb(CType(CType(191, Byte), Integer), CType(CType(227, Byte), Integer), CType(CType(247, Byte), Integer))
        Me.Xtb9.Name = "Xtb9"
        Me.Xtb9.Persist = False
        Me.Xtb9.RangeMax = 0.0R
        Me.Xtb9.RangeMin = 0.0R
        Me.Xtb9.Required = True
        Me.Xtb9.SaveData = True
        Me.Xtb9.Size = New System.Drawing.Size(190, 20)
        Me.Xtb9.TabIndex = 37
        Me.Xtb9.TabOnReturnKey = True
        Me.Xtb9.Tag = "*"
        Me.Xtb9.ValidData = False
        Me.Xtb9.ValidKeys = ""
        Me.Xtb9.ValidKeysData = Nothing
        '
        'Xtb10
        '
        Me.Xtb10.Alignment = 0
        Me.Xtb10.AllowNegative = False
        Me.Xtb10.AllowSpaces = False
        Me.Xtb10.AllowSplChars = False
        Me.Xtb10.Appearance = 0
        Me.Xtb10.AssocCtl = ""
        Me.Xtb10.BackColor = System.Drawing.Color.FromArgb(CType(CType(191, Byte), Integer), CType(CType(227, Byte), Integer), CType(CType(247, Byte), Integer))
        Me.Xtb10.BorderStyle1 = 1
        Me.Xtb10.CaseType = xtb.xtb.eCaseType.AllCharacters
        Me.Xtb10.DataType = xtb.xtb.eDataType.Number
        Me.Xtb10.DateMask = "dd-MMM-yyyy"
        Me.Xtb10.DecimalPlaces = 0
        Me.Xtb10.DefaultText = "0"
        Me.Xtb10.DisabledColor = System.Drawing.Color.FromArgb(CType(CType(221, Byte), Integer), CType(CType(221, Byte), Integer), CType(CType(221, Byte), Integer))
        Me.Xtb10.Editable = True
        Me.Xtb10.FieldName = ""
        Me.Xtb10.ForeColor = System.Drawing.Color.Gray
        Me.Xtb10.GotFocusColor = System.Drawing.Color.FromArgb(CType(CType(192, Byte), Integer), CType(CType(255, Byte), Integer), CType(CType(255, Byte), Integer))
        Me.Xtb10.Location = New System.Drawing.Point(459, 117)
        Me.Xtb10.LockedColor = System.Drawing.Color.FromArgb(CType(CType(190, Byte), Integer), CType(CType(222, Byte), Integer), CType(CType(223, Byte), Integer))
        Me.Xtb10.LockedForeColor = System.Drawing.Color.FromArgb(CType(CType(0, Byte), Integer), CType(CType(0, Byte), Integer), CType(CType(255, Byte), Integer))
        Me.Xtb10.LostFocusColor = System.Drawing.Color.FromArgb(CType(CType(220, Byte), Integer), CType(CType(240, Byte), Integer), CType(CType(255, Byte), Integer))
        Me.Xtb10.MaintainState = True
        Me.Xtb10.MaxLength = 11
        Me.Xtb10.MustFillColor = System.Drawing.Color.FromArgb(CType(CType(191, Byte), Integer), CType(CType(227, Byte), Integer), CType(CType(247, Byte), Integer))
        Me.Xtb10.Name = "Xtb10"
        Me.Xtb10.Persist = False
        Me.Xtb10.RangeMax = 0.0R
        Me.Xtb10.RangeMin = 0.0R
        Me.Xtb10.Required = True
        Me.Xtb10.SaveData = True
        Me.Xtb10.Size = New System.Drawing.Size(190, 20)
        Me.Xtb10.TabIndex = 31
        Me.Xtb10.TabOnReturnKey = True
        Me.Xtb10.Text = "0"
        Me.Xtb10.TextAlign = System.Windows.Forms.HorizontalAlignment.Right
        Me.Xtb10.ValidData = False
        Me.Xtb10.ValidKeys = ""
        Me.Xtb10.ValidKeysData = Nothing
        '
        'Xtb11
        '
        Me.Xtb11.Alignment = 0
        Me.Xtb11.AllowNegative = False
        Me.Xtb11.AllowSpaces = False
        Me.Xtb11.AllowSplChars = False
        Me.Xtb11.Appearance = 0
        Me.Xtb11.AssocCtl = ""
        Me.Xtb11.BackColor = System.Drawing.Color.FromArgb(CType(CType(191, Byte), Integer), CType(CType(227, Byte), Integer), CType(CType(247, Byte), Integer))
        Me.Xtb11.BorderStyle1 = 1
        Me.Xtb11.CaseType = xtb.xtb.eCaseType.AllCharacters
        Me.Xtb11.DataType = xtb.xtb.eDataType.Number
        Me.Xtb11.DateMask = "dd-MMM-yyyy"
        Me.Xtb11.DecimalPlaces = 0
        Me.Xtb11.DefaultText = "0"
        Me.Xtb11.DisabledColor = System.Drawing.Color.FromArgb(CType(CType(221, Byte), Integer), CType(CType(221, Byte), Integer), CType(CType(221, Byte), Integer))
        Me.Xtb11.Editable = True
        Me.Xtb11.FieldName = "Contact No"
        Me.Xtb11.ForeColor = System.Drawing.Color.Gray
        Me.Xtb11.GotFocusColor = System.Drawing.Color.FromArgb(CType(CType(192, Byte), Integer), CType(CType(255, Byte), Integer), CType(CType(255, Byte), Integer))
        Me.Xtb11.Location = New System.Drawing.Point(459, 86)
        Me.Xtb11.LockedColor = System.Drawing.Color.FromArgb(CType(CType(190, Byte), Integer), CType(CType(222, Byte), Integer), CType(CType(223, Byte), Integer))
        Me.Xtb11.LockedForeColor = System.Drawing.Color.FromArgb(CType(CType(0, Byte), Integer), CType(CType(0, Byte), Integer), CType(CType(255, Byte), Integer))
        Me.Xtb11.LostFocusColor = System.Drawing.Color.FromArgb(CType(CType(220, Byte), Integer), CType(CType(240, Byte), Integer), CType(CType(255, Byte), Integer))
        Me.Xtb11.MaintainState = True
        Me.Xtb11.MaxLength = 11
        Me.Xtb11.MustFillColor = System.Drawing.Color.FromArgb(CType(CType(191, Byte), Integer), CType(CType(227, Byte), Integer), CType(CType(247, Byte), Integer))
        Me.Xtb11.Name = "Xtb11"
        Me.Xtb11.Persist = False
        Me.Xtb11.RangeMax = 0.0R
        Me.Xtb11.RangeMin = 0.0R
        Me.Xtb11.Required = True
        Me.Xtb11.SaveData = True
        Me.Xtb11.Size = New System.Drawing.Size(190, 20)
        Me.Xtb11.TabIndex = 29
        Me.Xtb11.TabOnReturnKey = True
        Me.Xtb11.Tag = "*"
        Me.Xtb11.Text = "0"
        Me.Xtb11.TextAlign = System.Windows.Forms.HorizontalAlignment.Right
        Me.Xtb11.ValidData = False
        Me.Xtb11.ValidKeys = ""
        Me.Xtb11.ValidKeysData = Nothing
        '
        'Label12
        '
        Me.Label12.AutoSize = True
        Me.Label12.Font = New System.Drawing.Font("Tahoma", 9.0!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Label12.Location = New System.Drawing.Point(369, 398)
        Me.Label12.Name = "Label12"
        Me.Label12.Size = New System.Drawing.Size(63, 14)
        Me.Label12.TabIndex = 46
        Me.Label12.Text = "Pincode*"
        '
        'Label13
        '
        Me.Label13.AutoSize = True
        Me.Label13.Font = New System.Drawing.Font("Tahoma", 9.0!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Label13.Location = New System.Drawing.Point(369, 369)
        Me.Label13.Name = "Label13"
        Me.Label13.Size = New System.Drawing.Size(49, 14)
        Me.Label13.TabIndex = 44
        Me.Label13.Text = "State*"
        '
        'Label14
        '
        Me.Label14.AutoSize = True
        Me.Label14.Font = New System.Drawing.Font("Tahoma", 9.0!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Label14.Location = New System.Drawing.Point(369, 340)
        Me.Label14.Name = "Label14"
        Me.Label14.Size = New System.Drawing.Size(39, 14)
        Me.Label14.TabIndex = 42
        Me.Label14.Text = "City*"
        '
        'Label15
        '
        Me.Label15.AutoSize = True
        Me.Label15.Font = New System.Drawing.Font("Tahoma", 9.0!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Label15.Location = New System.Drawing.Point(369, 311)
        Me.Label15.Name = "Label15"
        Me.Label15.Size = New System.Drawing.Size(68, 14)
        Me.Label15.TabIndex = 40
        Me.Label15.Text = "Address 3"
        '
        'Label16
        '
        Me.Label16.AutoSize = True
        Me.Label16.Font = New System.Drawing.Font("Tahoma", 9.0!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Label16.Location = New System.Drawing.Point(369, 282)
        Me.Label16.Name = "Label16"
        Me.Label16.Size = New System.Drawing.Size(68, 14)
        Me.Label16.TabIndex = 38
        Me.Label16.Text = "Address 2"
        '
        'Label17
        '
        Me.Label17.AutoSize = True
        Me.Label17.Font = New System.Drawing.Font("Tahoma", 9.0!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Label17.Location = New System.Drawing.Point(369, 254)
        Me.Label17.Name = "Label17"
        Me.Label17.Size = New System.Drawing.Size(76, 14)
        Me.Label17.TabIndex = 36
        Me.Label17.Text = "Address 1*"
        '
        'Label18
        '
        Me.Label18.AutoSize = True
        Me.Label18.Font = New System.Drawing.Font("Tahoma", 9.0!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Label18.Location = New System.Drawing.Point(358, 186)
        Me.Label18.Name = "Label18"
        Me.Label18.Size = New System.Drawing.Size(87, 14)
        Me.Label18.TabIndex = 34
        Me.Label18.Text = "Client Status"
        '
        'Label19
        '
        Me.Label19.AutoSize = True
        Me.Label19.Font = New System.Drawing.Font("Tahoma", 9.0!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Label19.Location = New System.Drawing.Point(311, 150)
        Me.Label19.Name = "Label19"
        Me.Label19.Size = New System.Drawing.Size(142, 14)
        Me.Label19.TabIndex = 32
        Me.Label19.Text = "Date of Incorporation"
        '
        'Label20
        '
        Me.Label20.AutoSize = True
        Me.Label20.Font = New System.Drawing.Font("Tahoma", 9.0!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Label20.Location = New System.Drawing.Point(365, 117)
        Me.Label20.Name = "Label20"
        Me.Label20.Size = New System.Drawing.Size(51, 14)
        Me.Label20.TabIndex = 30
        Me.Label20.Text = "Fax No."
        '
        'Label21
        '
        Me.Label21.AutoSize = True
        Me.Label21.Font = New System.Drawing.Font("Tahoma", 9.0!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Label21.Location = New System.Drawing.Point(365, 86)
        Me.Label21.Name = "Label21"
        Me.Label21.Size = New System.Drawing.Size(83, 14)
        Me.Label21.TabIndex = 28
        Me.Label21.Text = "Mobile No. *"
        '
        'Xtb12
        '
        Me.Xtb12.Alignment = 0
        Me.Xtb12.AllowNegative = False
        Me.Xtb12.AllowSpaces = False
        Me.Xtb12.AllowSplChars = False
        Me.Xtb12.Appearance = 0
        Me.Xtb12.AssocCtl = ""
        Me.Xtb12.BackColor = System.Drawing.Color.FromArgb(CType(CType(191, Byte), Integer), CType(CType(227, Byte), Integer), CType(CType(247, Byte), Integer))
        Me.Xtb12.BorderStyle1 = 1
        Me.Xtb12.CaseType = xtb.xtb.eCaseType.AllCharacters
        Me.Xtb12.DataType = xtb.xtb.eDataType.Number
        Me.Xtb12.DateMask = "dd-MMM-yyyy"
        Me.Xtb12.DecimalPlaces = 0
        Me.Xtb12.DefaultText = "0"
        Me.Xtb12.DisabledColor = System.Drawing.Color.FromArgb(CType(CType(221, Byte), Integer), CType(CType(221, Byte), Integer), CType(CType(221, Byte), Integer))
        Me.Xtb12.Editable = True
        Me.Xtb12.FieldName = ""
        Me.Xtb12.ForeColor = System.Drawing.Color.Gray
        Me.Xtb12.GotFocusColor = System.Drawing.Color.FromArgb(CType(CType(192, Byte), Integer), CType(CType(255, Byte), Integer), CType(CType(255, Byte), Integer))
        Me.Xtb12.Location = New System.Drawing.Point(113, 454)
        Me.Xtb12.LockedColor = System.Drawing.Color.FromArgb(CType(CType(190, Byte), Integer), CType(CType(222, Byte), Integer), CType(CType(223, Byte), Integer))
        Me.Xtb12.LockedForeColor = System.Drawing.Color.FromArgb(CType(CType(0, Byte), Integer), CType(CType(0, Byte), Integer), CType(CType(255, Byte), Integer))
        Me.Xtb12.LostFocusColor = System.Drawing.Color.FromArgb(CType(CType(220, Byte), Integer), CType(CType(240, Byte), Integer), CType(CType(255, Byte), Integer))
        Me.Xtb12.MaintainState = True
        Me.Xtb12.MaxLength = 11
        Me.Xtb12.MustFillColor = System.Drawing.Color.FromArgb(CType(CType(191, Byte), Integer), CType(CType(227, Byte), Integer), CType(CType(247, Byte), Integer))
        Me.Xtb12.Name = "Xtb12"
        Me.Xtb12.Persist = False
        Me.Xtb12.RangeMax = 0.0R
        Me.Xtb12.RangeMin = 0.0R
        Me.Xtb12.Required = True
        Me.Xtb12.SaveData = True
        Me.Xtb12.Size = New System.Drawing.Size(191, 20)
        Me.Xtb12.TabIndex = 27
        Me.Xtb12.TabOnReturnKey = True
        Me.Xtb12.Text = "0"
        Me.Xtb12.TextAlign = System.Windows.Forms.HorizontalAlignment.Right
        Me.Xtb12.ValidData = False
        Me.Xtb12.ValidKeys = ""
        Me.Xtb12.ValidKeysData = Nothing
        '
        'Xtb13
        '
        Me.Xtb13.Alignment = 0
        Me.Xtb13.AllowNegative = False
        Me.Xtb13.AllowSpaces = False
        Me.Xtb13.AllowSplChars = False
        Me.Xtb13.Appearance = 0
        Me.Xtb13.AssocCtl = ""
        Me.Xtb13.BackColor = System.Drawing.Color.FromArgb(CType(CType(191, Byte), Integer), CType(CType(227, Byte), Integer), CType(CType(247, Byte), Integer))
        Me.Xtb13.BorderStyle1 = 1
        Me.Xtb13.CaseType = xtb.xtb.eCaseType.AllCharacters
        Me.Xtb13.DataType = xtb.xtb.eDataType.Number
        Me.Xtb13.DateMask = "dd-MMM-yyyy"
        Me.Xtb13.DecimalPlaces = 0
        Me.Xtb13.DefaultText = "0"
        Me.Xtb13.DisabledColor = System.Drawing.Color.FromArgb(CType(CType(221, Byte), Integer), CType(CType(221, Byte), Integer), CType(CType(221, Byte), Integer))
        Me.Xtb13.Editable = True
        Me.Xtb13.FieldName = ""
        Me.Xtb13.ForeColor = System.Drawing.Color.Gray
        Me.Xtb13.GotFocusColor = System.Drawing.Color.FromArgb(CType(CType(192, Byte), Integer), CType(CType(255, Byte), Integer), CType(CType(255, Byte), Integer))
        Me.Xtb13.Location = New System.Drawing.Point(112, 425)
        Me.Xtb13.LockedColor = System.Drawing.Color.FromArgb(CType(CType(190, Byte), Integer), CType(CType(222, Byte), Integer), CType(CType(223, Byte), Integer))
        Me.Xtb13.LockedForeColor = System.Drawing.Color.FromArgb(CType(CType(0, Byte), Integer), CType(CType(0, Byte), Integer), CType(CType(255, Byte), Integer))
        Me.Xtb13.LostFocusColor = System.Drawing.Color.FromArgb(CType(CType(220, Byte), Integer), CType(CType(240, Byte), Integer), CType(CType(255, Byte), Integer))
        Me.Xtb13.MaintainState = True
        Me.Xtb13.MaxLength = 11
        Me.Xtb13.MustFillColor = System.Drawing.Color.FromArgb(CType(CType(191, Byte), Integer), CType(CType(227, Byte), Integer), CType(CType(247, Byte), Integer))
        Me.Xtb13.Name = "Xtb13"
        Me.Xtb13.Persist = False
        Me.Xtb13.RangeMax = 0.0R
        Me.Xtb13.RangeMin = 0.0R
        Me.Xtb13.Required = True
        Me.Xtb13.SaveData = True
        Me.Xtb13.Size = New System.Drawing.Size(191, 20)
        Me.Xtb13.TabIndex = 25
        Me.Xtb13.TabOnReturnKey = True
        Me.Xtb13.Text = "0"
        Me.Xtb13.TextAlign = System.Windows.Forms.HorizontalAlignment.Right
        Me.Xtb13.ValidData = False
        Me.Xtb13.ValidKeys = ""
        Me.Xtb13.ValidKeysData = Nothing
        '
        'Xtb14
        '
        Me.Xtb14.Alignment = 0
        Me.Xtb14.AllowNegative = False
        Me.Xtb14.AllowSpaces = False
        Me.Xtb14.AllowSplChars = False
        Me.Xtb14.Appearance = 0
        Me.Xtb14.AssocCtl = ""
        Me.Xtb14.BackColor = System.Drawing.Color.FromArgb(CType(CType(191, Byte), Integer), CType(CType(227, Byte), Integer), CType(CType(247, Byte), Integer))
        Me.Xtb14.BorderStyle1 = 1
        Me.Xtb14.CaseType = xtb.xtb.eCaseType.AllCharacters
        Me.Xtb14.DataType = xtb.xtb.eDataType.Number
        Me.Xtb14.DateMask = "dd-MMM-yyyy"
        Me.Xtb14.DecimalPlaces = 0
        Me.Xtb14.DefaultText = "0"
        Me.Xtb14.DisabledColor = System.Drawing.Color.FromArgb(CType(CType(221, Byte), Integer), CType(CType(221, Byte), Integer), CType(CType(221, Byte), Integer))
        Me.Xtb14.Editable = True
        Me.Xtb14.FieldName = ""
        Me.Xtb14.ForeColor = System.Drawing.Color.Gray
        Me.Xtb14.GotFocusColor = System.Drawing.Color.FromArgb(CType(CType(192, Byte), Integer), CType(CType(255, Byte), Integer), CType(CType(255, Byte), Integer))
        Me.Xtb14.Location = New System.Drawing.Point(113, 396)
        Me.Xtb14.LockedColor = System.Drawing.Color.FromArgb(CType(CType(190, Byte), Integer), CType(CType(222, Byte), Integer), CType(CType(223, Byte), Integer))
        Me.Xtb14.LockedForeColor = System.Drawing.Color.FromArgb(CType(CType(0, Byte), Integer), CType(CType(0, Byte), Integer), CType(CType(255, Byte), Integer))
        Me.Xtb14.LostFocusColor = System.Drawing.Color.FromArgb(CType(CType(220, Byte), Integer), CType(CType(240, Byte), Integer), CType(CType(255, Byte), Integer))
        Me.Xtb14.MaintainState = True
        Me.Xtb14.MaxLength = 11
        Me.Xtb14.MustFillColor = System.Drawing.Color.FromArgb(CType(CType(191, Byte), Integer), CType(CType(227, Byte), Integer), CType(CType(247, Byte), Integer))
        Me.Xtb14.Name = "Xtb14"
        Me.Xtb14.Persist = False
        Me.Xtb14.RangeMax = 0.0R
        Me.Xtb14.RangeMin = 0.0R
        Me.Xtb14.Required = True
        Me.Xtb14.SaveData = True
        Me.Xtb14.Size = New System.Drawing.Size(191, 20)
        Me.Xtb14.TabIndex = 23
        Me.Xtb14.TabOnReturnKey = True
        Me.Xtb14.Text = "0"
        Me.Xtb14.TextAlign = System.Windows.Forms.HorizontalAlignment.Right
        Me.Xtb14.ValidData = False
        Me.Xtb14.ValidKeys = ""
        Me.Xtb14.ValidKeysData = Nothing
        '
        'Xtb15
        '
        Me.Xtb15.Alignment = 0
        Me.Xtb15.AllowNegative = False
        Me.Xtb15.AllowSpaces = False
        Me.Xtb15.AllowSplChars = False
        Me.Xtb15.Appearance = 0
        Me.Xtb15.AssocCtl = ""
        Me.Xtb15.BackColor = System.Drawing.Color.FromArgb(CType(CType(191, Byte), Integer), CType(CType(227, Byte), Integer), CType(CType(247, Byte), Integer))
        Me.Xtb15.BorderStyle1 = 1
        Me.Xtb15.CaseType = xtb.xtb.eCaseType.AllCharacters
        Me.Xtb15.DataType = xtb.xtb.eDataType.Number
        Me.Xtb15.DateMask = "dd-MMM-yyyy"
        Me.Xtb15.DecimalPlaces = 0
        Me.Xtb15.DefaultText = "0"
        Me.Xtb15.DisabledColor = System.Drawing.Color.FromArgb(CType(CType(221, Byte), Integer), CType(CType(221, Byte), Integer), CType(CType(221, Byte), Integer))
        Me.Xtb15.Editable = True
        Me.Xtb15.FieldName = ""
        Me.Xtb15.ForeColor = System.Drawing.Color.Gray
        Me.Xtb15.GotFocusColor = System.Drawing.Color.FromArgb(CType(CType(192, Byte), Integer), CType(CType(255, Byte), Integer), CType(CType(255, Byte), Integer))
        Me.Xtb15.Location = New System.Drawing.Point(113, 367)
        Me.Xtb15.LockedColor = System.Drawing.Color.FromArgb(CType(CType(190, Byte), Integer), CType(CType(222, Byte), Integer), CType(CType(223, Byte), Integer))
        Me.Xtb15.LockedForeColor = System.Drawing.Color.FromArgb(CType(CType(0, Byte), Integer), CType(CType(0, Byte), Integer), CType(CType(255, Byte), Integer))
        Me.Xtb15.LostFocusColor = System.Drawing.Color.FromArgb(CType(CType(220, Byte), Integer), CType(CType(240, Byte), Integer), CType(CType(255, Byte), Integer))
        Me.Xtb15.MaintainState = True
        Me.Xtb15.MaxLength = 5
        Me.Xtb15.MustFillColor = System.Drawing.Color.FromArgb(CType(CType(191, Byte), Integer), CType(CType(227, Byte), Integer), CType(CType(247, Byte), Integer))
        Me.Xtb15.Name = "Xtb15"
        Me.Xtb15.Persist = False
        Me.Xtb15.RangeMax = 0.0R
        Me.Xtb15.RangeMin = 0.0R
        Me.Xtb15.Required = True
        Me.Xtb15.SaveData = True
        Me.Xtb15.Size = New System.Drawing.Size(190, 20)
        Me.Xtb15.TabIndex = 21
        Me.Xtb15.TabOnReturnKey = True
        Me.Xtb15.Text = "0"
        Me.Xtb15.TextAlign = System.Windows.Forms.HorizontalAlignment.Right
        Me.Xtb15.ValidData = False
        Me.Xtb15.ValidKeys = ""
        Me.Xtb15.ValidKeysData = Nothing
        '
        'Xtb16
        '
        Me.Xtb16.Alignment = 0
        Me.Xtb16.AllowNegative = False
        Me.Xtb16.AllowSpaces = True
        Me.Xtb16.AllowSplChars = False
        Me.Xtb16.Appearance = 0
        Me.Xtb16.AssocCtl = ""
        Me.Xtb16.BackColor = System.Drawing.Color.FromArgb(CType(CType(191, Byte), Integer), CType(CType(227, Byte), Integer), CType(CType(247, Byte), Integer))
        Me.Xtb16.BorderStyle1 = 1
        Me.Xtb16.CaseType = xtb.xtb.eCaseType.AllCharactersLower
        Me.Xtb16.DataType = xtb.xtb.eDataType.AllCharactersPlusForwardSlash
        Me.Xtb16.DateMask = "dd-MMM-yyyy"
        Me.Xtb16.DecimalPlaces = 0
        Me.Xtb16.DefaultText = ""
        Me.Xtb16.DisabledColor = System.Drawing.Color.FromArgb(CType(CType(221, Byte), Integer), CType(CType(221, Byte), Integer), CType(CType(221, Byte), Integer))
        Me.Xtb16.Editable = True
        Me.Xtb16.FieldName = "Pan no"
        Me.Xtb16.ForeColor = System.Drawing.Color.Gray
        Me.Xtb16.GotFocusColor = System.Drawing.Color.FromArgb(CType(CType(192, Byte), Integer), CType(CType(255, Byte), Integer), CType(CType(255, Byte), Integer))
        Me.Xtb16.Location = New System.Drawing.Point(113, 338)
        Me.Xtb16.LockedColor = System.Drawing.Color.FromArgb(CType(CType(190, Byte), Integer), CType(CType(222, Byte), Integer), CType(CType(223, Byte), Integer))
        Me.Xtb16.LockedForeColor = System.Drawing.Color.FromArgb(CType(CType(0, Byte), Integer), CType(CType(0, Byte), Integer), CType(CType(255, Byte), Integer))
        Me.Xtb16.LostFocusColor = System.Drawing.Color.FromArgb(CType(CType(220, Byte), Integer), CType(CType(240, Byte), Integer), CType(CType(255, Byte), Integer))
        Me.Xtb16.MaintainState = True
        Me.Xtb16.MaxLength = 10
        Me.Xtb16.MustFillColor = System.Drawing.Color.FromArgb(CType(CType(191, Byte), Integer), CType(CType(227, Byte), Integer), CType(CType(247, Byte), Integer))
        Me.Xtb16.Name = "Xtb16"
        Me.Xtb16.Persist = False
        Me.Xtb16.RangeMax = 0.0R
        Me.Xtb16.RangeMin = 0.0R
        Me.Xtb16.Required = True
        Me.Xtb16.SaveData = True
        Me.Xtb16.Size = New System.Drawing.Size(190, 20)
        Me.Xtb16.TabIndex = 19
        Me.Xtb16.TabOnReturnKey = True
        Me.Xtb16.Tag = "*"
        Me.Xtb16.ValidData = False
        Me.Xtb16.ValidKeys = ""
        Me.Xtb16.ValidKeysData = Nothing
        '
        'Xtb17
        '
        Me.Xtb17.Alignment = 0
        Me.Xtb17.AllowNegative = False
        Me.Xtb17.AllowSpaces = True
        Me.Xtb17.AllowSplChars = False
        Me.Xtb17.Appearance = 0
        Me.Xtb17.AssocCtl = ""
        Me.Xtb17.BackColor = System.Drawing.Color.FromArgb(CType(CType(191, Byte), Integer), CType(CType(227, Byte), Integer), CType(CType(247, Byte), Integer))
        Me.Xtb17.BorderStyle1 = 1
        Me.Xtb17.CaseType = xtb.xtb.eCaseType.AllCharactersLower
        Me.Xtb17.DataType = xtb.xtb.eDataType.AllCharactersPlusForwardSlash
        Me.Xtb17.DateMask = "dd-MMM-yyyy"
        Me.Xtb17.DecimalPlaces = 0
        Me.Xtb17.DefaultText = ""
        Me.Xtb17.DisabledColor = System.Drawing.Color.FromArgb(CType(CType(221, Byte), Integer), CType(CType(221, Byte), Integer), CType(CType(221, Byte), Integer))
        Me.Xtb17.Editable = True
        Me.Xtb17.FieldName = ""
        Me.Xtb17.ForeColor = System.Drawing.Color.Gray
        Me.Xtb17.GotFocusColor = System.Drawing.Color.FromArgb(CType(CType(192, Byte), Integer), CType(CType(255, Byte), Integer), CType(CType(255, Byte), Integer))
        Me.Xtb17.Location = New System.Drawing.Point(113, 289)
        Me.Xtb17.LockedColor = System.Drawing.Color.FromArgb(CType(CType(190, Byte), Integer), CType(CType(222, Byte), Integer), CType(CType(223, Byte), Integer))
        Me.Xtb17.LockedForeColor = System.Drawing.Color.FromArgb(CType(CType(0, Byte), Integer), CType(CType(0, Byte), Integer), CType(CType(255, Byte), Integer))
        Me.Xtb17.LostFocusColor = System.Drawing.Color.FromArgb(CType(CType(220, Byte), Integer), CType(CType(240, Byte), Integer), CType(CType(255, Byte), Integer))
        Me.Xtb17.MaintainState = True
        Me.Xtb17.MaxLength = 20
        Me.Xtb17.MustFillColor = System.Drawing.Color.FromArgb(CType(CType(191, Byte), Integer), CType(CType(227, Byte), Integer), CType(CType(247, Byte), Integer))
        Me.Xtb17.Name = "Xtb17"
        Me.Xtb17.Persist = False
        Me.Xtb17.RangeMax = 0.0R
        Me.Xtb17.RangeMin = 0.0R
        Me.Xtb17.Required = True
        Me.Xtb17.SaveData = True
        Me.Xtb17.Size = New System.Drawing.Size(190, 20)
        Me.Xtb17.TabIndex = 16
        Me.Xtb17.TabOnReturnKey = True
        Me.Xtb17.ValidData = False
        Me.Xtb17.ValidKeys = ""
        Me.Xtb17.ValidKeysData = Nothing
        '
        'Xtb18
        '
        Me.Xtb18.Alignment = 0
        Me.Xtb18.AllowNegative = False
        Me.Xtb18.AllowSpaces = True
        Me.Xtb18.AllowSplChars = False
        Me.Xtb18.Appearance = 0
        Me.Xtb18.AssocCtl = ""
        Me.Xtb18.BackColor = System.Drawing.Color.FromArgb(CType(CType(191, Byte), Integer), CType(CType(227, Byte), Integer), CType(CType(247, Byte), Integer))
        Me.Xtb18.BorderStyle1 = 1
        Me.Xtb18.CaseType = xtb.xtb.eCaseType.AllCharactersLower
        Me.Xtb18.DataType = xtb.xtb.eDataType.AllCharactersPlusForwardSlash
        Me.Xtb18.DateMask = "dd-MMM-yyyy"
        Me.Xtb18.DecimalPlaces = 0
        Me.Xtb18.DefaultText = ""
        Me.Xtb18.DisabledColor = System.Drawing.Color.FromArgb(CType(CType(221, Byte), Integer), CType(CType(221, Byte), Integer), CType(CType(221, Byte), Integer))
        Me.Xtb18.Editable = True
        Me.Xtb18.FieldName = ""
        Me.Xtb18.ForeColor = System.Drawing.Color.Gray
        Me.Xtb18.GotFocusColor = System.Drawing.Color.FromArgb(CType(CType(192, Byte), Integer), CType(CType(255, Byte), Integer), CType(CType(255, Byte), Integer))
        Me.Xtb18.Location = New System.Drawing.Point(113, 260)
        Me.Xtb18.LockedColor = System.Drawing.Color.FromArgb(CType(CType(190, Byte), Integer), CType(CType(222, Byte), Integer), CType(CType(223, Byte), Integer))
        Me.Xtb18.LockedForeColor = System.Drawing.Color.FromArgb(CType(CType(0, Byte), Integer), CType(CType(0, Byte), Integer), CType(CType(255, Byte), Integer))
        Me.Xtb18.LostFocusColor = System.Drawing.Color.FromArgb(CType(CType(220, Byte), Integer), CType(CType(240, Byte), Integer), CType(CType(255, Byte), Integer))
        Me.Xtb18.MaintainState = True
        Me.Xtb18.MaxLength = 10
        Me.Xtb18.MustFillColor = System.Drawing.Color.FromArgb(CType(CType(191, Byte), Integer), CType(CType(227, Byte), Integer), CType(CType(247, Byte), Integer))
        Me.Xtb18.Name = "Xtb18"
        Me.Xtb18.Persist = False
        Me.Xtb18.RangeMax = 0.0R
        Me.Xtb18.RangeMin = 0.0R
        Me.Xtb18.Required = True
        Me.Xtb18.SaveData = True
        Me.Xtb18.Size = New System.Drawing.Size(190, 20)
        Me.Xtb18.TabIndex = 14
        Me.Xtb18.TabOnReturnKey = True
        Me.Xtb18.ValidData = False
        Me.Xtb18.ValidKeys = ""
        Me.Xtb18.ValidKeysData = Nothing
        '
        'Xtb19
        '
        Me.Xtb19.Alignment = 0
        Me.Xtb19.AllowNegative = False
        Me.Xtb19.AllowSpaces = True
        Me.Xtb19.AllowSplChars = False
        Me.Xtb19.Appearance = 0
        Me.Xtb19.AssocCtl = ""
        Me.Xtb19.BackColor = System.Drawing.Color.FromArgb(CType(CType(191, Byte), Integer), CType(CType(227, Byte), Integer), CType(CType(247, Byte), Integer))
        Me.Xtb19.BorderStyle1 = 1
        Me.Xtb19.CaseType = xtb.xtb.eCaseType.AllCharactersLower
        Me.Xtb19.DataType = xtb.xtb.eDataType.AllCharactersPlusForwardSlash
        Me.Xtb19.DateMask = "dd-MMM-yyyy"
        Me.Xtb19.DecimalPlaces = 0
        Me.Xtb19.DefaultText = ""
        Me.Xtb19.DisabledColor = System.Drawing.Color.FromArgb(CType(CType(221, Byte), Integer), CType(CType(221, Byte), Integer), CType(CType(221, Byte), Integer))
        Me.Xtb19.Editable = True
        Me.Xtb19.FieldName = ""
        Me.Xtb19.ForeColor = System.Drawing.Color.Gray
        Me.Xtb19.GotFocusColor = System.Drawing.Color.FromArgb(CType(CType(192, Byte), Integer), CType(CType(255, Byte), Integer), CType(CType(255, Byte), Integer))
        Me.Xtb19.Location = New System.Drawing.Point(113, 230)
        Me.Xtb19.LockedColor = System.Drawing.Color.FromArgb(CType(CType(190, Byte), Integer), CType(CType(222, Byte), Integer), CType(CType(223, Byte), Integer))
        Me.Xtb19.LockedForeColor = System.Drawing.Color.FromArgb(CType(CType(0, Byte), Integer), CType(CType(0, Byte), Integer), CType(CType(255, Byte), Integer))
        Me.Xtb19.LostFocusColor = System.Drawing.Color.FromArgb(CType(CType(220, Byte), Integer), CType(CType(240, Byte), Integer), CType(CType(255, Byte), Integer))
        Me.Xtb19.MaintainState = True
        Me.Xtb19.MaxLength = 10
        Me.Xtb19.MustFillColor = System.Drawing.Color.FromArgb(CType(CType(191, Byte), Integer), CType(CType(227, Byte), Integer), CType(CType(247, Byte), Integer))
        Me.Xtb19.Name = "Xtb19"
        Me.Xtb19.Persist = False
        Me.Xtb19.RangeMax = 0.0R
        Me.Xtb19.RangeMin = 0.0R
        Me.Xtb19.Required = True
        Me.Xtb19.SaveData = True
        Me.Xtb19.Size = New System.Drawing.Size(190, 20)
        Me.Xtb19.TabIndex = 12
        Me.Xtb19.TabOnReturnKey = True
        Me.Xtb19.ValidData = False
        Me.Xtb19.ValidKeys = ""
        Me.Xtb19.ValidKeysData = Nothing
        '
        'Xtb20
        '
        Me.Xtb20.Alignment = 0
        Me.Xtb20.AllowNegative = False
        Me.Xtb20.AllowSpaces = True
        Me.Xtb20.AllowSplChars = False
        Me.Xtb20.Appearance = 0
        Me.Xtb20.AssocCtl = ""
        Me.Xtb20.BackColor = System.Drawing.Color.FromArgb(CType(CType(191, Byte), Integer), CType(CType(227, Byte), Integer), CType(CType(247, Byte), Integer))
        Me.Xtb20.BorderStyle1 = 1
        Me.Xtb20.CaseType = xtb.xtb.eCaseType.AllCharacters
        Me.Xtb20.DataType = xtb.xtb.eDataType.EmailID
        Me.Xtb20.DateMask = "dd-MMM-yyyy"
        Me.Xtb20.DecimalPlaces = 0
        Me.Xtb20.DefaultText = ""
        Me.Xtb20.DisabledColor = System.Drawing.Color.FromArgb(CType(CType(221, Byte), Integer), CType(CType(221, Byte), Integer), CType(CType(221, Byte), Integer))
        Me.Xtb20.Editable = True
        Me.Xtb20.FieldName = "Email Id"
        Me.Xtb20.ForeColor = System.Drawing.Color.Gray
        Me.Xtb20.GotFocusColor = System.Drawing.Color.FromArgb(CType(CType(192, Byte), Integer), CType(CType(255, Byte), Integer), CType(CType(255, Byte), Integer))
        Me.Xtb20.Location = New System.Drawing.Point(113, 202)
        Me.Xtb20.LockedColor = System.Drawing.Color.FromArgb(CType(CType(190, Byte), Integer), CType(CType(222, Byte), Integer), CType(CType(223, Byte), Integer))
        Me.Xtb20.LockedForeColor = System.Drawing.Color.FromArgb(CType(CType(0, Byte), Integer), CType(CType(0, Byte), Integer), CType(CType(255, Byte), Integer))
        Me.Xtb20.LostFocusColor = System.Drawing.Color.FromArgb(CType(CType(220, Byte), Integer), CType(CType(240, Byte), Integer), CType(CType(255, Byte), Integer))
        Me.Xtb20.MaintainState = True
        Me.Xtb20.MaxLength = 50
        Me.Xtb20.MustFillColor = System.Drawing.Color.FromArgb(CType(CType(191, Byte), Integer), CType(CType(227, Byte), Integer), CType(CType(247, Byte), Integer))
        Me.Xtb20.Name = "Xtb20"
        Me.Xtb20.Persist = False
        Me.Xtb20.RangeMax = 0.0R
        Me.Xtb20.RangeMin = 0.0R
        Me.Xtb20.Required = True
        Me.Xtb20.SaveData = True
        Me.Xtb20.Size = New System.Drawing.Size(190, 20)
        Me.Xtb20.TabIndex = 10
        Me.Xtb20.TabOnReturnKey = True
        Me.Xtb20.Tag = "*"
        Me.Xtb20.ValidData = False
        Me.Xtb20.ValidKeys = ""
        Me.Xtb20.ValidKeysData = Nothing
        '
        'Label22
        '
        Me.Label22.AutoSize = True
        Me.Label22.Font = New System.Drawing.Font("Tahoma", 9.0!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Label22.Location = New System.Drawing.Point(8, 454)
        Me.Label22.Name = "Label22"
        Me.Label22.Size = New System.Drawing.Size(78, 14)
        Me.Label22.TabIndex = 26
        Me.Label22.Text = "Phone No.3"
        '
        'Label23
        '
        Me.Label23.AutoSize = True
        Me.Label23.Font = New System.Drawing.Font("Tahoma", 9.0!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Label23.Location = New System.Drawing.Point(7, 425)
        Me.Label23.Name = "Label23"
        Me.Label23.Size = New System.Drawing.Size(78, 14)
        Me.Label23.TabIndex = 24
        Me.Label23.Text = "Phone No.2"
        '
        'Label24
        '
        Me.Label24.AutoSize = True
        Me.Label24.Font = New System.Drawing.Font("Tahoma", 9.0!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Label24.Location = New System.Drawing.Point(7, 396)
        Me.Label24.Name = "Label24"
        Me.Label24.Size = New System.Drawing.Size(78, 14)
        Me.Label24.TabIndex = 22
        Me.Label24.Text = "Phone No.1"
        '
        'Label26
        '
        Me.Label26.AutoSize = True
        Me.Label26.Font = New System.Drawing.Font("Tahoma", 9.0!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Label26.Location = New System.Drawing.Point(7, 367)
        Me.Label26.Name = "Label26"
        Me.Label26.Size = New System.Drawing.Size(66, 14)
        Me.Label26.TabIndex = 20
        Me.Label26.Text = "STD Code"
        '
        'Label27
        '
        Me.Label27.AutoSize = True
        Me.Label27.Font = New System.Drawing.Font("Tahoma", 9.0!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Label27.Location = New System.Drawing.Point(8, 338)
        Me.Label27.Name = "Label27"
        Me.Label27.Size = New System.Drawing.Size(64, 14)
        Me.Label27.TabIndex = 17
        Me.Label27.Text = "PAN No.*"
        '
        'Label28
        '
        Me.Label28.AutoSize = True
        Me.Label28.Font = New System.Drawing.Font("Tahoma", 9.0!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Label28.Location = New System.Drawing.Point(7, 289)
        Me.Label28.Name = "Label28"
        Me.Label28.Size = New System.Drawing.Size(66, 14)
        Me.Label28.TabIndex = 15
        Me.Label28.Text = "BDE Code"
        '
        'Label29
        '
        Me.Label29.AutoSize = True
        Me.Label29.Font = New System.Drawing.Font("Tahoma", 9.0!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Label29.Location = New System.Drawing.Point(8, 260)
        Me.Label29.Name = "Label29"
        Me.Label29.Size = New System.Drawing.Size(62, 14)
        Me.Label29.TabIndex = 13
        Me.Label29.Text = "MA Code"
        '
        'Label30
        '
        Me.Label30.AutoSize = True
        Me.Label30.Font = New System.Drawing.Font("Tahoma", 9.0!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Label30.Location = New System.Drawing.Point(8, 231)
        Me.Label30.Name = "Label30"
        Me.Label30.Size = New System.Drawing.Size(62, 14)
        Me.Label30.TabIndex = 11
        Me.Label30.Text = "RM Code"
        '
        'Label31
        '
        Me.Label31.AutoSize = True
        Me.Label31.Font = New System.Drawing.Font("Tahoma", 9.0!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Label31.Location = New System.Drawing.Point(8, 202)
        Me.Label31.Name = "Label31"
        Me.Label31.Size = New System.Drawing.Size(65, 14)
        Me.Label31.TabIndex = 9
        Me.Label31.Text = "Email-ID*"
        '
        'Xtb21
        '
        Me.Xtb21.Alignment = 0
        Me.Xtb21.AllowNegative = False
        Me.Xtb21.AllowSpaces = True
        Me.Xtb21.AllowSplChars = False
        Me.Xtb21.Appearance = 0
        Me.Xtb21.AssocCtl = ""
        Me.Xtb21.BackColor = System.Drawing.Color.FromArgb(CType(CType(191, Byte), Integer), CType(CType(227, Byte), Integer), CType(CType(247, Byte), Integer))
        Me.Xtb21.BorderStyle1 = 1
        Me.Xtb21.CaseType = xtb.xtb.eCaseType.UpperCase
        Me.Xtb21.DataType = xtb.xtb.eDataType.AllCharactersPlusForwardSlash
        Me.Xtb21.DateMask = "dd-MMM-yyyy"
        Me.Xtb21.DecimalPlaces = 0
        Me.Xtb21.DefaultText = ""
        Me.Xtb21.DisabledColor = System.Drawing.Color.FromArgb(CType(CType(221, Byte), Integer), CType(CType(221, Byte), Integer), CType(CType(221, Byte), Integer))
        Me.Xtb21.Editable = True
        Me.Xtb21.FieldName = "Client Name"
        Me.Xtb21.ForeColor = System.Drawing.Color.Gray
        Me.Xtb21.GotFocusColor = System.Drawing.Color.FromArgb(CType(CType(192, Byte), Integer), CType(CType(255, Byte), Integer), CType(CType(255, Byte), Integer))
        Me.Xtb21.Location = New System.Drawing.Point(113, 117)
        Me.Xtb21.LockedColor = System.Drawing.Color.FromArgb(CType(CType(190, Byte), Integer), CType(CType(222, Byte), Integer), CType(CType(223, Byte), Integer))
        Me.Xtb21.LockedForeColor = System.Drawing.Color.FromArgb(CType(CType(0, Byte), Integer), CType(CType(0, Byte), Integer), CType(CType(255, Byte), Integer))
        Me.Xtb21.LostFocusColor = System.Drawing.Color.FromArgb(CType(CType(220, Byte), Integer), CType(CType(240, Byte), Integer), CType(CType(255, Byte), Integer))
        Me.Xtb21.MaintainState = True
        Me.Xtb21.MaxLength = 100
        Me.Xtb21.MustFillColor = System.Drawing.Color.FromArgb(CType(CType(191, Byte), Integer), CType(CType(227, Byte), Integer), CType(CType(247, Byte), Integer))
        Me.Xtb21.Name = "Xtb21"
        Me.Xtb21.Persist = False
        Me.Xtb21.RangeMax = 0.0R
        Me.Xtb21.RangeMin = 0.0R
        Me.Xtb21.Required = True
        Me.Xtb21.SaveData = True
        Me.Xtb21.Size = New System.Drawing.Size(132, 20)
        Me.Xtb21.TabIndex = 8
        Me.Xtb21.TabOnReturnKey = True
        Me.Xtb21.Tag = "*"
        Me.Xtb21.ValidData = False
        Me.Xtb21.ValidKeys = ""
        Me.Xtb21.ValidKeysData = Nothing
        '
        'Label32
        '
        Me.Label32.AutoSize = True
        Me.Label32.Font = New System.Drawing.Font("Tahoma", 9.0!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Label32.Location = New System.Drawing.Point(8, 61)
        Me.Label32.Name = "Label32"
        Me.Label32.Size = New System.Drawing.Size(87, 14)
        Me.Label32.TabIndex = 7
        Me.Label32.Text = "Client Name*"
        '
        'Xtb22
        '
        Me.Xtb22.Alignment = 0
        Me.Xtb22.AllowNegative = False
        Me.Xtb22.AllowSpaces = False
        Me.Xtb22.AllowSplChars = False
        Me.Xtb22.Appearance = 0
        Me.Xtb22.AssocCtl = ""
        Me.Xtb22.BackColor = System.Drawing.Color.FromArgb(CType(CType(191, Byte), Integer), CType(CType(227, Byte), Integer), CType(CType(247, Byte), Integer))
        Me.Xtb22.BorderStyle1 = 1
        Me.Xtb22.CaseType = xtb.xtb.eCaseType.AllCharacters
        Me.Xtb22.DataType = xtb.xtb.eDataType.Number
        Me.Xtb22.DateMask = "dd-MMM-yyyy"
        Me.Xtb22.DecimalPlaces = 0
        Me.Xtb22.DefaultText = ""
        Me.Xtb22.DisabledColor = System.Drawing.Color.FromArgb(CType(CType(221, Byte), Integer), CType(CType(221, Byte), Integer), CType(CType(221, Byte), Integer))
        Me.Xtb22.Editable = True
        Me.Xtb22.FieldName = ""
        Me.Xtb22.ForeColor = System.Drawing.Color.Gray
        Me.Xtb22.GotFocusColor = System.Drawing.Color.FromArgb(CType(CType(192, Byte), Integer), CType(CType(255, Byte), Integer), CType(CType(255, Byte), Integer))
        Me.Xtb22.Location = New System.Drawing.Point(489, 54)
        Me.Xtb22.LockedColor = System.Drawing.Color.FromArgb(CType(CType(190, Byte), Integer), CType(CType(222, Byte), Integer), CType(CType(223, Byte), Integer))
        Me.Xtb22.LockedForeColor = System.Drawing.Color.FromArgb(CType(CType(0, Byte), Integer), CType(CType(0, Byte), Integer), CType(CType(255, Byte), Integer))
        Me.Xtb22.LostFocusColor = System.Drawing.Color.FromArgb(CType(CType(220, Byte), Integer), CType(CType(240, Byte), Integer), CType(CType(255, Byte), Integer))
        Me.Xtb22.MaintainState = True
        Me.Xtb22.MaxLength = 10
        Me.Xtb22.MustFillColor = System.Drawing.Color.FromArgb(CType(CType(191, Byte), Integer), CType(CType(227, Byte), Integer), CType(CType(247, Byte), Integer))
        Me.Xtb22.Name = "Xtb22"
        Me.Xtb22.Persist = False
        Me.Xtb22.RangeMax = 0.0R
        Me.Xtb22.RangeMin = 0.0R
        Me.Xtb22.Required = True
        Me.Xtb22.SaveData = True
        Me.Xtb22.Size = New System.Drawing.Size(85, 20)
        Me.Xtb22.TabIndex = 5
        Me.Xtb22.TabOnReturnKey = True
        Me.Xtb22.TextAlign = System.Windows.Forms.HorizontalAlignment.Right
        Me.Xtb22.ValidData = False
        Me.Xtb22.ValidKeys = ""
        Me.Xtb22.ValidKeysData = Nothing
        Me.Xtb22.Visible = False
        '
        'Label33
        '
        Me.Label33.AutoSize = True
        Me.Label33.Font = New System.Drawing.Font("Tahoma", 9.75!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Label33.Location = New System.Drawing.Point(389, 54)
        Me.Label33.Name = "Label33"
        Me.Label33.Size = New System.Drawing.Size(93, 16)
        Me.Label33.TabIndex = 4
        Me.Label33.Text = "Equity Kit No."
        Me.Label33.Visible = False
        '
        'Label34
        '
        Me.Label34.AutoSize = True
        Me.Label34.Font = New System.Drawing.Font("Tahoma", 11.25!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Label34.ForeColor = System.Drawing.Color.DarkRed
        Me.Label34.Location = New System.Drawing.Point(12, 0)
        Me.Label34.Name = "Label34"
        Me.Label34.Size = New System.Drawing.Size(175, 18)
        Me.Label34.TabIndex = 0
        Me.Label34.Text = "Account Opening Form"
        '
        'frmTabKitTransaction
        '
        Me.AutoScaleDimensions = New System.Drawing.SizeF(6.0!, 13.0!)
        Me.AutoScaleMode = System.Windows.Forms.AutoScaleMode.Font
        Me.BackColor = System.Drawing.Color.Azure
        Me.ClientSize = New System.Drawing.Size(884, 660)
        Me.Controls.Add(Me.btnReject)
        Me.Controls.Add(Me.btnRefresh)
        Me.Controls.Add(Me.btnClose)
        Me.Controls.Add(Me.btnSubmit)
        Me.Controls.Add(Me.tbcKitTransaction)
        Me.Font = New System.Drawing.Font("Tahoma", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.FormBorderStyle = System.Windows.Forms.FormBorderStyle.FixedSingle
        Me.KeyPreview = True
        Me.MaximizeBox = False
        Me.Name = "frmTabKitTransaction"
        Me.Text = "New kit punching"
        Me.tbcpDocDetails.ResumeLayout(False)
        Me.pnlDocDetails.ResumeLayout(False)
        Me.pnlDocDetails.PerformLayout()
        Me.pnlAddressProof.ResumeLayout(False)
        Me.pnlAddressProof.PerformLayout()
        Me.pnlIdentity.ResumeLayout(False)
        Me.pnlIdentity.PerformLayout()
        Me.tbcpClientDetails.ResumeLayout(False)
        Me.grpAccForm.ResumeLayout(False)
        Me.grpAccForm.PerformLayout()
        Me.grpExch.ResumeLayout(False)
        Me.grpExch.PerformLayout()
        Me.GroupBox1.ResumeLayout(False)
        Me.GroupBox1.PerformLayout()
        Me.tabMain.ResumeLayout(False)
        Me.tabMain.PerformLayout()
        Me.grpKitType.ResumeLayout(False)
        Me.grpKitType.PerformLayout()
        Me.grpAccType.ResumeLayout(False)
        Me.grpAccType.PerformLayout()
        Me.tbcKitTransaction.ResumeLayout(False)
        Me.tbcpFirstHolder.ResumeLayout(False)
        Me.grpAccForm_FH.ResumeLayout(False)
        Me.grpAccForm_FH.PerformLayout()
        Me.tbcpSecondHolder.ResumeLayout(False)
        Me.grpAccForm_SH.ResumeLayout(False)
        Me.grpAccForm_SH.PerformLayout()
        Me.tbClientBankDetails.ResumeLayout(False)
        Me.GroupBox2.ResumeLayout(False)
        Me.pnlBankProof.ResumeLayout(False)
        Me.pnlBankProof.PerformLayout()
        Me.grpBankDetails_Comm.ResumeLayout(False)
        Me.grpBankDetails_Comm.PerformLayout()
        Me.grpBankDetails_Equity.ResumeLayout(False)
        Me.grpBankDetails_Equity.PerformLayout()
        Me.tbScans.ResumeLayout(False)
        Me.tbScans.PerformLayout()
        CType(Me.cfgScans, System.ComponentModel.ISupportInitialize).EndInit()
        Me.GroupBox3.ResumeLayout(False)
        Me.GroupBox3.PerformLayout()
        Me.GroupBox4.ResumeLayout(False)
        Me.GroupBox4.PerformLayout()
        Me.ResumeLayout(False)

    End Sub

End Class
End Namespace
