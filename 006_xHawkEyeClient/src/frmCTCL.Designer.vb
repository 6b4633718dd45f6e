Namespace xHawkEyeClient
Partial Class frmCTCL
    Inherits System.Windows.Forms.Form

    'NOTE: The following procedure is required by the Windows Form Designer
    'It can be modified using the Windows Form Designer.  
    'Do not modify it using the code editor.
    <System.Diagnostics.DebuggerStepThrough()> _
    Private Sub InitializeComponent()
        Me.components = New System.ComponentModel.Container
        Me.lblNameOfApprovalPerson = New System.Windows.Forms.Label
        Me.xtbLetterRefernceNo = New xtb.xtb(Me.components)
        Me.xtbLoginID = New xtb.xtb(Me.components)
        Me.Label1 = New System.Windows.Forms.Label
        Me.lblLetterReference = New System.Windows.Forms.Label
        Me.xtbCTCLTerminalId = New xtb.xtb(Me.components)
        Me.chkRefresherCourse = New System.Windows.Forms.CheckBox
        Me.lblRefresherCourse = New System.Windows.Forms.Label
        Me.xtbRegiNo = New xtb.xtb(Me.components)
        Me.cmbPurposeofCTCL = New System.Windows.Forms.ComboBox
        Me.cmbNeatUserId = New System.Windows.Forms.ComboBox
        Me.btnSubmit = New System.Windows.Forms.Button
        Me.grpCTCLData = New System.Windows.Forms.GroupBox
        Me.dtpDateOfActivation = New System.Windows.Forms.DateTimePicker
        Me.Panel2 = New System.Windows.Forms.Panel
        Me.radCapitalBse = New System.Windows.Forms.RadioButton
        Me.radFNO = New System.Windows.Forms.RadioButton
        Me.radCapitalNse = New System.Windows.Forms.RadioButton
        Me.Panel1 = New System.Windows.Forms.Panel
        Me.radExisting = New System.Windows.Forms.RadioButton
        Me.radFresh = New System.Windows.Forms.RadioButton
        Me.GroupBox2 = New System.Windows.Forms.GroupBox
        Me.Xtb3 = New xtb.xtb(Me.components)
        Me.ComboBox1 = New System.Windows.Forms.ComboBox
        Me.Label4 = New System.Windows.Forms.Label
        Me.Xtb4 = New xtb.xtb(Me.components)
        Me.Xtb5 = New xtb.xtb(Me.components)
        Me.ComboBox2 = New System.Windows.Forms.ComboBox
        Me.RadioButton1 = New System.Windows.Forms.RadioButton
        Me.RadioButton2 = New System.Windows.Forms.RadioButton
        Me.RadioButton3 = New System.Windows.Forms.RadioButton
        Me.RadioButton4 = New System.Windows.Forms.RadioButton
        Me.Label5 = New System.Windows.Forms.Label
        Me.Label6 = New System.Windows.Forms.Label
        Me.Label7 = New System.Windows.Forms.Label
        Me.Label8 = New System.Windows.Forms.Label
        Me.Label9 = New System.Windows.Forms.Label
        Me.Label10 = New System.Windows.Forms.Label
        Me.GroupBox3 = New System.Windows.Forms.GroupBox
        Me.Xtb6 = New xtb.xtb(Me.components)
        Me.Label11 = New System.Windows.Forms.Label
        Me.Xtb7 = New xtb.xtb(Me.components)
        Me.Label12 = New System.Windows.Forms.Label
        Me.CheckBox1 = New System.Windows.Forms.CheckBox
        Me.Label13 = New System.Windows.Forms.Label
        Me.Xtb8 = New xtb.xtb(Me.components)
        Me.Xtb9 = New xtb.xtb(Me.components)
        Me.Label14 = New System.Windows.Forms.Label
        Me.RadioButton5 = New System.Windows.Forms.RadioButton
        Me.RadioButton6 = New System.Windows.Forms.RadioButton
        Me.Label15 = New System.Windows.Forms.Label
        Me.lblDateOfActivation = New System.Windows.Forms.Label
        Me.lblLoginIDForCTCL = New System.Windows.Forms.Label
        Me.lblTerminalId = New System.Windows.Forms.Label
        Me.lblNEATUserID = New System.Windows.Forms.Label
        Me.lblMarketSegment = New System.Windows.Forms.Label
        Me.lblCTCLData = New System.Windows.Forms.Label
        Me.grpDetailsOfUser = New System.Windows.Forms.GroupBox
        Me.dtpValidity = New System.Windows.Forms.DateTimePicker
        Me.dtpDateofBirth = New System.Windows.Forms.DateTimePicker
        Me.xtbFathersTitle = New xtb.xtb(Me.components)
        Me.lblFathersTitle = New System.Windows.Forms.Label
        Me.cmbRelationship = New System.Windows.Forms.ComboBox
        Me.lblRelationship = New System.Windows.Forms.Label
        Me.xtbPanNo = New xtb.xtb(Me.components)
        Me.lblPAN = New System.Windows.Forms.Label
        Me.XtbMapInNo = New xtb.xtb(Me.components)
        Me.Label17 = New System.Windows.Forms.Label
        Me.lblvaliditydate = New System.Windows.Forms.Label
        Me.lblDateOFBirth = New System.Windows.Forms.Label
        Me.xtbFLastName = New xtb.xtb(Me.components)
        Me.lblFLastName = New System.Windows.Forms.Label
        Me.xtbFMiddleName = New xtb.xtb(Me.components)
        Me.lblFMiddleName = New System.Windows.Forms.Label
        Me.xtbFFirstName = New xtb.xtb(Me.components)
        Me.lblfFirstName = New System.Windows.Forms.Label
        Me.lblFatherName = New System.Windows.Forms.Label
        Me.xtbLastNAme = New xtb.xtb(Me.components)
        Me.Label16 = New System.Windows.Forms.Label
        Me.XtbMiddleName = New xtb.xtb(Me.components)
        Me.lblMiddleName = New System.Windows.Forms.Label
        Me.lblFirstName = New System.Windows.Forms.Label
        Me.xtbFirstName = New xtb.xtb(Me.components)
        Me.xtbTitle = New xtb.xtb(Me.components)
        Me.lblTitle = New System.Windows.Forms.Label
        Me.xtbNCFM = New xtb.xtb(Me.components)
        Me.Label3 = New System.Windows.Forms.Label
        Me.radBSE = New System.Windows.Forms.RadioButton
        Me.radNCFM = New System.Windows.Forms.RadioButton
        Me.lblTest = New System.Windows.Forms.Label
        Me.xtbState = New xtb.xtb(Me.components)
        Me.lblState = New System.Windows.Forms.Label
        Me.xtbPinCode = New xtb.xtb(Me.components)
        Me.lblPinCode = New System.Windows.Forms.Label
        Me.lblCity = New System.Windows.Forms.Label
        Me.cmbCity = New System.Windows.Forms.ComboBox
        Me.grpOfficeDetails = New System.Windows.Forms.GroupBox
        Me.xtbModeOfConnectivity = New xtb.xtb(Me.components)
        Me.lblModeOfconnectivity = New System.Windows.Forms.Label
        Me.XtbPhoneNo = New xtb.xtb(Me.components)
        Me.lblPhoneNo = New System.Windows.Forms.Label
        Me.xtbAddress3 = New xtb.xtb(Me.components)
        Me.lblAddress3 = New System.Windows.Forms.Label
        Me.xtbAddress2 = New xtb.xtb(Me.components)
        Me.lblAddress2 = New System.Windows.Forms.Label
        Me.xtbAddress1 = New xtb.xtb(Me.components)
        Me.lblAddress1 = New System.Windows.Forms.Label
        Me.Label2 = New System.Windows.Forms.Label
        Me.cmbStatusOfOffice = New System.Windows.Forms.ComboBox
        Me.lblStatusofOffice = New System.Windows.Forms.Label
        Me.pnlText = New System.Windows.Forms.Panel
        Me.lblCTCLId = New System.Windows.Forms.Label
        Me.btnClose = New System.Windows.Forms.Button
        Me.grpSubBrokerDetails = New System.Windows.Forms.GroupBox
        Me.xtbNameOfBroker = New xtb.xtb(Me.components)
        Me.lblNameOfBroker = New System.Windows.Forms.Label
        Me.XtbBrokerCode = New xtb.xtb(Me.components)
        Me.lblBrokerCode = New System.Windows.Forms.Label
        Me.btnDisplay = New System.Windows.Forms.Button
        Me.grpCTCLData.SuspendLayout()
        Me.Panel2.SuspendLayout()
        Me.Panel1.SuspendLayout()
        Me.GroupBox2.SuspendLayout()
        Me.GroupBox3.SuspendLayout()
        Me.grpDetailsOfUser.SuspendLayout()
        Me.grpOfficeDetails.SuspendLayout()
        Me.pnlText.SuspendLayout()
        Me.grpSubBrokerDetails.SuspendLayout()
        Me.SuspendLayout()
        '
        'lblNameOfApprovalPerson
        '
        Me.lblNameOfApprovalPerson.AutoSize = True
        Me.lblNameOfApprovalPerson.Font = New System.Drawing.Font("Tahoma", 8.25!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.lblNameOfApprovalPerson.Location = New System.Drawing.Point(9, 116)
        Me.lblNameOfApprovalPerson.Name = "lblNameOfApprovalPerson"
        Me.lblNameOfApprovalPerson.Size = New System.Drawing.Size(289, 13)
        Me.lblNameOfApprovalPerson.TabIndex = 10
        Me.lblNameOfApprovalPerson.Text = "Name Of Approval Person  Operating The Terminal" & Global.Microsoft.VisualBasic.ChrW(13) & Global.Microsoft.VisualBasic.ChrW(10)
        '
        'xtbLetterRefernceNo
        '
        Me.xtbLetterRefernceNo.Alignment = CType(0, Short)
        Me.xtbLetterRefernceNo.AllowNegative = False
        Me.xtbLetterRefernceNo.AllowSpaces = True
        Me.xtbLetterRefernceNo.AllowSplChars = False
        Me.xtbLetterRefernceNo.Appearance = 0
        Me.xtbLetterRefernceNo.AssocCtl = ""
        Me.xtbLetterRefernceNo.BackColor = System.Drawing.Color.FromArgb(CType(CType(191, Byte), Integer), CType(CType(227, Byte), Integer), CType(CType(247, Byte), Integer))
        Me.xtbLetterRefernceNo.BorderStyle1 = 1
        Me.xtbLetterRefernceNo.CaseType = CType(0, Short)
        Me.xtbLetterRefernceNo.DataType = xtb.xtb.eDataType.AlphaNumeric
        Me.xtbLetterRefernceNo.DateMask = "dd/mm/yyyy"
        Me.xtbLetterRefernceNo.DecimalPlaces = CType(0, Short)
        Me.xtbLetterRefernceNo.DefaultText = ""
        Me.xtbLetterRefernceNo.DisabledColor = System.Drawing.Color.FromArgb(CType(CType(221, Byte), Integer), CType(CType(221, Byte), Integer), CType(CType(221, Byte), Integer))
        Me.xtbLetterRefernceNo.Editable = True
        Me.xtbLetterRefernceNo.FieldName = ""
        Me.xtbLetterRefernceNo.ForeColor = System.Drawing.Color.Gray
        Me.xtbLetterRefernceNo.GotFocusColor = System.Drawing.Color.FromArgb(CType(CType(192, Byte), Integer), CType(CType(255, Byte), Integer), CType(CType(255, Byte), Integer))
        Me.xtbLetterRefernceNo.Location = New System.Drawing.Point(114, 92)
        Me.xtbLetterRefernceNo.LockedColor = System.Drawing.Color.FromArgb(CType(CType(190, Byte), Integer), CType(CType(222, Byte), Integer), CType(CType(223, Byte), Integer))
        Me.xtbLetterRefernceNo.LostFocusColor = System.Drawing.Color.FromArgb(CType(CType(220, Byte), Integer), CType(CType(240, Byte), Integer), CType(CType(255, Byte), Integer))
        Me.xtbLetterRefernceNo.MaintainState = True
        Me.xtbLetterRefernceNo.MaxLength = 20
        Me.xtbLetterRefernceNo.MustFillColor = System.Drawing.Color.FromArgb(CType(CType(191, Byte), Integer), CType(CType(227, Byte), Integer), CType(CType(247, Byte), Integer))
        Me.xtbLetterRefernceNo.Name = "xtbLetterRefernceNo"
        Me.xtbLetterRefernceNo.Persist = False
        Me.xtbLetterRefernceNo.RangeMax = 0
        Me.xtbLetterRefernceNo.RangeMin = 0
        Me.xtbLetterRefernceNo.Required = False
        Me.xtbLetterRefernceNo.SaveData = True
        Me.xtbLetterRefernceNo.Size = New System.Drawing.Size(108, 21)
        Me.xtbLetterRefernceNo.TabIndex = 9
        Me.xtbLetterRefernceNo.TabOnReturnKey = True
        Me.xtbLetterRefernceNo.ValidData = False
        Me.xtbLetterRefernceNo.ValidKeys = ""
        Me.xtbLetterRefernceNo.ValidKeysData = Nothing
        '
        'xtbLoginID
        '
        Me.xtbLoginID.Alignment = CType(0, Short)
        Me.xtbLoginID.AllowNegative = False
        Me.xtbLoginID.AllowSpaces = False
        Me.xtbLoginID.AllowSplChars = False
        Me.xtbLoginID.Appearance = 0
        Me.xtbLoginID.AssocCtl = ""
        Me.xtbLoginID.BackColor = System.Drawing.Color.FromArgb(CType(CType(191, Byte), Integer), CType(CType(227, Byte), Integer), CType(CType(247, Byte), Integer))
        Me.xtbLoginID.BorderStyle1 = 1
        Me.xtbLoginID.CaseType = CType(0, Short)
        Me.xtbLoginID.DataType = xtb.xtb.eDataType.AlphaNumeric
        Me.xtbLoginID.DateMask = "dd/mm/yyyy"
        Me.xtbLoginID.DecimalPlaces = CType(0, Short)
        Me.xtbLoginID.DefaultText = ""
        Me.xtbLoginID.DisabledColor = System.Drawing.Color.FromArgb(CType(CType(221, Byte), Integer), CType(CType(221, Byte), Integer), CType(CType(221, Byte), Integer))
        Me.xtbLoginID.Editable = True
        Me.xtbLoginID.FieldName = ""
        Me.xtbLoginID.ForeColor = System.Drawing.Color.Gray
        Me.xtbLoginID.GotFocusColor = System.Drawing.Color.FromArgb(CType(CType(192, Byte), Integer), CType(CType(255, Byte), Integer), CType(CType(255, Byte), Integer))
        Me.xtbLoginID.Location = New System.Drawing.Point(134, 116)
        Me.xtbLoginID.LockedColor = System.Drawing.Color.FromArgb(CType(CType(190, Byte), Integer), CType(CType(222, Byte), Integer), CType(CType(223, Byte), Integer))
        Me.xtbLoginID.LostFocusColor = System.Drawing.Color.FromArgb(CType(CType(220, Byte), Integer), CType(CType(240, Byte), Integer), CType(CType(255, Byte), Integer))
        Me.xtbLoginID.MaintainState = True
        Me.xtbLoginID.MaxLength = 12
        Me.xtbLoginID.MustFillColor = System.Drawing.Color.FromArgb(CType(CType(191, Byte), Integer), CType(CType(227, Byte), Integer), CType(CType(247, Byte), Integer))
        Me.xtbLoginID.Name = "xtbLoginID"
        Me.xtbLoginID.Persist = False
        Me.xtbLoginID.RangeMax = 0
        Me.xtbLoginID.RangeMin = 0
        Me.xtbLoginID.Required = False
        Me.xtbLoginID.SaveData = True
        Me.xtbLoginID.Size = New System.Drawing.Size(189, 21)
        Me.xtbLoginID.TabIndex = 9
        Me.xtbLoginID.TabOnReturnKey = True
        Me.xtbLoginID.TextAlign = System.Windows.Forms.HorizontalAlignment.Right
        Me.xtbLoginID.ValidData = False
        Me.xtbLoginID.ValidKeys = ""
        Me.xtbLoginID.ValidKeysData = Nothing
        '
        'Label1
        '
        Me.Label1.AutoSize = True
        Me.Label1.Location = New System.Drawing.Point(6, 151)
        Me.Label1.Name = "Label1"
        Me.Label1.Size = New System.Drawing.Size(102, 13)
        Me.Label1.TabIndex = 10
        Me.Label1.Text = "Purpose Of CTCL Id"
        '
        'lblLetterReference
        '
        Me.lblLetterReference.AutoSize = True
        Me.lblLetterReference.Location = New System.Drawing.Point(9, 96)
        Me.lblLetterReference.Name = "lblLetterReference"
        Me.lblLetterReference.Size = New System.Drawing.Size(105, 13)
        Me.lblLetterReference.TabIndex = 8
        Me.lblLetterReference.Text = "Letter Reference No"
        '
        'xtbCTCLTerminalId
        '
        Me.xtbCTCLTerminalId.Alignment = CType(0, Short)
        Me.xtbCTCLTerminalId.AllowNegative = False
        Me.xtbCTCLTerminalId.AllowSpaces = False
        Me.xtbCTCLTerminalId.AllowSplChars = False
        Me.xtbCTCLTerminalId.Appearance = 0
        Me.xtbCTCLTerminalId.AssocCtl = ""
        Me.xtbCTCLTerminalId.BackColor = System.Drawing.Color.FromArgb(CType(CType(191, Byte), Integer), CType(CType(227, Byte), Integer), CType(CType(247, Byte), Integer))
        Me.xtbCTCLTerminalId.BorderStyle1 = 1
        Me.xtbCTCLTerminalId.CaseType = CType(0, Short)
        Me.xtbCTCLTerminalId.DataType = xtb.xtb.eDataType.AlphaNumeric
        Me.xtbCTCLTerminalId.DateMask = "dd/mm/yyyy"
        Me.xtbCTCLTerminalId.DecimalPlaces = CType(0, Short)
        Me.xtbCTCLTerminalId.DefaultText = ""
        Me.xtbCTCLTerminalId.DisabledColor = System.Drawing.Color.FromArgb(CType(CType(221, Byte), Integer), CType(CType(221, Byte), Integer), CType(CType(221, Byte), Integer))
        Me.xtbCTCLTerminalId.Editable = True
        Me.xtbCTCLTerminalId.FieldName = ""
        Me.xtbCTCLTerminalId.ForeColor = System.Drawing.Color.Gray
        Me.xtbCTCLTerminalId.GotFocusColor = System.Drawing.Color.FromArgb(CType(CType(192, Byte), Integer), CType(CType(255, Byte), Integer), CType(CType(255, Byte), Integer))
        Me.xtbCTCLTerminalId.Location = New System.Drawing.Point(134, 93)
        Me.xtbCTCLTerminalId.LockedColor = System.Drawing.Color.FromArgb(CType(CType(190, Byte), Integer), CType(CType(222, Byte), Integer), CType(CType(223, Byte), Integer))
        Me.xtbCTCLTerminalId.LostFocusColor = System.Drawing.Color.FromArgb(CType(CType(220, Byte), Integer), CType(CType(240, Byte), Integer), CType(CType(255, Byte), Integer))
        Me.xtbCTCLTerminalId.MaintainState = True
        Me.xtbCTCLTerminalId.MaxLength = 12
        Me.xtbCTCLTerminalId.MustFillColor = System.Drawing.Color.FromArgb(CType(CType(191, Byte), Integer), CType(CType(227, Byte), Integer), CType(CType(247, Byte), Integer))
        Me.xtbCTCLTerminalId.Name = "xtbCTCLTerminalId"
        Me.xtbCTCLTerminalId.Persist = False
        Me.xtbCTCLTerminalId.RangeMax = 0
        Me.xtbCTCLTerminalId.RangeMin = 0
        Me.xtbCTCLTerminalId.Required = False
        Me.xtbCTCLTerminalId.SaveData = True
        Me.xtbCTCLTerminalId.Size = New System.Drawing.Size(188, 21)
        Me.xtbCTCLTerminalId.TabIndex = 7
        Me.xtbCTCLTerminalId.TabOnReturnKey = True
        Me.xtbCTCLTerminalId.TextAlign = System.Windows.Forms.HorizontalAlignment.Right
        Me.xtbCTCLTerminalId.ValidData = False
        Me.xtbCTCLTerminalId.ValidKeys = ""
        Me.xtbCTCLTerminalId.ValidKeysData = Nothing
        '
        'chkRefresherCourse
        '
        Me.chkRefresherCourse.AutoSize = True
        Me.chkRefresherCourse.Location = New System.Drawing.Point(114, 76)
        Me.chkRefresherCourse.Name = "chkRefresherCourse"
        Me.chkRefresherCourse.Size = New System.Drawing.Size(15, 14)
        Me.chkRefresherCourse.TabIndex = 1
        Me.chkRefresherCourse.UseVisualStyleBackColor = True
        '
        'lblRefresherCourse
        '
        Me.lblRefresherCourse.AutoSize = True
        Me.lblRefresherCourse.Location = New System.Drawing.Point(9, 71)
        Me.lblRefresherCourse.Name = "lblRefresherCourse"
        Me.lblRefresherCourse.Size = New System.Drawing.Size(92, 13)
        Me.lblRefresherCourse.TabIndex = 6
        Me.lblRefresherCourse.Text = "Refresher Course"
        '
        'xtbRegiNo
        '
        Me.xtbRegiNo.Alignment = CType(0, Short)
        Me.xtbRegiNo.AllowNegative = False
        Me.xtbRegiNo.AllowSpaces = True
        Me.xtbRegiNo.AllowSplChars = False
        Me.xtbRegiNo.Appearance = 0
        Me.xtbRegiNo.AssocCtl = ""
        Me.xtbRegiNo.BackColor = System.Drawing.Color.FromArgb(CType(CType(191, Byte), Integer), CType(CType(227, Byte), Integer), CType(CType(247, Byte), Integer))
        Me.xtbRegiNo.BorderStyle1 = 1
        Me.xtbRegiNo.CaseType = CType(0, Short)
        Me.xtbRegiNo.DataType = xtb.xtb.eDataType.Numeric
        Me.xtbRegiNo.DateMask = "dd/mm/yyyy"
        Me.xtbRegiNo.DecimalPlaces = CType(2, Short)
        Me.xtbRegiNo.DefaultText = ""
        Me.xtbRegiNo.DisabledColor = System.Drawing.Color.FromArgb(CType(CType(221, Byte), Integer), CType(CType(221, Byte), Integer), CType(CType(221, Byte), Integer))
        Me.xtbRegiNo.Editable = True
        Me.xtbRegiNo.FieldName = ""
        Me.xtbRegiNo.ForeColor = System.Drawing.Color.Gray
        Me.xtbRegiNo.GotFocusColor = System.Drawing.Color.FromArgb(CType(CType(192, Byte), Integer), CType(CType(255, Byte), Integer), CType(CType(255, Byte), Integer))
        Me.xtbRegiNo.Location = New System.Drawing.Point(215, 43)
        Me.xtbRegiNo.LockedColor = System.Drawing.Color.FromArgb(CType(CType(190, Byte), Integer), CType(CType(222, Byte), Integer), CType(CType(223, Byte), Integer))
        Me.xtbRegiNo.LostFocusColor = System.Drawing.Color.FromArgb(CType(CType(220, Byte), Integer), CType(CType(240, Byte), Integer), CType(CType(255, Byte), Integer))
        Me.xtbRegiNo.MaintainState = True
        Me.xtbRegiNo.MaxLength = 20
        Me.xtbRegiNo.MustFillColor = System.Drawing.Color.FromArgb(CType(CType(191, Byte), Integer), CType(CType(227, Byte), Integer), CType(CType(247, Byte), Integer))
        Me.xtbRegiNo.Name = "xtbRegiNo"
        Me.xtbRegiNo.Persist = False
        Me.xtbRegiNo.RangeMax = 0
        Me.xtbRegiNo.RangeMin = 0
        Me.xtbRegiNo.Required = False
        Me.xtbRegiNo.SaveData = True
        Me.xtbRegiNo.Size = New System.Drawing.Size(71, 21)
        Me.xtbRegiNo.TabIndex = 5
        Me.xtbRegiNo.TabOnReturnKey = True
        Me.xtbRegiNo.ValidData = False
        Me.xtbRegiNo.ValidKeys = ""
        Me.xtbRegiNo.ValidKeysData = Nothing
        '
        'cmbPurposeofCTCL
        '
        Me.cmbPurposeofCTCL.AutoCompleteCustomSource.AddRange(New String() {"Trading", "Dealing"})
        Me.cmbPurposeofCTCL.DropDownStyle = System.Windows.Forms.ComboBoxStyle.DropDownList
        Me.cmbPurposeofCTCL.FormattingEnabled = True
        Me.cmbPurposeofCTCL.Items.AddRange(New Object() {"Trading", "Dealing"})
        Me.cmbPurposeofCTCL.Location = New System.Drawing.Point(134, 141)
        Me.cmbPurposeofCTCL.Name = "cmbPurposeofCTCL"
        Me.cmbPurposeofCTCL.Size = New System.Drawing.Size(189, 21)
        Me.cmbPurposeofCTCL.TabIndex = 11
        '
        'cmbNeatUserId
        '
        Me.cmbNeatUserId.DropDownStyle = System.Windows.Forms.ComboBoxStyle.DropDownList
        Me.cmbNeatUserId.FormattingEnabled = True
        Me.cmbNeatUserId.Location = New System.Drawing.Point(134, 68)
        Me.cmbNeatUserId.Name = "cmbNeatUserId"
        Me.cmbNeatUserId.Size = New System.Drawing.Size(188, 21)
        Me.cmbNeatUserId.TabIndex = 5
        '
        'btnSubmit
        '
        Me.btnSubmit.Location = New System.Drawing.Point(934, 582)
        Me.btnSubmit.Name = "btnSubmit"
        Me.btnSubmit.Size = New System.Drawing.Size(58, 23)
        Me.btnSubmit.TabIndex = 5
        Me.btnSubmit.Text = "Submit"
        Me.btnSubmit.UseVisualStyleBackColor = True
        '
        'grpCTCLData
        '
        Me.grpCTCLData.Controls.Add(Me.dtpDateOfActivation)
        Me.grpCTCLData.Controls.Add(Me.Panel2)
        Me.grpCTCLData.Controls.Add(Me.Panel1)
        Me.grpCTCLData.Controls.Add(Me.GroupBox2)
        Me.grpCTCLData.Controls.Add(Me.GroupBox3)
        Me.grpCTCLData.Controls.Add(Me.cmbPurposeofCTCL)
        Me.grpCTCLData.Controls.Add(Me.Label1)
        Me.grpCTCLData.Controls.Add(Me.xtbLoginID)
        Me.grpCTCLData.Controls.Add(Me.xtbCTCLTerminalId)
        Me.grpCTCLData.Controls.Add(Me.cmbNeatUserId)
        Me.grpCTCLData.Controls.Add(Me.lblDateOfActivation)
        Me.grpCTCLData.Controls.Add(Me.lblLoginIDForCTCL)
        Me.grpCTCLData.Controls.Add(Me.lblTerminalId)
        Me.grpCTCLData.Controls.Add(Me.lblNEATUserID)
        Me.grpCTCLData.Controls.Add(Me.lblMarketSegment)
        Me.grpCTCLData.Controls.Add(Me.lblCTCLData)
        Me.grpCTCLData.Location = New System.Drawing.Point(6, 26)
        Me.grpCTCLData.Name = "grpCTCLData"
        Me.grpCTCLData.Size = New System.Drawing.Size(353, 267)
        Me.grpCTCLData.TabIndex = 1
        Me.grpCTCLData.TabStop = False
        Me.grpCTCLData.Text = "CTCLData"
        '
        'dtpDateOfActivation
        '
        Me.dtpDateOfActivation.CustomFormat = "dd/MM/yyyy"
        Me.dtpDateOfActivation.Format = System.Windows.Forms.DateTimePickerFormat.Custom
        Me.dtpDateOfActivation.Location = New System.Drawing.Point(134, 168)
        Me.dtpDateOfActivation.Name = "dtpDateOfActivation"
        Me.dtpDateOfActivation.Size = New System.Drawing.Size(189, 21)
        Me.dtpDateOfActivation.TabIndex = 13
        '
        'Panel2
        '
        Me.Panel2.Controls.Add(Me.radCapitalBse)
        Me.Panel2.Controls.Add(Me.radFNO)
        Me.Panel2.Controls.Add(Me.radCapitalNse)
        Me.Panel2.Location = New System.Drawing.Point(92, 36)
        Me.Panel2.Name = "Panel2"
        Me.Panel2.Size = New System.Drawing.Size(160, 28)
        Me.Panel2.TabIndex = 3
        '
        'radCapitalBse
        '
        Me.radCapitalBse.AutoSize = True
        Me.radCapitalBse.Location = New System.Drawing.Point(57, 6)
        Me.radCapitalBse.Name = "radCapitalBse"
        Me.radCapitalBse.Size = New System.Drawing.Size(43, 17)
        Me.radCapitalBse.TabIndex = 1
        Me.radCapitalBse.Text = "BSE"
        Me.radCapitalBse.UseVisualStyleBackColor = True
        '
        'radFNO
        '
        Me.radFNO.AutoSize = True
        Me.radFNO.Location = New System.Drawing.Point(106, 6)
        Me.radFNO.Name = "radFNO"
        Me.radFNO.Size = New System.Drawing.Size(46, 17)
        Me.radFNO.TabIndex = 2
        Me.radFNO.Text = "FNO"
        Me.radFNO.UseVisualStyleBackColor = True
        '
        'radCapitalNse
        '
        Me.radCapitalNse.AutoSize = True
        Me.radCapitalNse.Checked = True
        Me.radCapitalNse.Location = New System.Drawing.Point(6, 6)
        Me.radCapitalNse.Name = "radCapitalNse"
        Me.radCapitalNse.Size = New System.Drawing.Size(44, 17)
        Me.radCapitalNse.TabIndex = 0
        Me.radCapitalNse.TabStop = True
        Me.radCapitalNse.Text = "NSE"
        Me.radCapitalNse.UseVisualStyleBackColor = True
        '
        'Panel1
        '
        Me.Panel1.Controls.Add(Me.radExisting)
        Me.Panel1.Controls.Add(Me.radFresh)
        Me.Panel1.Location = New System.Drawing.Point(93, 13)
        Me.Panel1.Name = "Panel1"
        Me.Panel1.Size = New System.Drawing.Size(126, 25)
        Me.Panel1.TabIndex = 1
        '
        'radExisting
        '
        Me.radExisting.AutoSize = True
        Me.radExisting.Location = New System.Drawing.Point(56, 4)
        Me.radExisting.Name = "radExisting"
        Me.radExisting.Size = New System.Drawing.Size(62, 17)
        Me.radExisting.TabIndex = 1
        Me.radExisting.Text = "Existing"
        Me.radExisting.UseVisualStyleBackColor = True
        '
        'radFresh
        '
        Me.radFresh.AutoSize = True
        Me.radFresh.Checked = True
        Me.radFresh.Location = New System.Drawing.Point(5, 4)
        Me.radFresh.Name = "radFresh"
        Me.radFresh.Size = New System.Drawing.Size(52, 17)
        Me.radFresh.TabIndex = 0
        Me.radFresh.TabStop = True
        Me.radFresh.Text = "Fresh"
        Me.radFresh.UseVisualStyleBackColor = True
        '
        'GroupBox2
        '
        Me.GroupBox2.Controls.Add(Me.Xtb3)
        Me.GroupBox2.Controls.Add(Me.ComboBox1)
        Me.GroupBox2.Controls.Add(Me.Label4)
        Me.GroupBox2.Controls.Add(Me.Xtb4)
        Me.GroupBox2.Controls.Add(Me.Xtb5)
        Me.GroupBox2.Controls.Add(Me.ComboBox2)
        Me.GroupBox2.Controls.Add(Me.RadioButton1)
        Me.GroupBox2.Controls.Add(Me.RadioButton2)
        Me.GroupBox2.Controls.Add(Me.RadioButton3)
        Me.GroupBox2.Controls.Add(Me.RadioButton4)
        Me.GroupBox2.Controls.Add(Me.Label5)
        Me.GroupBox2.Controls.Add(Me.Label6)
        Me.GroupBox2.Controls.Add(Me.Label7)
        Me.GroupBox2.Controls.Add(Me.Label8)
        Me.GroupBox2.Controls.Add(Me.Label9)
        Me.GroupBox2.Controls.Add(Me.Label10)
        Me.GroupBox2.Location = New System.Drawing.Point(-323, -1)
        Me.GroupBox2.Name = "GroupBox2"
        Me.GroupBox2.Size = New System.Drawing.Size(312, 275)
        Me.GroupBox2.TabIndex = 33
        Me.GroupBox2.TabStop = False
        Me.GroupBox2.Text = "GroupBox2"
        '
        'Xtb3
        '
        Me.Xtb3.Alignment = CType(0, Short)
        Me.Xtb3.AllowNegative = False
        Me.Xtb3.AllowSpaces = True
        Me.Xtb3.AllowSplChars = False
        Me.Xtb3.Appearance = 0
        Me.Xtb3.AssocCtl = ""
        Me.Xtb3.BackColor = System.Drawing.Color.FromArgb(CType(CType(191, Byte), Integer), CType(CType(227, Byte), Integer), CType(CType(247, Byte), Integer))
        Me.Xtb3.BorderStyle1 = 1
        Me.Xtb3.CaseType = CType(0, Short)
        Me.Xtb3.DataType = xtb.xtb.eDataType.Numeric
        Me.Xtb3.DateMask = "dd/mm/yyyy"
        Me.Xtb3.DecimalPlaces = CType(2, Short)
        Me.Xtb3.DefaultText = ""
        Me.Xtb3.DisabledColor = System.Drawing.Color.FromArgb(CType(CType(221, Byte), Integer), CType(CType(221, Byte), Integer), CType(CType(221, Byte), Integer))
        Me.Xtb3.Editable = True
        Me.Xtb3.FieldName = ""
        Me.Xtb3.ForeColor = System.Drawing.Color.Gray
        Me.Xtb3.GotFocusColor = System.Drawing.Color.FromArgb(CType(CType(192, Byte), Integer), CType(CType(255, Byte), Integer), CType(CType(255, Byte), Integer))
        Me.Xtb3.Location = New System.Drawing.Point(134, 166)
        Me.Xtb3.LockedColor = System.Drawing.Color.FromArgb(CType(CType(190, Byte), Integer), CType(CType(222, Byte), Integer), CType(CType(223, Byte), Integer))
        Me.Xtb3.LostFocusColor = System.Drawing.Color.FromArgb(CType(CType(220, Byte), Integer), CType(CType(240, Byte), Integer), CType(CType(255, Byte), Integer))
        Me.Xtb3.MaintainState = True
        Me.Xtb3.MustFillColor = System.Drawing.Color.FromArgb(CType(CType(191, Byte), Integer), CType(CType(227, Byte), Integer), CType(CType(247, Byte), Integer))
        Me.Xtb3.Name = "Xtb3"
        Me.Xtb3.Persist = False
        Me.Xtb3.RangeMax = 0
        Me.Xtb3.RangeMin = 0
        Me.Xtb3.Required = True
        Me.Xtb3.SaveData = True
        Me.Xtb3.Size = New System.Drawing.Size(104, 21)
        Me.Xtb3.TabIndex = 15
        Me.Xtb3.TabOnReturnKey = True
        Me.Xtb3.ValidData = False
        Me.Xtb3.ValidKeys = ""
        Me.Xtb3.ValidKeysData = Nothing
        '
        'ComboBox1
        '
        Me.ComboBox1.FormattingEnabled = True
        Me.ComboBox1.Location = New System.Drawing.Point(134, 141)
        Me.ComboBox1.Name = "ComboBox1"
        Me.ComboBox1.Size = New System.Drawing.Size(104, 21)
        Me.ComboBox1.TabIndex = 13
        '
        'Label4
        '
        Me.Label4.AutoSize = True
        Me.Label4.Location = New System.Drawing.Point(5, 152)
        Me.Label4.Name = "Label4"
        Me.Label4.Size = New System.Drawing.Size(102, 13)
        Me.Label4.TabIndex = 12
        Me.Label4.Text = "Purpose Of CTCL Id"
        '
        'Xtb4
        '
        Me.Xtb4.Alignment = CType(0, Short)
        Me.Xtb4.AllowNegative = False
        Me.Xtb4.AllowSpaces = True
        Me.Xtb4.AllowSplChars = False
        Me.Xtb4.Appearance = 0
        Me.Xtb4.AssocCtl = ""
        Me.Xtb4.BackColor = System.Drawing.Color.FromArgb(CType(CType(191, Byte), Integer), CType(CType(227, Byte), Integer), CType(CType(247, Byte), Integer))
        Me.Xtb4.BorderStyle1 = 1
        Me.Xtb4.CaseType = CType(0, Short)
        Me.Xtb4.DataType = xtb.xtb.eDataType.Numeric
        Me.Xtb4.DateMask = "dd/mm/yyyy"
        Me.Xtb4.DecimalPlaces = CType(2, Short)
        Me.Xtb4.DefaultText = ""
        Me.Xtb4.DisabledColor = System.Drawing.Color.FromArgb(CType(CType(221, Byte), Integer), CType(CType(221, Byte), Integer), CType(CType(221, Byte), Integer))
        Me.Xtb4.Editable = True
        Me.Xtb4.FieldName = ""
        Me.Xtb4.ForeColor = System.Drawing.Color.Gray
        Me.Xtb4.GotFocusColor = System.Drawing.Color.FromArgb(CType(CType(192, Byte), Integer), CType(CType(255, Byte), Integer), CType(CType(255, Byte), Integer))
        Me.Xtb4.Location = New System.Drawing.Point(134, 116)
        Me.Xtb4.LockedColor = System.Drawing.Color.FromArgb(CType(CType(190, Byte), Integer), CType(CType(222, Byte), Integer), CType(CType(223, Byte), Integer))
        Me.Xtb4.LostFocusColor = System.Drawing.Color.FromArgb(CType(CType(220, Byte), Integer), CType(CType(240, Byte), Integer), CType(CType(255, Byte), Integer))
        Me.Xtb4.MaintainState = True
        Me.Xtb4.MustFillColor = System.Drawing.Color.FromArgb(CType(CType(191, Byte), Integer), CType(CType(227, Byte), Integer), CType(CType(247, Byte), Integer))
        Me.Xtb4.Name = "Xtb4"
        Me.Xtb4.Persist = False
        Me.Xtb4.RangeMax = 0
        Me.Xtb4.RangeMin = 0
        Me.Xtb4.Required = True
        Me.Xtb4.SaveData = True
        Me.Xtb4.Size = New System.Drawing.Size(104, 21)
        Me.Xtb4.TabIndex = 11
        Me.Xtb4.TabOnReturnKey = True
        Me.Xtb4.ValidData = False
        Me.Xtb4.ValidKeys = ""
        Me.Xtb4.ValidKeysData = Nothing
        '
        'Xtb5
        '
        Me.Xtb5.Alignment = CType(0, Short)
        Me.Xtb5.AllowNegative = False
        Me.Xtb5.AllowSpaces = True
        Me.Xtb5.AllowSplChars = False
        Me.Xtb5.Appearance = 0
        Me.Xtb5.AssocCtl = ""
        Me.Xtb5.BackColor = System.Drawing.Color.FromArgb(CType(CType(191, Byte), Integer), CType(CType(227, Byte), Integer), CType(CType(247, Byte), Integer))
        Me.Xtb5.BorderStyle1 = 1
        Me.Xtb5.CaseType = CType(0, Short)
        Me.Xtb5.DataType = xtb.xtb.eDataType.Numeric
        Me.Xtb5.DateMask = "dd/mm/yyyy"
        Me.Xtb5.DecimalPlaces = CType(2, Short)
        Me.Xtb5.DefaultText = ""
        Me.Xtb5.DisabledColor = System.Drawing.Color.FromArgb(CType(CType(221, Byte), Integer), CType(CType(221, Byte), Integer), CType(CType(221, Byte), Integer))
        Me.Xtb5.Editable = True
        Me.Xtb5.FieldName = ""
        Me.Xtb5.ForeColor = System.Drawing.Color.Gray
        Me.Xtb5.GotFocusColor = System.Drawing.Color.FromArgb(CType(CType(192, Byte), Integer), CType(CType(255, Byte), Integer), CType(CType(255, Byte), Integer))
        Me.Xtb5.Location = New System.Drawing.Point(134, 92)
        Me.Xtb5.LockedColor = System.Drawing.Color.FromArgb(CType(CType(190, Byte), Integer), CType(CType(222, Byte), Integer), CType(CType(223, Byte), Integer))
        Me.Xtb5.LostFocusColor = System.Drawing.Color.FromArgb(CType(CType(220, Byte), Integer), CType(CType(240, Byte), Integer), CType(CType(255, Byte), Integer))
        Me.Xtb5.MaintainState = True
        Me.Xtb5.MustFillColor = System.Drawing.Color.FromArgb(CType(CType(191, Byte), Integer), CType(CType(227, Byte), Integer), CType(CType(247, Byte), Integer))
        Me.Xtb5.Name = "Xtb5"
        Me.Xtb5.Persist = False
        Me.Xtb5.RangeMax = 0
        Me.Xtb5.RangeMin = 0
        Me.Xtb5.Required = True
        Me.Xtb5.SaveData = True
        Me.Xtb5.Size = New System.Drawing.Size(104, 21)
        Me.Xtb5.TabIndex = 9
        Me.Xtb5.TabOnReturnKey = True
        Me.Xtb5.ValidData = False
        Me.Xtb5.ValidKeys = ""
        Me.Xtb5.ValidKeysData = Nothing
        '
        'ComboBox2
        '
        Me.ComboBox2.FormattingEnabled = True
        Me.ComboBox2.Location = New System.Drawing.Point(134, 68)
        Me.ComboBox2.Name = "ComboBox2"
        Me.ComboBox2.Size = New System.Drawing.Size(104, 21)
        Me.ComboBox2.TabIndex = 7
        '
        'RadioButton1
        '
        Me.RadioButton1.AutoSize = True
        Me.RadioButton1.Location = New System.Drawing.Point(186, 44)
        Me.RadioButton1.Name = "RadioButton1"
        Me.RadioButton1.Size = New System.Drawing.Size(124, 17)
        Me.RadioButton1.TabIndex = 5
        Me.RadioButton1.Text = "Futures And Options"
        Me.RadioButton1.UseVisualStyleBackColor = True
        '
        'RadioButton2
        '
        Me.RadioButton2.AutoSize = True
        Me.RadioButton2.Location = New System.Drawing.Point(94, 44)
        Me.RadioButton2.Name = "RadioButton2"
        Me.RadioButton2.Size = New System.Drawing.Size(94, 17)
        Me.RadioButton2.TabIndex = 4
        Me.RadioButton2.Text = "Capital Market"
        Me.RadioButton2.UseVisualStyleBackColor = True
        '
        'RadioButton3
        '
        Me.RadioButton3.AutoSize = True
        Me.RadioButton3.Location = New System.Drawing.Point(145, 18)
        Me.RadioButton3.Name = "RadioButton3"
        Me.RadioButton3.Size = New System.Drawing.Size(62, 17)
        Me.RadioButton3.TabIndex = 2
        Me.RadioButton3.Text = "Existing"
        Me.RadioButton3.UseVisualStyleBackColor = True
        '
        'RadioButton4
        '
        Me.RadioButton4.AutoSize = True
        Me.RadioButton4.Location = New System.Drawing.Point(94, 18)
        Me.RadioButton4.Name = "RadioButton4"
        Me.RadioButton4.Size = New System.Drawing.Size(52, 17)
        Me.RadioButton4.TabIndex = 1
        Me.RadioButton4.Text = "Fresh"
        Me.RadioButton4.UseVisualStyleBackColor = True
        '
        'Label5
        '
        Me.Label5.AutoSize = True
        Me.Label5.Location = New System.Drawing.Point(5, 172)
        Me.Label5.Name = "Label5"
        Me.Label5.Size = New System.Drawing.Size(120, 65)
        Me.Label5.TabIndex = 14
        Me.Label5.Text = "Date Of The Activation" & Global.Microsoft.VisualBasic.ChrW(13) & Global.Microsoft.VisualBasic.ChrW(10) & "Of 12 Digit CTCL ID By" & Global.Microsoft.VisualBasic.ChrW(13) & Global.Microsoft.VisualBasic.ChrW(10) & "The Tr" & _
            "ading Member To" & Global.Microsoft.VisualBasic.ChrW(13) & Global.Microsoft.VisualBasic.ChrW(10) & "The Approved Person " & Global.Microsoft.VisualBasic.ChrW(13) & Global.Microsoft.VisualBasic.ChrW(10) & "Operatin" & _
            "g Terminal"
        '
        'Label6
        '
        Me.Label6.AutoSize = True
        Me.Label6.Location = New System.Drawing.Point(5, 119)
        Me.Label6.Name = "Label6"
        Me.Label6.Size = New System.Drawing.Size(106, 26)
        Me.Label6.TabIndex = 10
        Me.Label6.Text = "Login Id For 12 Digit " & Global.Microsoft.VisualBasic.ChrW(13) & Global.Microsoft.VisualBasic.ChrW(10) & "CTCL Terminal ID"
        '
        'Label7
        '
        Me.Label7.AutoSize = True
        Me.Label7.Location = New System.Drawing.Point(5, 96)
        Me.Label7.Name = "Label7"
        Me.Label7.Size = New System.Drawing.Size(128, 13)
        Me.Label7.TabIndex = 8
        Me.Label7.Text = "12 Digit CTCL Terminal ID"
        '
        'Label8
        '
        Me.Label8.AutoSize = True
        Me.Label8.Location = New System.Drawing.Point(6, 71)
        Me.Label8.Name = "Label8"
        Me.Label8.Size = New System.Drawing.Size(72, 13)
        Me.Label8.TabIndex = 6
        Me.Label8.Text = "NEAT User ID"
        '
        'Label9
        '
        Me.Label9.AutoSize = True
        Me.Label9.Location = New System.Drawing.Point(5, 46)
        Me.Label9.Name = "Label9"
        Me.Label9.Size = New System.Drawing.Size(85, 13)
        Me.Label9.TabIndex = 3
        Me.Label9.Text = "Market Segment"
        '
        'Label10
        '
        Me.Label10.AutoSize = True
        Me.Label10.Location = New System.Drawing.Point(6, 20)
        Me.Label10.Name = "Label10"
        Me.Label10.Size = New System.Drawing.Size(58, 13)
        Me.Label10.TabIndex = 0
        Me.Label10.Text = "CTCL Data"
        '
        'GroupBox3
        '
        Me.GroupBox3.Controls.Add(Me.Xtb6)
        Me.GroupBox3.Controls.Add(Me.Label11)
        Me.GroupBox3.Controls.Add(Me.Xtb7)
        Me.GroupBox3.Controls.Add(Me.Label12)
        Me.GroupBox3.Controls.Add(Me.CheckBox1)
        Me.GroupBox3.Controls.Add(Me.Label13)
        Me.GroupBox3.Controls.Add(Me.Xtb8)
        Me.GroupBox3.Controls.Add(Me.Xtb9)
        Me.GroupBox3.Controls.Add(Me.Label14)
        Me.GroupBox3.Controls.Add(Me.RadioButton5)
        Me.GroupBox3.Controls.Add(Me.RadioButton6)
        Me.GroupBox3.Controls.Add(Me.Label15)
        Me.GroupBox3.Location = New System.Drawing.Point(351, -1)
        Me.GroupBox3.Name = "GroupBox3"
        Me.GroupBox3.Size = New System.Drawing.Size(284, 276)
        Me.GroupBox3.TabIndex = 14
        Me.GroupBox3.TabStop = False
        Me.GroupBox3.Text = "Details Of The Proposed User"
        '
        'Xtb6
        '
        Me.Xtb6.Alignment = CType(0, Short)
        Me.Xtb6.AllowNegative = False
        Me.Xtb6.AllowSpaces = True
        Me.Xtb6.AllowSplChars = False
        Me.Xtb6.Appearance = 0
        Me.Xtb6.AssocCtl = ""
        Me.Xtb6.BackColor = System.Drawing.Color.FromArgb(CType(CType(191, Byte), Integer), CType(CType(227, Byte), Integer), CType(CType(247, Byte), Integer))
        Me.Xtb6.BorderStyle1 = 1
        Me.Xtb6.CaseType = CType(0, Short)
        Me.Xtb6.DataType = xtb.xtb.eDataType.Numeric
        Me.Xtb6.DateMask = "dd/mm/yyyy"
        Me.Xtb6.DecimalPlaces = CType(2, Short)
        Me.Xtb6.DefaultText = ""
        Me.Xtb6.DisabledColor = System.Drawing.Color.FromArgb(CType(CType(221, Byte), Integer), CType(CType(221, Byte), Integer), CType(CType(221, Byte), Integer))
        Me.Xtb6.Editable = True
        Me.Xtb6.FieldName = ""
        Me.Xtb6.ForeColor = System.Drawing.Color.Gray
        Me.Xtb6.GotFocusColor = System.Drawing.Color.FromArgb(CType(CType(192, Byte), Integer), CType(CType(255, Byte), Integer), CType(CType(255, Byte), Integer))
        Me.Xtb6.Location = New System.Drawing.Point(114, 117)
        Me.Xtb6.LockedColor = System.Drawing.Color.FromArgb(CType(CType(190, Byte), Integer), CType(CType(222, Byte), Integer), CType(CType(223, Byte), Integer))
        Me.Xtb6.LostFocusColor = System.Drawing.Color.FromArgb(CType(CType(220, Byte), Integer), CType(CType(240, Byte), Integer), CType(CType(255, Byte), Integer))
        Me.Xtb6.MaintainState = True
        Me.Xtb6.MustFillColor = System.Drawing.Color.FromArgb(CType(CType(191, Byte), Integer), CType(CType(227, Byte), Integer), CType(CType(247, Byte), Integer))
        Me.Xtb6.Name = "Xtb6"
        Me.Xtb6.Persist = False
        Me.Xtb6.RangeMax = 0
        Me.Xtb6.RangeMin = 0
        Me.Xtb6.Required = True
        Me.Xtb6.SaveData = True
        Me.Xtb6.Size = New System.Drawing.Size(108, 21)
        Me.Xtb6.TabIndex = 11
        Me.Xtb6.TabOnReturnKey = True
        Me.Xtb6.ValidData = False
        Me.Xtb6.ValidKeys = ""
        Me.Xtb6.ValidKeysData = Nothing
        '
        'Label11
        '
        Me.Label11.AutoSize = True
        Me.Label11.Location = New System.Drawing.Point(9, 116)
        Me.Label11.Name = "Label11"
        Me.Label11.Size = New System.Drawing.Size(98, 39)
        Me.Label11.TabIndex = 10
        Me.Label11.Text = "Name Of Approval " & Global.Microsoft.VisualBasic.ChrW(13) & Global.Microsoft.VisualBasic.ChrW(10) & "Person  Operating" & Global.Microsoft.VisualBasic.ChrW(13) & Global.Microsoft.VisualBasic.ChrW(10) & "Th" & _
            "e Terminal"
        '
        'Xtb7
        '
        Me.Xtb7.Alignment = CType(0, Short)
        Me.Xtb7.AllowNegative = False
        Me.Xtb7.AllowSpaces = True
        Me.Xtb7.AllowSplChars = False
        Me.Xtb7.Appearance = 0
        Me.Xtb7.AssocCtl = ""
        Me.Xtb7.BackColor = System.Drawing.Color.FromArgb(CType(CType(191, Byte), Integer), CType(CType(227, Byte), Integer), CType(CType(247, Byte), Integer))
        Me.Xtb7.BorderStyle1 = 1
        Me.Xtb7.CaseType = CType(0, Short)
        Me.Xtb7.DataType = xtb.xtb.eDataType.Numeric
        Me.Xtb7.DateMask = "dd/mm/yyyy"
        Me.Xtb7.DecimalPlaces = CType(2, Short)
        Me.Xtb7.DefaultText = ""
        Me.Xtb7.DisabledColor = System.Drawing.Color.FromArgb(CType(CType(221, Byte), Integer), CType(CType(221, Byte), Integer), CType(CType(221, Byte), Integer))
        Me.Xtb7.Editable = True
        Me.Xtb7.FieldName = ""
        Me.Xtb7.ForeColor = System.Drawing.Color.Gray
        Me.Xtb7.GotFocusColor = System.Drawing.Color.FromArgb(CType(CType(192, Byte), Integer), CType(CType(255, Byte), Integer), CType(CType(255, Byte), Integer))
        Me.Xtb7.Location = New System.Drawing.Point(114, 92)
        Me.Xtb7.LockedColor = System.Drawing.Color.FromArgb(CType(CType(190, Byte), Integer), CType(CType(222, Byte), Integer), CType(CType(223, Byte), Integer))
        Me.Xtb7.LostFocusColor = System.Drawing.Color.FromArgb(CType(CType(220, Byte), Integer), CType(CType(240, Byte), Integer), CType(CType(255, Byte), Integer))
        Me.Xtb7.MaintainState = True
        Me.Xtb7.MustFillColor = System.Drawing.Color.FromArgb(CType(CType(191, Byte), Integer), CType(CType(227, Byte), Integer), CType(CType(247, Byte), Integer))
        Me.Xtb7.Name = "Xtb7"
        Me.Xtb7.Persist = False
        Me.Xtb7.RangeMax = 0
        Me.Xtb7.RangeMin = 0
        Me.Xtb7.Required = True
        Me.Xtb7.SaveData = True
        Me.Xtb7.Size = New System.Drawing.Size(108, 21)
        Me.Xtb7.TabIndex = 9
        Me.Xtb7.TabOnReturnKey = True
        Me.Xtb7.ValidData = False
        Me.Xtb7.ValidKeys = ""
        Me.Xtb7.ValidKeysData = Nothing
        '
        'Label12
        '
        Me.Label12.AutoSize = True
        Me.Label12.Location = New System.Drawing.Point(9, 96)
        Me.Label12.Name = "Label12"
        Me.Label12.Size = New System.Drawing.Size(105, 13)
        Me.Label12.TabIndex = 8
        Me.Label12.Text = "Letter Reference No"
        '
        'CheckBox1
        '
        Me.CheckBox1.AutoSize = True
        Me.CheckBox1.Location = New System.Drawing.Point(115, 71)
        Me.CheckBox1.Name = "CheckBox1"
        Me.CheckBox1.Size = New System.Drawing.Size(15, 14)
        Me.CheckBox1.TabIndex = 7
        Me.CheckBox1.UseVisualStyleBackColor = True
        '
        'Label13
        '
        Me.Label13.AutoSize = True
        Me.Label13.Location = New System.Drawing.Point(9, 71)
        Me.Label13.Name = "Label13"
        Me.Label13.Size = New System.Drawing.Size(92, 13)
        Me.Label13.TabIndex = 6
        Me.Label13.Text = "Refresher Course"
        '
        'Xtb8
        '
        Me.Xtb8.Alignment = CType(0, Short)
        Me.Xtb8.AllowNegative = False
        Me.Xtb8.AllowSpaces = True
        Me.Xtb8.AllowSplChars = False
        Me.Xtb8.Appearance = 0
        Me.Xtb8.AssocCtl = ""
        Me.Xtb8.BackColor = System.Drawing.Color.FromArgb(CType(CType(191, Byte), Integer), CType(CType(227, Byte), Integer), CType(CType(247, Byte), Integer))
        Me.Xtb8.BorderStyle1 = 1
        Me.Xtb8.CaseType = CType(0, Short)
        Me.Xtb8.DataType = xtb.xtb.eDataType.Numeric
        Me.Xtb8.DateMask = "dd/mm/yyyy"
        Me.Xtb8.DecimalPlaces = CType(2, Short)
        Me.Xtb8.DefaultText = ""
        Me.Xtb8.DisabledColor = System.Drawing.Color.FromArgb(CType(CType(221, Byte), Integer), CType(CType(221, Byte), Integer), CType(CType(221, Byte), Integer))
        Me.Xtb8.Editable = True
        Me.Xtb8.FieldName = ""
        Me.Xtb8.ForeColor = System.Drawing.Color.Gray
        Me.Xtb8.GotFocusColor = System.Drawing.Color.FromArgb(CType(CType(192, Byte), Integer), CType(CType(255, Byte), Integer), CType(CType(255, Byte), Integer))
        Me.Xtb8.Location = New System.Drawing.Point(214, 43)
        Me.Xtb8.LockedColor = System.Drawing.Color.FromArgb(CType(CType(190, Byte), Integer), CType(CType(222, Byte), Integer), CType(CType(223, Byte), Integer))
        Me.Xtb8.LostFocusColor = System.Drawing.Color.FromArgb(CType(CType(220, Byte), Integer), CType(CType(240, Byte), Integer), CType(CType(255, Byte), Integer))
        Me.Xtb8.MaintainState = True
        Me.Xtb8.MustFillColor = System.Drawing.Color.FromArgb(CType(CType(191, Byte), Integer), CType(CType(227, Byte), Integer), CType(CType(247, Byte), Integer))
        Me.Xtb8.Name = "Xtb8"
        Me.Xtb8.Persist = False
        Me.Xtb8.RangeMax = 0
        Me.Xtb8.RangeMin = 0
        Me.Xtb8.Required = True
        Me.Xtb8.SaveData = True
        Me.Xtb8.Size = New System.Drawing.Size(71, 21)
        Me.Xtb8.TabIndex = 5
        Me.Xtb8.TabOnReturnKey = True
        Me.Xtb8.ValidData = False
        Me.Xtb8.ValidKeys = ""
        Me.Xtb8.ValidKeysData = Nothing
        '
        'Xtb9
        '
        Me.Xtb9.Alignment = CType(0, Short)
        Me.Xtb9.AllowNegative = False
        Me.Xtb9.AllowSpaces = True
        Me.Xtb9.AllowSplChars = False
        Me.Xtb9.Appearance = 0
        Me.Xtb9.AssocCtl = ""
        Me.Xtb9.BackColor = System.Drawing.Color.FromArgb(CType(CType(191, Byte), Integer), CType(CType(227, Byte), Integer), CType(CType(247, Byte), Integer))
        Me.Xtb9.BorderStyle1 = 1
        Me.Xtb9.CaseType = CType(0, Short)
        Me.Xtb9.DataType = xtb.xtb.eDataType.Numeric
        Me.Xtb9.DateMask = "dd/mm/yyyy"
        Me.Xtb9.DecimalPlaces = CType(2, Short)
        Me.Xtb9.DefaultText = ""
        Me.Xtb9.DisabledColor = System.Drawing.Color.FromArgb(CType(CType(221, Byte), Integer), CType(CType(221, Byte), Integer), CType(CType(221, Byte), Integer))
        Me.Xtb9.Editable = True
        Me.Xtb9.FieldName = ""
        Me.Xtb9.ForeColor = System.Drawing.Color.Gray
        Me.Xtb9.GotFocusColor = System.Drawing.Color.FromArgb(CType(CType(192, Byte), Integer), CType(CType(255, Byte), Integer), CType(CType(255, Byte), Integer))
        Me.Xtb9.Location = New System.Drawing.Point(165, 43)
        Me.Xtb9.LockedColor = System.Drawing.Color.FromArgb(CType(CType(190, Byte), Integer), CType(CType(222, Byte), Integer), CType(CType(223, Byte), Integer))
        Me.Xtb9.LostFocusColor = System.Drawing.Color.FromArgb(CType(CType(220, Byte), Integer), CType(CType(240, Byte), Integer), CType(CType(255, Byte), Integer))
        Me.Xtb9.MaintainState = True
        Me.Xtb9.MustFillColor = System.Drawing.Color.FromArgb(CType(CType(191, Byte), Integer), CType(CType(227, Byte), Integer), CType(CType(247, Byte), Integer))
        Me.Xtb9.Name = "Xtb9"
        Me.Xtb9.Persist = False
        Me.Xtb9.RangeMax = 0
        Me.Xtb9.RangeMin = 0
        Me.Xtb9.Required = True
        Me.Xtb9.SaveData = True
        Me.Xtb9.Size = New System.Drawing.Size(43, 21)
        Me.Xtb9.TabIndex = 4
        Me.Xtb9.TabOnReturnKey = True
        Me.Xtb9.ValidData = False
        Me.Xtb9.ValidKeys = ""
        Me.Xtb9.ValidKeysData = Nothing
        '
        'Label14
        '
        Me.Label14.AutoSize = True
        Me.Label14.Location = New System.Drawing.Point(9, 46)
        Me.Label14.Name = "Label14"
        Me.Label14.Size = New System.Drawing.Size(157, 13)
        Me.Label14.TabIndex = 3
        Me.Label14.Text = "Registration No Of NCFM/BCDE"
        '
        'RadioButton5
        '
        Me.RadioButton5.AutoSize = True
        Me.RadioButton5.Location = New System.Drawing.Point(165, 19)
        Me.RadioButton5.Name = "RadioButton5"
        Me.RadioButton5.Size = New System.Drawing.Size(43, 17)
        Me.RadioButton5.TabIndex = 2
        Me.RadioButton5.TabStop = True
        Me.RadioButton5.Text = "BSE"
        Me.RadioButton5.UseVisualStyleBackColor = True
        '
        'RadioButton6
        '
        Me.RadioButton6.AutoSize = True
        Me.RadioButton6.Location = New System.Drawing.Point(114, 19)
        Me.RadioButton6.Name = "RadioButton6"
        Me.RadioButton6.Size = New System.Drawing.Size(53, 17)
        Me.RadioButton6.TabIndex = 1
        Me.RadioButton6.TabStop = True
        Me.RadioButton6.Text = "NCFM"
        Me.RadioButton6.UseVisualStyleBackColor = True
        '
        'Label15
        '
        Me.Label15.AutoSize = True
        Me.Label15.Location = New System.Drawing.Point(6, 21)
        Me.Label15.Name = "Label15"
        Me.Label15.Size = New System.Drawing.Size(89, 13)
        Me.Label15.TabIndex = 0
        Me.Label15.Text = "NCFM/BCDE Test"
        '
        'lblDateOfActivation
        '
        Me.lblDateOfActivation.AutoSize = True
        Me.lblDateOfActivation.Location = New System.Drawing.Point(5, 172)
        Me.lblDateOfActivation.Name = "lblDateOfActivation"
        Me.lblDateOfActivation.Size = New System.Drawing.Size(120, 65)
        Me.lblDateOfActivation.TabIndex = 12
        Me.lblDateOfActivation.Text = "Date Of The Activation" & Global.Microsoft.VisualBasic.ChrW(13) & Global.Microsoft.VisualBasic.ChrW(10) & "Of 12 Digit CTCL ID By" & Global.Microsoft.VisualBasic.ChrW(13) & Global.Microsoft.VisualBasic.ChrW(10) & "The Tr" & _
            "ading Member To" & Global.Microsoft.VisualBasic.ChrW(13) & Global.Microsoft.VisualBasic.ChrW(10) & "The Approved Person " & Global.Microsoft.VisualBasic.ChrW(13) & Global.Microsoft.VisualBasic.ChrW(10) & "Operatin" & _
            "g Terminal"
        '
        'lblLoginIDForCTCL
        '
        Me.lblLoginIDForCTCL.AutoSize = True
        Me.lblLoginIDForCTCL.Location = New System.Drawing.Point(5, 119)
        Me.lblLoginIDForCTCL.Name = "lblLoginIDForCTCL"
        Me.lblLoginIDForCTCL.Size = New System.Drawing.Size(106, 26)
        Me.lblLoginIDForCTCL.TabIndex = 8
        Me.lblLoginIDForCTCL.Text = "Login Id For 12 Digit " & Global.Microsoft.VisualBasic.ChrW(13) & Global.Microsoft.VisualBasic.ChrW(10) & "CTCL Terminal ID"
        '
        'lblTerminalId
        '
        Me.lblTerminalId.AutoSize = True
        Me.lblTerminalId.Location = New System.Drawing.Point(5, 96)
        Me.lblTerminalId.Name = "lblTerminalId"
        Me.lblTerminalId.Size = New System.Drawing.Size(128, 13)
        Me.lblTerminalId.TabIndex = 6
        Me.lblTerminalId.Text = "12 Digit CTCL Terminal ID"
        '
        'lblNEATUserID
        '
        Me.lblNEATUserID.AutoSize = True
        Me.lblNEATUserID.Location = New System.Drawing.Point(6, 71)
        Me.lblNEATUserID.Name = "lblNEATUserID"
        Me.lblNEATUserID.Size = New System.Drawing.Size(72, 13)
        Me.lblNEATUserID.TabIndex = 4
        Me.lblNEATUserID.Text = "NEAT User ID"
        '
        'lblMarketSegment
        '
        Me.lblMarketSegment.AutoSize = True
        Me.lblMarketSegment.Location = New System.Drawing.Point(5, 46)
        Me.lblMarketSegment.Name = "lblMarketSegment"
        Me.lblMarketSegment.Size = New System.Drawing.Size(85, 13)
        Me.lblMarketSegment.TabIndex = 2
        Me.lblMarketSegment.Text = "Market Segment"
        '
        'lblCTCLData
        '
        Me.lblCTCLData.AutoSize = True
        Me.lblCTCLData.Location = New System.Drawing.Point(6, 20)
        Me.lblCTCLData.Name = "lblCTCLData"
        Me.lblCTCLData.Size = New System.Drawing.Size(58, 13)
        Me.lblCTCLData.TabIndex = 0
        Me.lblCTCLData.Text = "CTCL Data"
        '
        'grpDetailsOfUser
        '
        Me.grpDetailsOfUser.Controls.Add(Me.dtpValidity)
        Me.grpDetailsOfUser.Controls.Add(Me.dtpDateofBirth)
        Me.grpDetailsOfUser.Controls.Add(Me.xtbFathersTitle)
        Me.grpDetailsOfUser.Controls.Add(Me.lblFathersTitle)
        Me.grpDetailsOfUser.Controls.Add(Me.cmbRelationship)
        Me.grpDetailsOfUser.Controls.Add(Me.lblRelationship)
        Me.grpDetailsOfUser.Controls.Add(Me.xtbPanNo)
        Me.grpDetailsOfUser.Controls.Add(Me.lblPAN)
        Me.grpDetailsOfUser.Controls.Add(Me.XtbMapInNo)
        Me.grpDetailsOfUser.Controls.Add(Me.Label17)
        Me.grpDetailsOfUser.Controls.Add(Me.lblvaliditydate)
        Me.grpDetailsOfUser.Controls.Add(Me.lblDateOFBirth)
        Me.grpDetailsOfUser.Controls.Add(Me.xtbFLastName)
        Me.grpDetailsOfUser.Controls.Add(Me.lblFLastName)
        Me.grpDetailsOfUser.Controls.Add(Me.xtbFMiddleName)
        Me.grpDetailsOfUser.Controls.Add(Me.lblFMiddleName)
        Me.grpDetailsOfUser.Controls.Add(Me.xtbFFirstName)
        Me.grpDetailsOfUser.Controls.Add(Me.lblfFirstName)
        Me.grpDetailsOfUser.Controls.Add(Me.lblFatherName)
        Me.grpDetailsOfUser.Controls.Add(Me.xtbLastNAme)
        Me.grpDetailsOfUser.Controls.Add(Me.Label16)
        Me.grpDetailsOfUser.Controls.Add(Me.XtbMiddleName)
        Me.grpDetailsOfUser.Controls.Add(Me.lblMiddleName)
        Me.grpDetailsOfUser.Controls.Add(Me.lblFirstName)
        Me.grpDetailsOfUser.Controls.Add(Me.xtbFirstName)
        Me.grpDetailsOfUser.Controls.Add(Me.xtbTitle)
        Me.grpDetailsOfUser.Controls.Add(Me.lblTitle)
        Me.grpDetailsOfUser.Controls.Add(Me.lblNameOfApprovalPerson)
        Me.grpDetailsOfUser.Controls.Add(Me.xtbLetterRefernceNo)
        Me.grpDetailsOfUser.Controls.Add(Me.lblLetterReference)
        Me.grpDetailsOfUser.Controls.Add(Me.chkRefresherCourse)
        Me.grpDetailsOfUser.Controls.Add(Me.lblRefresherCourse)
        Me.grpDetailsOfUser.Controls.Add(Me.xtbRegiNo)
        Me.grpDetailsOfUser.Controls.Add(Me.xtbNCFM)
        Me.grpDetailsOfUser.Controls.Add(Me.Label3)
        Me.grpDetailsOfUser.Controls.Add(Me.radBSE)
        Me.grpDetailsOfUser.Controls.Add(Me.radNCFM)
        Me.grpDetailsOfUser.Controls.Add(Me.lblTest)
        Me.grpDetailsOfUser.Font = New System.Drawing.Font("Tahoma", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.grpDetailsOfUser.Location = New System.Drawing.Point(358, 26)
        Me.grpDetailsOfUser.Name = "grpDetailsOfUser"
        Me.grpDetailsOfUser.Size = New System.Drawing.Size(383, 549)
        Me.grpDetailsOfUser.TabIndex = 2
        Me.grpDetailsOfUser.TabStop = False
        Me.grpDetailsOfUser.Text = "Details Of The Proposed User"
        '
        'dtpValidity
        '
        Me.dtpValidity.CustomFormat = "dd/MM/yyyy"
        Me.dtpValidity.Format = System.Windows.Forms.DateTimePickerFormat.Custom
        Me.dtpValidity.Location = New System.Drawing.Point(183, 393)
        Me.dtpValidity.Name = "dtpValidity"
        Me.dtpValidity.Size = New System.Drawing.Size(147, 21)
        Me.dtpValidity.TabIndex = 22
        '
        'dtpDateofBirth
        '
        Me.dtpDateofBirth.CustomFormat = "dd/MM/yyyy"
        Me.dtpDateofBirth.Format = System.Windows.Forms.DateTimePickerFormat.Custom
        Me.dtpDateofBirth.Location = New System.Drawing.Point(183, 366)
        Me.dtpDateofBirth.Name = "dtpDateofBirth"
        Me.dtpDateofBirth.Size = New System.Drawing.Size(147, 21)
        Me.dtpDateofBirth.TabIndex = 20
        '
        'xtbFathersTitle
        '
        Me.xtbFathersTitle.Alignment = CType(0, Short)
        Me.xtbFathersTitle.AllowNegative = False
        Me.xtbFathersTitle.AllowSpaces = True
        Me.xtbFathersTitle.AllowSplChars = False
        Me.xtbFathersTitle.Appearance = 0
        Me.xtbFathersTitle.AssocCtl = ""
        Me.xtbFathersTitle.BackColor = System.Drawing.Color.FromArgb(CType(CType(191, Byte), Integer), CType(CType(227, Byte), Integer), CType(CType(247, Byte), Integer))
        Me.xtbFathersTitle.BorderStyle1 = 1
        Me.xtbFathersTitle.CaseType = CType(0, Short)
        Me.xtbFathersTitle.DataType = xtb.xtb.eDataType.AlphaNumeric_Space
        Me.xtbFathersTitle.DateMask = "dd/mm/yyyy"
        Me.xtbFathersTitle.DecimalPlaces = CType(2, Short)
        Me.xtbFathersTitle.DefaultText = ""
        Me.xtbFathersTitle.DisabledColor = System.Drawing.Color.FromArgb(CType(CType(221, Byte), Integer), CType(CType(221, Byte), Integer), CType(CType(221, Byte), Integer))
        Me.xtbFathersTitle.Editable = True
        Me.xtbFathersTitle.FieldName = ""
        Me.xtbFathersTitle.ForeColor = System.Drawing.Color.Gray
        Me.xtbFathersTitle.GotFocusColor = System.Drawing.Color.FromArgb(CType(CType(192, Byte), Integer), CType(CType(255, Byte), Integer), CType(CType(255, Byte), Integer))
        Me.xtbFathersTitle.Location = New System.Drawing.Point(70, 270)
        Me.xtbFathersTitle.LockedColor = System.Drawing.Color.FromArgb(CType(CType(190, Byte), Integer), CType(CType(222, Byte), Integer), CType(CType(223, Byte), Integer))
        Me.xtbFathersTitle.LostFocusColor = System.Drawing.Color.FromArgb(CType(CType(220, Byte), Integer), CType(CType(240, Byte), Integer), CType(CType(255, Byte), Integer))
        Me.xtbFathersTitle.MaintainState = True
        Me.xtbFathersTitle.MaxLength = 2
        Me.xtbFathersTitle.MustFillColor = System.Drawing.Color.FromArgb(CType(CType(191, Byte), Integer), CType(CType(227, Byte), Integer), CType(CType(247, Byte), Integer))
        Me.xtbFathersTitle.Name = "xtbFathersTitle"
        Me.xtbFathersTitle.Persist = False
        Me.xtbFathersTitle.RangeMax = 0
        Me.xtbFathersTitle.RangeMin = 0
        Me.xtbFathersTitle.Required = True
        Me.xtbFathersTitle.SaveData = True
        Me.xtbFathersTitle.Size = New System.Drawing.Size(36, 21)
        Me.xtbFathersTitle.TabIndex = 12
        Me.xtbFathersTitle.TabOnReturnKey = False
        Me.xtbFathersTitle.ValidData = False
        Me.xtbFathersTitle.ValidKeys = ""
        Me.xtbFathersTitle.ValidKeysData = Nothing
        '
        'lblFathersTitle
        '
        Me.lblFathersTitle.AutoSize = True
        Me.lblFathersTitle.Location = New System.Drawing.Point(5, 273)
        Me.lblFathersTitle.Name = "lblFathersTitle"
        Me.lblFathersTitle.Size = New System.Drawing.Size(27, 13)
        Me.lblFathersTitle.TabIndex = 11
        Me.lblFathersTitle.Text = "Title"
        '
        'cmbRelationship
        '
        Me.cmbRelationship.DropDownStyle = System.Windows.Forms.ComboBoxStyle.DropDownList
        Me.cmbRelationship.FormattingEnabled = True
        Me.cmbRelationship.Items.AddRange(New Object() {"Employee", "Approved User", "EmployeeOfRegisteredAuthirizedPerson"})
        Me.cmbRelationship.Location = New System.Drawing.Point(183, 487)
        Me.cmbRelationship.Name = "cmbRelationship"
        Me.cmbRelationship.Size = New System.Drawing.Size(147, 21)
        Me.cmbRelationship.TabIndex = 28
        '
        'lblRelationship
        '
        Me.lblRelationship.AutoSize = True
        Me.lblRelationship.Location = New System.Drawing.Point(5, 490)
        Me.lblRelationship.Name = "lblRelationship"
        Me.lblRelationship.Size = New System.Drawing.Size(154, 39)
        Me.lblRelationship.TabIndex = 27
        Me.lblRelationship.Text = "Relationship Of The approved" & Global.Microsoft.VisualBasic.ChrW(13) & Global.Microsoft.VisualBasic.ChrW(10) & " Person  With  Trading" & _
            " Member" & Global.Microsoft.VisualBasic.ChrW(13) & Global.Microsoft.VisualBasic.ChrW(10) & Global.Microsoft.VisualBasic.ChrW(13) & Global.Microsoft.VisualBasic.ChrW(10)
        '
        'xtbPanNo
        '
        Me.xtbPanNo.Alignment = CType(0, Short)
        Me.xtbPanNo.AllowNegative = False
        Me.xtbPanNo.AllowSpaces = True
        Me.xtbPanNo.AllowSplChars = False
        Me.xtbPanNo.Appearance = 0
        Me.xtbPanNo.AssocCtl = ""
        Me.xtbPanNo.BackColor = System.Drawing.Color.FromArgb(CType(CType(191, Byte), Integer), CType(CType(227, Byte), Integer), CType(CType(247, Byte), Integer))
        Me.xtbPanNo.BorderStyle1 = 1
        Me.xtbPanNo.CaseType = CType(0, Short)
        Me.xtbPanNo.DataType = xtb.xtb.eDataType.AlphaNumeric
        Me.xtbPanNo.DateMask = "dd/mm/yyyy"
        Me.xtbPanNo.DecimalPlaces = CType(2, Short)
        Me.xtbPanNo.DefaultText = ""
        Me.xtbPanNo.DisabledColor = System.Drawing.Color.FromArgb(CType(CType(221, Byte), Integer), CType(CType(221, Byte), Integer), CType(CType(221, Byte), Integer))
        Me.xtbPanNo.Editable = True
        Me.xtbPanNo.FieldName = ""
        Me.xtbPanNo.ForeColor = System.Drawing.Color.Gray
        Me.xtbPanNo.GotFocusColor = System.Drawing.Color.FromArgb(CType(CType(192, Byte), Integer), CType(CType(255, Byte), Integer), CType(CType(255, Byte), Integer))
        Me.xtbPanNo.Location = New System.Drawing.Point(183, 454)
        Me.xtbPanNo.LockedColor = System.Drawing.Color.FromArgb(CType(CType(190, Byte), Integer), CType(CType(222, Byte), Integer), CType(CType(223, Byte), Integer))
        Me.xtbPanNo.LostFocusColor = System.Drawing.Color.FromArgb(CType(CType(220, Byte), Integer), CType(CType(240, Byte), Integer), CType(CType(255, Byte), Integer))
        Me.xtbPanNo.MaintainState = True
        Me.xtbPanNo.MaxLength = 10
        Me.xtbPanNo.MustFillColor = System.Drawing.Color.FromArgb(CType(CType(191, Byte), Integer), CType(CType(227, Byte), Integer), CType(CType(247, Byte), Integer))
        Me.xtbPanNo.Name = "xtbPanNo"
        Me.xtbPanNo.Persist = False
        Me.xtbPanNo.RangeMax = 0
        Me.xtbPanNo.RangeMin = 0
        Me.xtbPanNo.Required = True
        Me.xtbPanNo.SaveData = True
        Me.xtbPanNo.Size = New System.Drawing.Size(147, 21)
        Me.xtbPanNo.TabIndex = 26
        Me.xtbPanNo.TabOnReturnKey = False
        Me.xtbPanNo.ValidData = False
        Me.xtbPanNo.ValidKeys = ""
        Me.xtbPanNo.ValidKeysData = Nothing
        '
        'lblPAN
        '
        Me.lblPAN.AutoSize = True
        Me.lblPAN.Location = New System.Drawing.Point(5, 458)
        Me.lblPAN.Name = "lblPAN"
        Me.lblPAN.Size = New System.Drawing.Size(149, 26)
        Me.lblPAN.TabIndex = 25
        Me.lblPAN.Text = "PAN Of The Approved Person" & Global.Microsoft.VisualBasic.ChrW(13) & Global.Microsoft.VisualBasic.ChrW(10) & "Operating CTCL Te" & _
            "rminal"
        '
        'XtbMapInNo
        '
        Me.XtbMapInNo.Alignment = CType(0, Short)
        Me.XtbMapInNo.AllowNegative = False
        Me.XtbMapInNo.AllowSpaces = True
        Me.XtbMapInNo.AllowSplChars = False
        Me.XtbMapInNo.Appearance = 0
        Me.XtbMapInNo.AssocCtl = ""
        Me.XtbMapInNo.BackColor = System.Drawing.Color.FromArgb(CType(CType(191, Byte), Integer), CType(CType(227, Byte), Integer), CType(CType(247, Byte), Integer))
        Me.XtbMapInNo.BorderStyle1 = 1
        Me.XtbMapInNo.CaseType = CType(0, Short)
        Me.XtbMapInNo.DataType = xtb.xtb.eDataType.Numeric
        Me.XtbMapInNo.DateMask = "dd/mm/yyyy"
        Me.XtbMapInNo.DecimalPlaces = CType(2, Short)
        Me.XtbMapInNo.DefaultText = ""
        Me.XtbMapInNo.DisabledColor = System.Drawing.Color.FromArgb(CType(CType(221, Byte), Integer), CType(CType(221, Byte), Integer), CType(CType(221, Byte), Integer))
        Me.XtbMapInNo.Editable = True
        Me.XtbMapInNo.FieldName = ""
        Me.XtbMapInNo.ForeColor = System.Drawing.Color.Gray
        Me.XtbMapInNo.GotFocusColor = System.Drawing.Color.FromArgb(CType(CType(192, Byte), Integer), CType(CType(255, Byte), Integer), CType(CType(255, Byte), Integer))
        Me.XtbMapInNo.Location = New System.Drawing.Point(183, 422)
        Me.XtbMapInNo.LockedColor = System.Drawing.Color.FromArgb(CType(CType(190, Byte), Integer), CType(CType(222, Byte), Integer), CType(CType(223, Byte), Integer))
        Me.XtbMapInNo.LostFocusColor = System.Drawing.Color.FromArgb(CType(CType(220, Byte), Integer), CType(CType(240, Byte), Integer), CType(CType(255, Byte), Integer))
        Me.XtbMapInNo.MaintainState = True
        Me.XtbMapInNo.MaxLength = 10
        Me.XtbMapInNo.MustFillColor = System.Drawing.Color.FromArgb(CType(CType(191, Byte), Integer), CType(CType(227, Byte), Integer), CType(CType(247, Byte), Integer))
        Me.XtbMapInNo.Name = "XtbMapInNo"
        Me.XtbMapInNo.Persist = False
        Me.XtbMapInNo.RangeMax = 0
        Me.XtbMapInNo.RangeMin = 0
        Me.XtbMapInNo.Required = True
        Me.XtbMapInNo.SaveData = True
        Me.XtbMapInNo.Size = New System.Drawing.Size(147, 21)
        Me.XtbMapInNo.TabIndex = 24
        Me.XtbMapInNo.TabOnReturnKey = False
        Me.XtbMapInNo.ValidData = False
        Me.XtbMapInNo.ValidKeys = ""
        Me.XtbMapInNo.ValidKeysData = Nothing
        '
        'Label17
        '
        Me.Label17.AutoSize = True
        Me.Label17.Location = New System.Drawing.Point(5, 425)
        Me.Label17.Name = "Label17"
        Me.Label17.Size = New System.Drawing.Size(172, 26)
        Me.Label17.TabIndex = 23
        Me.Label17.Text = "MapInNo Of The Approved Person" & Global.Microsoft.VisualBasic.ChrW(13) & Global.Microsoft.VisualBasic.ChrW(10) & " Operating CTCL Termin" & _
            "al"
        '
        'lblvaliditydate
        '
        Me.lblvaliditydate.AutoSize = True
        Me.lblvaliditydate.Location = New System.Drawing.Point(5, 393)
        Me.lblvaliditydate.Name = "lblvaliditydate"
        Me.lblvaliditydate.Size = New System.Drawing.Size(177, 26)
        Me.lblvaliditydate.TabIndex = 21
        Me.lblvaliditydate.Text = "Validity Of NCFM/BCDE Test Of The" & Global.Microsoft.VisualBasic.ChrW(13) & Global.Microsoft.VisualBasic.ChrW(10) & "Approved Person"
        '
        'lblDateOFBirth
        '
        Me.lblDateOFBirth.AutoSize = True
        Me.lblDateOFBirth.Location = New System.Drawing.Point(6, 374)
        Me.lblDateOFBirth.Name = "lblDateOFBirth"
        Me.lblDateOFBirth.Size = New System.Drawing.Size(173, 13)
        Me.lblDateOFBirth.TabIndex = 19
        Me.lblDateOFBirth.Text = "Date OF Birth Of Approved Person"
        '
        'xtbFLastName
        '
        Me.xtbFLastName.Alignment = CType(0, Short)
        Me.xtbFLastName.AllowNegative = False
        Me.xtbFLastName.AllowSpaces = True
        Me.xtbFLastName.AllowSplChars = False
        Me.xtbFLastName.Appearance = 0
        Me.xtbFLastName.AssocCtl = ""
        Me.xtbFLastName.BackColor = System.Drawing.Color.FromArgb(CType(CType(191, Byte), Integer), CType(CType(227, Byte), Integer), CType(CType(247, Byte), Integer))
        Me.xtbFLastName.BorderStyle1 = 1
        Me.xtbFLastName.CaseType = CType(0, Short)
        Me.xtbFLastName.DataType = xtb.xtb.eDataType.AlphaNumeric_Space
        Me.xtbFLastName.DateMask = "dd/mm/yyyy"
        Me.xtbFLastName.DecimalPlaces = CType(2, Short)
        Me.xtbFLastName.DefaultText = ""
        Me.xtbFLastName.DisabledColor = System.Drawing.Color.FromArgb(CType(CType(221, Byte), Integer), CType(CType(221, Byte), Integer), CType(CType(221, Byte), Integer))
        Me.xtbFLastName.Editable = True
        Me.xtbFLastName.FieldName = ""
        Me.xtbFLastName.ForeColor = System.Drawing.Color.Gray
        Me.xtbFLastName.GotFocusColor = System.Drawing.Color.FromArgb(CType(CType(192, Byte), Integer), CType(CType(255, Byte), Integer), CType(CType(255, Byte), Integer))
        Me.xtbFLastName.Location = New System.Drawing.Point(70, 342)
        Me.xtbFLastName.LockedColor = System.Drawing.Color.FromArgb(CType(CType(190, Byte), Integer), CType(CType(222, Byte), Integer), CType(CType(223, Byte), Integer))
        Me.xtbFLastName.LostFocusColor = System.Drawing.Color.FromArgb(CType(CType(220, Byte), Integer), CType(CType(240, Byte), Integer), CType(CType(255, Byte), Integer))
        Me.xtbFLastName.MaintainState = True
        Me.xtbFLastName.MaxLength = 15
        Me.xtbFLastName.MustFillColor = System.Drawing.Color.FromArgb(CType(CType(191, Byte), Integer), CType(CType(227, Byte), Integer), CType(CType(247, Byte), Integer))
        Me.xtbFLastName.Name = "xtbFLastName"
        Me.xtbFLastName.Persist = False
        Me.xtbFLastName.RangeMax = 0
        Me.xtbFLastName.RangeMin = 0
        Me.xtbFLastName.Required = True
        Me.xtbFLastName.SaveData = True
        Me.xtbFLastName.Size = New System.Drawing.Size(260, 21)
        Me.xtbFLastName.TabIndex = 18
        Me.xtbFLastName.TabOnReturnKey = False
        Me.xtbFLastName.ValidData = False
        Me.xtbFLastName.ValidKeys = ""
        Me.xtbFLastName.ValidKeysData = Nothing
        '
        'lblFLastName
        '
        Me.lblFLastName.AutoSize = True
        Me.lblFLastName.Location = New System.Drawing.Point(5, 345)
        Me.lblFLastName.Name = "lblFLastName"
        Me.lblFLastName.Size = New System.Drawing.Size(57, 13)
        Me.lblFLastName.TabIndex = 17
        Me.lblFLastName.Text = "Last Name"
        '
        'xtbFMiddleName
        '
        Me.xtbFMiddleName.Alignment = CType(0, Short)
        Me.xtbFMiddleName.AllowNegative = False
        Me.xtbFMiddleName.AllowSpaces = True
        Me.xtbFMiddleName.AllowSplChars = False
        Me.xtbFMiddleName.Appearance = 0
        Me.xtbFMiddleName.AssocCtl = ""
        Me.xtbFMiddleName.BackColor = System.Drawing.Color.FromArgb(CType(CType(191, Byte), Integer), CType(CType(227, Byte), Integer), CType(CType(247, Byte), Integer))
        Me.xtbFMiddleName.BorderStyle1 = 1
        Me.xtbFMiddleName.CaseType = CType(0, Short)
        Me.xtbFMiddleName.DataType = xtb.xtb.eDataType.AlphaNumeric_Space
        Me.xtbFMiddleName.DateMask = "dd/mm/yyyy"
        Me.xtbFMiddleName.DecimalPlaces = CType(2, Short)
        Me.xtbFMiddleName.DefaultText = ""
        Me.xtbFMiddleName.DisabledColor = System.Drawing.Color.FromArgb(CType(CType(221, Byte), Integer), CType(CType(221, Byte), Integer), CType(CType(221, Byte), Integer))
        Me.xtbFMiddleName.Editable = True
        Me.xtbFMiddleName.FieldName = ""
        Me.xtbFMiddleName.ForeColor = System.Drawing.Color.Gray
        Me.xtbFMiddleName.GotFocusColor = System.Drawing.Color.FromArgb(CType(CType(192, Byte), Integer), CType(CType(255, Byte), Integer), CType(CType(255, Byte), Integer))
        Me.xtbFMiddleName.Location = New System.Drawing.Point(70, 318)
        Me.xtbFMiddleName.LockedColor = System.Drawing.Color.FromArgb(CType(CType(190, Byte), Integer), CType(CType(222, Byte), Integer), CType(CType(223, Byte), Integer))
        Me.xtbFMiddleName.LostFocusColor = System.Drawing.Color.FromArgb(CType(CType(220, Byte), Integer), CType(CType(240, Byte), Integer), CType(CType(255, Byte), Integer))
        Me.xtbFMiddleName.MaintainState = True
        Me.xtbFMiddleName.MaxLength = 15
        Me.xtbFMiddleName.MustFillColor = System.Drawing.Color.FromArgb(CType(CType(191, Byte), Integer), CType(CType(227, Byte), Integer), CType(CType(247, Byte), Integer))
        Me.xtbFMiddleName.Name = "xtbFMiddleName"
        Me.xtbFMiddleName.Persist = False
        Me.xtbFMiddleName.RangeMax = 0
        Me.xtbFMiddleName.RangeMin = 0
        Me.xtbFMiddleName.Required = True
        Me.xtbFMiddleName.SaveData = True
        Me.xtbFMiddleName.Size = New System.Drawing.Size(260, 21)
        Me.xtbFMiddleName.TabIndex = 16
        Me.xtbFMiddleName.TabOnReturnKey = False
        Me.xtbFMiddleName.ValidData = False
        Me.xtbFMiddleName.ValidKeys = ""
        Me.xtbFMiddleName.ValidKeysData = Nothing
        '
        'lblFMiddleName
        '
        Me.lblFMiddleName.AutoSize = True
        Me.lblFMiddleName.Location = New System.Drawing.Point(5, 321)
        Me.lblFMiddleName.Name = "lblFMiddleName"
        Me.lblFMiddleName.Size = New System.Drawing.Size(67, 13)
        Me.lblFMiddleName.TabIndex = 15
        Me.lblFMiddleName.Text = "Middle Name"
        '
        'xtbFFirstName
        '
        Me.xtbFFirstName.Alignment = CType(0, Short)
        Me.xtbFFirstName.AllowNegative = False
        Me.xtbFFirstName.AllowSpaces = True
        Me.xtbFFirstName.AllowSplChars = False
        Me.xtbFFirstName.Appearance = 0
        Me.xtbFFirstName.AssocCtl = ""
        Me.xtbFFirstName.BackColor = System.Drawing.Color.FromArgb(CType(CType(191, Byte), Integer), CType(CType(227, Byte), Integer), CType(CType(247, Byte), Integer))
        Me.xtbFFirstName.BorderStyle1 = 1
        Me.xtbFFirstName.CaseType = CType(0, Short)
        Me.xtbFFirstName.DataType = xtb.xtb.eDataType.AlphaNumeric_Space
        Me.xtbFFirstName.DateMask = "dd/mm/yyyy"
        Me.xtbFFirstName.DecimalPlaces = CType(2, Short)
        Me.xtbFFirstName.DefaultText = ""
        Me.xtbFFirstName.DisabledColor = System.Drawing.Color.FromArgb(CType(CType(221, Byte), Integer), CType(CType(221, Byte), Integer), CType(CType(221, Byte), Integer))
        Me.xtbFFirstName.Editable = True
        Me.xtbFFirstName.FieldName = ""
        Me.xtbFFirstName.ForeColor = System.Drawing.Color.Gray
        Me.xtbFFirstName.GotFocusColor = System.Drawing.Color.FromArgb(CType(CType(192, Byte), Integer), CType(CType(255, Byte), Integer), CType(CType(255, Byte), Integer))
        Me.xtbFFirstName.Location = New System.Drawing.Point(70, 294)
        Me.xtbFFirstName.LockedColor = System.Drawing.Color.FromArgb(CType(CType(190, Byte), Integer), CType(CType(222, Byte), Integer), CType(CType(223, Byte), Integer))
        Me.xtbFFirstName.LostFocusColor = System.Drawing.Color.FromArgb(CType(CType(220, Byte), Integer), CType(CType(240, Byte), Integer), CType(CType(255, Byte), Integer))
        Me.xtbFFirstName.MaintainState = True
        Me.xtbFFirstName.MaxLength = 15
        Me.xtbFFirstName.MustFillColor = System.Drawing.Color.FromArgb(CType(CType(191, Byte), Integer), CType(CType(227, Byte), Integer), CType(CType(247, Byte), Integer))
        Me.xtbFFirstName.Name = "xtbFFirstName"
        Me.xtbFFirstName.Persist = False
        Me.xtbFFirstName.RangeMax = 0
        Me.xtbFFirstName.RangeMin = 0
        Me.xtbFFirstName.Required = True
        Me.xtbFFirstName.SaveData = True
        Me.xtbFFirstName.Size = New System.Drawing.Size(260, 21)
        Me.xtbFFirstName.TabIndex = 14
        Me.xtbFFirstName.TabOnReturnKey = False
        Me.xtbFFirstName.ValidData = False
        Me.xtbFFirstName.ValidKeys = ""
        Me.xtbFFirstName.ValidKeysData = Nothing
        '
        'lblfFirstName
        '
        Me.lblfFirstName.AutoSize = True
        Me.lblfFirstName.Location = New System.Drawing.Point(5, 297)
        Me.lblfFirstName.Name = "lblfFirstName"
        Me.lblfFirstName.Size = New System.Drawing.Size(58, 13)
        Me.lblfFirstName.TabIndex = 13
        Me.lblfFirstName.Text = "First Name"
        '
        'lblFatherName
        '
        Me.lblFatherName.AutoSize = True
        Me.lblFatherName.Font = New System.Drawing.Font("Tahoma", 8.25!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.lblFatherName.Location = New System.Drawing.Point(5, 246)
        Me.lblFatherName.Name = "lblFatherName"
        Me.lblFatherName.Size = New System.Drawing.Size(203, 13)
        Me.lblFatherName.TabIndex = 10
        Me.lblFatherName.Text = "Father's Name Of Approved Person"
        '
        'xtbLastNAme
        '
        Me.xtbLastNAme.Alignment = CType(0, Short)
        Me.xtbLastNAme.AllowNegative = False
        Me.xtbLastNAme.AllowSpaces = True
        Me.xtbLastNAme.AllowSplChars = False
        Me.xtbLastNAme.Appearance = 0
        Me.xtbLastNAme.AssocCtl = ""
        Me.xtbLastNAme.BackColor = System.Drawing.Color.FromArgb(CType(CType(191, Byte), Integer), CType(CType(227, Byte), Integer), CType(CType(247, Byte), Integer))
        Me.xtbLastNAme.BorderStyle1 = 1
        Me.xtbLastNAme.CaseType = CType(0, Short)
        Me.xtbLastNAme.DataType = xtb.xtb.eDataType.AlphaNumeric_Space
        Me.xtbLastNAme.DateMask = "dd/mm/yyyy"
        Me.xtbLastNAme.DecimalPlaces = CType(2, Short)
        Me.xtbLastNAme.DefaultText = ""
        Me.xtbLastNAme.DisabledColor = System.Drawing.Color.FromArgb(CType(CType(221, Byte), Integer), CType(CType(221, Byte), Integer), CType(CType(221, Byte), Integer))
        Me.xtbLastNAme.Editable = True
        Me.xtbLastNAme.FieldName = ""
        Me.xtbLastNAme.ForeColor = System.Drawing.Color.Gray
        Me.xtbLastNAme.GotFocusColor = System.Drawing.Color.FromArgb(CType(CType(192, Byte), Integer), CType(CType(255, Byte), Integer), CType(CType(255, Byte), Integer))
        Me.xtbLastNAme.Location = New System.Drawing.Point(70, 213)
        Me.xtbLastNAme.LockedColor = System.Drawing.Color.FromArgb(CType(CType(190, Byte), Integer), CType(CType(222, Byte), Integer), CType(CType(223, Byte), Integer))
        Me.xtbLastNAme.LostFocusColor = System.Drawing.Color.FromArgb(CType(CType(220, Byte), Integer), CType(CType(240, Byte), Integer), CType(CType(255, Byte), Integer))
        Me.xtbLastNAme.MaintainState = True
        Me.xtbLastNAme.MaxLength = 15
        Me.xtbLastNAme.MustFillColor = System.Drawing.Color.FromArgb(CType(CType(191, Byte), Integer), CType(CType(227, Byte), Integer), CType(CType(247, Byte), Integer))
        Me.xtbLastNAme.Name = "xtbLastNAme"
        Me.xtbLastNAme.Persist = False
        Me.xtbLastNAme.RangeMax = 0
        Me.xtbLastNAme.RangeMin = 0
        Me.xtbLastNAme.Required = True
        Me.xtbLastNAme.SaveData = True
        Me.xtbLastNAme.Size = New System.Drawing.Size(260, 21)
        Me.xtbLastNAme.TabIndex = 9
        Me.xtbLastNAme.TabOnReturnKey = False
        Me.xtbLastNAme.ValidData = False
        Me.xtbLastNAme.ValidKeys = ""
        Me.xtbLastNAme.ValidKeysData = Nothing
        '
        'Label16
        '
        Me.Label16.AutoSize = True
        Me.Label16.Location = New System.Drawing.Point(6, 217)
        Me.Label16.Name = "Label16"
        Me.Label16.Size = New System.Drawing.Size(57, 13)
        Me.Label16.TabIndex = 8
        Me.Label16.Text = "Last Name"
        '
        'XtbMiddleName
        '
        Me.XtbMiddleName.Alignment = CType(0, Short)
        Me.XtbMiddleName.AllowNegative = False
        Me.XtbMiddleName.AllowSpaces = True
        Me.XtbMiddleName.AllowSplChars = False
        Me.XtbMiddleName.Appearance = 0
        Me.XtbMiddleName.AssocCtl = ""
        Me.XtbMiddleName.BackColor = System.Drawing.Color.FromArgb(CType(CType(191, Byte), Integer), CType(CType(227, Byte), Integer), CType(CType(247, Byte), Integer))
        Me.XtbMiddleName.BorderStyle1 = 1
        Me.XtbMiddleName.CaseType = CType(0, Short)
        Me.XtbMiddleName.DataType = xtb.xtb.eDataType.AlphaNumeric_Space
        Me.XtbMiddleName.DateMask = "dd/mm/yyyy"
        Me.XtbMiddleName.DecimalPlaces = CType(2, Short)
        Me.XtbMiddleName.DefaultText = ""
        Me.XtbMiddleName.DisabledColor = System.Drawing.Color.FromArgb(CType(CType(221, Byte), Integer), CType(CType(221, Byte), Integer), CType(CType(221, Byte), Integer))
        Me.XtbMiddleName.Editable = True
        Me.XtbMiddleName.FieldName = ""
        Me.XtbMiddleName.ForeColor = System.Drawing.Color.Gray
        Me.XtbMiddleName.GotFocusColor = System.Drawing.Color.FromArgb(CType(CType(192, Byte), Integer), CType(CType(255, Byte), Integer), CType(CType(255, Byte), Integer))
        Me.XtbMiddleName.Location = New System.Drawing.Point(70, 189)
        Me.XtbMiddleName.LockedColor = System.Drawing.Color.FromArgb(CType(CType(190, Byte), Integer), CType(CType(222, Byte), Integer), CType(CType(223, Byte), Integer))
        Me.XtbMiddleName.LostFocusColor = System.Drawing.Color.FromArgb(CType(CType(220, Byte), Integer), CType(CType(240, Byte), Integer), CType(CType(255, Byte), Integer))
        Me.XtbMiddleName.MaintainState = True
        Me.XtbMiddleName.MaxLength = 15
        Me.XtbMiddleName.MustFillColor = System.Drawing.Color.FromArgb(CType(CType(191, Byte), Integer), CType(CType(227, Byte), Integer), CType(CType(247, Byte), Integer))
        Me.XtbMiddleName.Name = "XtbMiddleName"
        Me.XtbMiddleName.Persist = False
        Me.XtbMiddleName.RangeMax = 0
        Me.XtbMiddleName.RangeMin = 0
        Me.XtbMiddleName.Required = True
        Me.XtbMiddleName.SaveData = True
        Me.XtbMiddleName.Size = New System.Drawing.Size(260, 21)
        Me.XtbMiddleName.TabIndex = 7
        Me.XtbMiddleName.TabOnReturnKey = False
        Me.XtbMiddleName.ValidData = False
        Me.XtbMiddleName.ValidKeys = ""
        Me.XtbMiddleName.ValidKeysData = Nothing
        '
        'lblMiddleName
        '
        Me.lblMiddleName.AutoSize = True
        Me.lblMiddleName.Location = New System.Drawing.Point(6, 194)
        Me.lblMiddleName.Name = "lblMiddleName"
        Me.lblMiddleName.Size = New System.Drawing.Size(67, 13)
        Me.lblMiddleName.TabIndex = 6
        Me.lblMiddleName.Text = "Middle Name"
        '
        'lblFirstName
        '
        Me.lblFirstName.AutoSize = True
        Me.lblFirstName.Location = New System.Drawing.Point(6, 168)
        Me.lblFirstName.Name = "lblFirstName"
        Me.lblFirstName.Size = New System.Drawing.Size(55, 13)
        Me.lblFirstName.TabIndex = 4
        Me.lblFirstName.Text = "FirstName"
        '
        'xtbFirstName
        '
        Me.xtbFirstName.Alignment = CType(0, Short)
        Me.xtbFirstName.AllowNegative = False
        Me.xtbFirstName.AllowSpaces = True
        Me.xtbFirstName.AllowSplChars = False
        Me.xtbFirstName.Appearance = 0
        Me.xtbFirstName.AssocCtl = ""
        Me.xtbFirstName.BackColor = System.Drawing.Color.FromArgb(CType(CType(191, Byte), Integer), CType(CType(227, Byte), Integer), CType(CType(247, Byte), Integer))
        Me.xtbFirstName.BorderStyle1 = 1
        Me.xtbFirstName.CaseType = CType(0, Short)
        Me.xtbFirstName.DataType = xtb.xtb.eDataType.AlphaNumeric_Space
        Me.xtbFirstName.DateMask = "dd/mm/yyyy"
        Me.xtbFirstName.DecimalPlaces = CType(2, Short)
        Me.xtbFirstName.DefaultText = ""
        Me.xtbFirstName.DisabledColor = System.Drawing.Color.FromArgb(CType(CType(221, Byte), Integer), CType(CType(221, Byte), Integer), CType(CType(221, Byte), Integer))
        Me.xtbFirstName.Editable = True
        Me.xtbFirstName.FieldName = ""
        Me.xtbFirstName.ForeColor = System.Drawing.Color.Gray
        Me.xtbFirstName.GotFocusColor = System.Drawing.Color.FromArgb(CType(CType(192, Byte), Integer), CType(CType(255, Byte), Integer), CType(CType(255, Byte), Integer))
        Me.xtbFirstName.Location = New System.Drawing.Point(70, 165)
        Me.xtbFirstName.LockedColor = System.Drawing.Color.FromArgb(CType(CType(190, Byte), Integer), CType(CType(222, Byte), Integer), CType(CType(223, Byte), Integer))
        Me.xtbFirstName.LostFocusColor = System.Drawing.Color.FromArgb(CType(CType(220, Byte), Integer), CType(CType(240, Byte), Integer), CType(CType(255, Byte), Integer))
        Me.xtbFirstName.MaintainState = True
        Me.xtbFirstName.MaxLength = 15
        Me.xtbFirstName.MustFillColor = System.Drawing.Color.FromArgb(CType(CType(191, Byte), Integer), CType(CType(227, Byte), Integer), CType(CType(247, Byte), Integer))
        Me.xtbFirstName.Name = "xtbFirstName"
        Me.xtbFirstName.Persist = False
        Me.xtbFirstName.RangeMax = 0
        Me.xtbFirstName.RangeMin = 0
        Me.xtbFirstName.Required = True
        Me.xtbFirstName.SaveData = True
        Me.xtbFirstName.Size = New System.Drawing.Size(260, 21)
        Me.xtbFirstName.TabIndex = 5
        Me.xtbFirstName.TabOnReturnKey = False
        Me.xtbFirstName.ValidData = False
        Me.xtbFirstName.ValidKeys = ""
        Me.xtbFirstName.ValidKeysData = Nothing
        '
        'xtbTitle
        '
        Me.xtbTitle.Alignment = CType(0, Short)
        Me.xtbTitle.AllowNegative = False
        Me.xtbTitle.AllowSpaces = True
        Me.xtbTitle.AllowSplChars = False
        Me.xtbTitle.Appearance = 0
        Me.xtbTitle.AssocCtl = ""
        Me.xtbTitle.BackColor = System.Drawing.Color.FromArgb(CType(CType(191, Byte), Integer), CType(CType(227, Byte), Integer), CType(CType(247, Byte), Integer))
        Me.xtbTitle.BorderStyle1 = 1
        Me.xtbTitle.CaseType = CType(0, Short)
        Me.xtbTitle.DataType = xtb.xtb.eDataType.AlphaNumeric_Space
        Me.xtbTitle.DateMask = "dd/mm/yyyy"
        Me.xtbTitle.DecimalPlaces = CType(2, Short)
        Me.xtbTitle.DefaultText = ""
        Me.xtbTitle.DisabledColor = System.Drawing.Color.FromArgb(CType(CType(221, Byte), Integer), CType(CType(221, Byte), Integer), CType(CType(221, Byte), Integer))
        Me.xtbTitle.Editable = True
        Me.xtbTitle.FieldName = ""
        Me.xtbTitle.ForeColor = System.Drawing.Color.Gray
        Me.xtbTitle.GotFocusColor = System.Drawing.Color.FromArgb(CType(CType(192, Byte), Integer), CType(CType(255, Byte), Integer), CType(CType(255, Byte), Integer))
        Me.xtbTitle.Location = New System.Drawing.Point(70, 140)
        Me.xtbTitle.LockedColor = System.Drawing.Color.FromArgb(CType(CType(190, Byte), Integer), CType(CType(222, Byte), Integer), CType(CType(223, Byte), Integer))
        Me.xtbTitle.LostFocusColor = System.Drawing.Color.FromArgb(CType(CType(220, Byte), Integer), CType(CType(240, Byte), Integer), CType(CType(255, Byte), Integer))
        Me.xtbTitle.MaintainState = True
        Me.xtbTitle.MaxLength = 4
        Me.xtbTitle.MustFillColor = System.Drawing.Color.FromArgb(CType(CType(191, Byte), Integer), CType(CType(227, Byte), Integer), CType(CType(247, Byte), Integer))
        Me.xtbTitle.Name = "xtbTitle"
        Me.xtbTitle.Persist = False
        Me.xtbTitle.RangeMax = 0
        Me.xtbTitle.RangeMin = 0
        Me.xtbTitle.Required = True
        Me.xtbTitle.SaveData = True
        Me.xtbTitle.Size = New System.Drawing.Size(36, 21)
        Me.xtbTitle.TabIndex = 3
        Me.xtbTitle.TabOnReturnKey = False
        Me.xtbTitle.ValidData = False
        Me.xtbTitle.ValidKeys = ""
        Me.xtbTitle.ValidKeysData = Nothing
        '
        'lblTitle
        '
        Me.lblTitle.AutoSize = True
        Me.lblTitle.Location = New System.Drawing.Point(6, 143)
        Me.lblTitle.Name = "lblTitle"
        Me.lblTitle.Size = New System.Drawing.Size(27, 13)
        Me.lblTitle.TabIndex = 2
        Me.lblTitle.Text = "Title"
        '
        'xtbNCFM
        '
        Me.xtbNCFM.Alignment = CType(0, Short)
        Me.xtbNCFM.AllowNegative = False
        Me.xtbNCFM.AllowSpaces = True
        Me.xtbNCFM.AllowSplChars = False
        Me.xtbNCFM.Appearance = 0
        Me.xtbNCFM.AssocCtl = ""
        Me.xtbNCFM.BackColor = System.Drawing.Color.FromArgb(CType(CType(191, Byte), Integer), CType(CType(227, Byte), Integer), CType(CType(247, Byte), Integer))
        Me.xtbNCFM.BorderStyle1 = 1
        Me.xtbNCFM.CaseType = CType(0, Short)
        Me.xtbNCFM.DataType = xtb.xtb.eDataType.Numeric
        Me.xtbNCFM.DateMask = "dd/mm/yyyy"
        Me.xtbNCFM.DecimalPlaces = CType(2, Short)
        Me.xtbNCFM.DefaultText = ""
        Me.xtbNCFM.DisabledColor = System.Drawing.Color.FromArgb(CType(CType(221, Byte), Integer), CType(CType(221, Byte), Integer), CType(CType(221, Byte), Integer))
        Me.xtbNCFM.Editable = True
        Me.xtbNCFM.FieldName = ""
        Me.xtbNCFM.ForeColor = System.Drawing.Color.Gray
        Me.xtbNCFM.GotFocusColor = System.Drawing.Color.FromArgb(CType(CType(192, Byte), Integer), CType(CType(255, Byte), Integer), CType(CType(255, Byte), Integer))
        Me.xtbNCFM.Location = New System.Drawing.Point(173, 43)
        Me.xtbNCFM.LockedColor = System.Drawing.Color.FromArgb(CType(CType(190, Byte), Integer), CType(CType(222, Byte), Integer), CType(CType(223, Byte), Integer))
        Me.xtbNCFM.LostFocusColor = System.Drawing.Color.FromArgb(CType(CType(220, Byte), Integer), CType(CType(240, Byte), Integer), CType(CType(255, Byte), Integer))
        Me.xtbNCFM.MaintainState = True
        Me.xtbNCFM.MaxLength = 6
        Me.xtbNCFM.MustFillColor = System.Drawing.Color.FromArgb(CType(CType(191, Byte), Integer), CType(CType(227, Byte), Integer), CType(CType(247, Byte), Integer))
        Me.xtbNCFM.Name = "xtbNCFM"
        Me.xtbNCFM.Persist = False
        Me.xtbNCFM.RangeMax = 0
        Me.xtbNCFM.RangeMin = 0
        Me.xtbNCFM.Required = False
        Me.xtbNCFM.SaveData = True
        Me.xtbNCFM.Size = New System.Drawing.Size(43, 21)
        Me.xtbNCFM.TabIndex = 4
        Me.xtbNCFM.TabOnReturnKey = True
        Me.xtbNCFM.ValidData = False
        Me.xtbNCFM.ValidKeys = ""
        Me.xtbNCFM.ValidKeysData = Nothing
        '
        'Label3
        '
        Me.Label3.AutoSize = True
        Me.Label3.Location = New System.Drawing.Point(9, 46)
        Me.Label3.Name = "Label3"
        Me.Label3.Size = New System.Drawing.Size(157, 13)
        Me.Label3.TabIndex = 3
        Me.Label3.Text = "Registration No Of NCFM/BCDE"
        '
        'radBSE
        '
        Me.radBSE.AutoSize = True
        Me.radBSE.Location = New System.Drawing.Point(165, 19)
        Me.radBSE.Name = "radBSE"
        Me.radBSE.Size = New System.Drawing.Size(43, 17)
        Me.radBSE.TabIndex = 2
        Me.radBSE.Text = "BSE"
        Me.radBSE.UseVisualStyleBackColor = True
        '
        'radNCFM
        '
        Me.radNCFM.AutoSize = True
        Me.radNCFM.Checked = True
        Me.radNCFM.Location = New System.Drawing.Point(106, 19)
        Me.radNCFM.Name = "radNCFM"
        Me.radNCFM.Size = New System.Drawing.Size(53, 17)
        Me.radNCFM.TabIndex = 0
        Me.radNCFM.TabStop = True
        Me.radNCFM.Text = "NCFM"
        Me.radNCFM.UseVisualStyleBackColor = True
        '
        'lblTest
        '
        Me.lblTest.AutoSize = True
        Me.lblTest.Location = New System.Drawing.Point(6, 21)
        Me.lblTest.Name = "lblTest"
        Me.lblTest.Size = New System.Drawing.Size(89, 13)
        Me.lblTest.TabIndex = 0
        Me.lblTest.Text = "NCFM/BCDE Test"
        '
        'xtbState
        '
        Me.xtbState.Alignment = CType(0, Short)
        Me.xtbState.AllowNegative = False
        Me.xtbState.AllowSpaces = True
        Me.xtbState.AllowSplChars = False
        Me.xtbState.Appearance = 0
        Me.xtbState.AssocCtl = ""
        Me.xtbState.BackColor = System.Drawing.Color.FromArgb(CType(CType(191, Byte), Integer), CType(CType(227, Byte), Integer), CType(CType(247, Byte), Integer))
        Me.xtbState.BorderStyle1 = 1
        Me.xtbState.CaseType = CType(0, Short)
        Me.xtbState.DataType = xtb.xtb.eDataType.AlphaNumeric_Space
        Me.xtbState.DateMask = "dd/mm/yyyy"
        Me.xtbState.DecimalPlaces = CType(0, Short)
        Me.xtbState.DefaultText = ""
        Me.xtbState.DisabledColor = System.Drawing.Color.FromArgb(CType(CType(221, Byte), Integer), CType(CType(221, Byte), Integer), CType(CType(221, Byte), Integer))
        Me.xtbState.Editable = True
        Me.xtbState.FieldName = ""
        Me.xtbState.ForeColor = System.Drawing.Color.Gray
        Me.xtbState.GotFocusColor = System.Drawing.Color.FromArgb(CType(CType(192, Byte), Integer), CType(CType(255, Byte), Integer), CType(CType(255, Byte), Integer))
        Me.xtbState.Location = New System.Drawing.Point(75, 190)
        Me.xtbState.LockedColor = System.Drawing.Color.FromArgb(CType(CType(190, Byte), Integer), CType(CType(222, Byte), Integer), CType(CType(223, Byte), Integer))
        Me.xtbState.LostFocusColor = System.Drawing.Color.FromArgb(CType(CType(220, Byte), Integer), CType(CType(240, Byte), Integer), CType(CType(255, Byte), Integer))
        Me.xtbState.MaintainState = True
        Me.xtbState.MaxLength = 20
        Me.xtbState.MustFillColor = System.Drawing.Color.FromArgb(CType(CType(191, Byte), Integer), CType(CType(227, Byte), Integer), CType(CType(247, Byte), Integer))
        Me.xtbState.Name = "xtbState"
        Me.xtbState.Persist = False
        Me.xtbState.RangeMax = 0
        Me.xtbState.RangeMin = 0
        Me.xtbState.Required = False
        Me.xtbState.SaveData = True
        Me.xtbState.Size = New System.Drawing.Size(108, 21)
        Me.xtbState.TabIndex = 14
        Me.xtbState.TabOnReturnKey = True
        Me.xtbState.ValidData = False
        Me.xtbState.ValidKeys = ""
        Me.xtbState.ValidKeysData = Nothing
        '
        'lblState
        '
        Me.lblState.AutoSize = True
        Me.lblState.Location = New System.Drawing.Point(8, 194)
        Me.lblState.Name = "lblState"
        Me.lblState.Size = New System.Drawing.Size(33, 13)
        Me.lblState.TabIndex = 13
        Me.lblState.Text = "State"
        '
        'xtbPinCode
        '
        Me.xtbPinCode.Alignment = CType(0, Short)
        Me.xtbPinCode.AllowNegative = False
        Me.xtbPinCode.AllowSpaces = True
        Me.xtbPinCode.AllowSplChars = False
        Me.xtbPinCode.Appearance = 0
        Me.xtbPinCode.AssocCtl = ""
        Me.xtbPinCode.BackColor = System.Drawing.Color.FromArgb(CType(CType(191, Byte), Integer), CType(CType(227, Byte), Integer), CType(CType(247, Byte), Integer))
        Me.xtbPinCode.BorderStyle1 = 1
        Me.xtbPinCode.CaseType = CType(0, Short)
        Me.xtbPinCode.DataType = xtb.xtb.eDataType.Numeric_Int
        Me.xtbPinCode.DateMask = "dd/mm/yyyy"
        Me.xtbPinCode.DecimalPlaces = CType(0, Short)
        Me.xtbPinCode.DefaultText = ""
        Me.xtbPinCode.DisabledColor = System.Drawing.Color.FromArgb(CType(CType(221, Byte), Integer), CType(CType(221, Byte), Integer), CType(CType(221, Byte), Integer))
        Me.xtbPinCode.Editable = True
        Me.xtbPinCode.FieldName = ""
        Me.xtbPinCode.ForeColor = System.Drawing.Color.Gray
        Me.xtbPinCode.GotFocusColor = System.Drawing.Color.FromArgb(CType(CType(192, Byte), Integer), CType(CType(255, Byte), Integer), CType(CType(255, Byte), Integer))
        Me.xtbPinCode.Location = New System.Drawing.Point(75, 166)
        Me.xtbPinCode.LockedColor = System.Drawing.Color.FromArgb(CType(CType(190, Byte), Integer), CType(CType(222, Byte), Integer), CType(CType(223, Byte), Integer))
        Me.xtbPinCode.LostFocusColor = System.Drawing.Color.FromArgb(CType(CType(220, Byte), Integer), CType(CType(240, Byte), Integer), CType(CType(255, Byte), Integer))
        Me.xtbPinCode.MaintainState = True
        Me.xtbPinCode.MustFillColor = System.Drawing.Color.FromArgb(CType(CType(191, Byte), Integer), CType(CType(227, Byte), Integer), CType(CType(247, Byte), Integer))
        Me.xtbPinCode.Name = "xtbPinCode"
        Me.xtbPinCode.Persist = False
        Me.xtbPinCode.RangeMax = 0
        Me.xtbPinCode.RangeMin = 0
        Me.xtbPinCode.Required = False
        Me.xtbPinCode.SaveData = True
        Me.xtbPinCode.Size = New System.Drawing.Size(108, 21)
        Me.xtbPinCode.TabIndex = 12
        Me.xtbPinCode.TabOnReturnKey = True
        Me.xtbPinCode.ValidData = False
        Me.xtbPinCode.ValidKeys = ""
        Me.xtbPinCode.ValidKeysData = Nothing
        '
        'lblPinCode
        '
        Me.lblPinCode.AutoSize = True
        Me.lblPinCode.Location = New System.Drawing.Point(7, 169)
        Me.lblPinCode.Name = "lblPinCode"
        Me.lblPinCode.Size = New System.Drawing.Size(49, 13)
        Me.lblPinCode.TabIndex = 11
        Me.lblPinCode.Text = "Pin Code"
        '
        'lblCity
        '
        Me.lblCity.AutoSize = True
        Me.lblCity.Location = New System.Drawing.Point(7, 144)
        Me.lblCity.Name = "lblCity"
        Me.lblCity.Size = New System.Drawing.Size(26, 13)
        Me.lblCity.TabIndex = 9
        Me.lblCity.Text = "City"
        '
        'cmbCity
        '
        Me.cmbCity.DropDownStyle = System.Windows.Forms.ComboBoxStyle.DropDownList
        Me.cmbCity.FormattingEnabled = True
        Me.cmbCity.Items.AddRange(New Object() {"Mumbai", "Pune", "Banglore", "Nagpur", "Indore"})
        Me.cmbCity.Location = New System.Drawing.Point(75, 141)
        Me.cmbCity.Name = "cmbCity"
        Me.cmbCity.Size = New System.Drawing.Size(108, 21)
        Me.cmbCity.TabIndex = 10
        '
        'grpOfficeDetails
        '
        Me.grpOfficeDetails.Controls.Add(Me.xtbModeOfConnectivity)
        Me.grpOfficeDetails.Controls.Add(Me.lblModeOfconnectivity)
        Me.grpOfficeDetails.Controls.Add(Me.XtbPhoneNo)
        Me.grpOfficeDetails.Controls.Add(Me.lblPhoneNo)
        Me.grpOfficeDetails.Controls.Add(Me.xtbState)
        Me.grpOfficeDetails.Controls.Add(Me.lblState)
        Me.grpOfficeDetails.Controls.Add(Me.xtbPinCode)
        Me.grpOfficeDetails.Controls.Add(Me.lblPinCode)
        Me.grpOfficeDetails.Controls.Add(Me.cmbCity)
        Me.grpOfficeDetails.Controls.Add(Me.lblCity)
        Me.grpOfficeDetails.Controls.Add(Me.xtbAddress3)
        Me.grpOfficeDetails.Controls.Add(Me.lblAddress3)
        Me.grpOfficeDetails.Controls.Add(Me.xtbAddress2)
        Me.grpOfficeDetails.Controls.Add(Me.lblAddress2)
        Me.grpOfficeDetails.Controls.Add(Me.xtbAddress1)
        Me.grpOfficeDetails.Controls.Add(Me.lblAddress1)
        Me.grpOfficeDetails.Controls.Add(Me.Label2)
        Me.grpOfficeDetails.Controls.Add(Me.cmbStatusOfOffice)
        Me.grpOfficeDetails.Controls.Add(Me.lblStatusofOffice)
        Me.grpOfficeDetails.Location = New System.Drawing.Point(5, 299)
        Me.grpOfficeDetails.Name = "grpOfficeDetails"
        Me.grpOfficeDetails.Size = New System.Drawing.Size(354, 276)
        Me.grpOfficeDetails.TabIndex = 2
        Me.grpOfficeDetails.TabStop = False
        Me.grpOfficeDetails.Text = "OfficeDetails"
        '
        'xtbModeOfConnectivity
        '
        Me.xtbModeOfConnectivity.Alignment = CType(0, Short)
        Me.xtbModeOfConnectivity.AllowNegative = False
        Me.xtbModeOfConnectivity.AllowSpaces = True
        Me.xtbModeOfConnectivity.AllowSplChars = False
        Me.xtbModeOfConnectivity.Appearance = 0
        Me.xtbModeOfConnectivity.AssocCtl = ""
        Me.xtbModeOfConnectivity.BackColor = System.Drawing.Color.FromArgb(CType(CType(191, Byte), Integer), CType(CType(227, Byte), Integer), CType(CType(247, Byte), Integer))
        Me.xtbModeOfConnectivity.BorderStyle1 = 1
        Me.xtbModeOfConnectivity.CaseType = CType(0, Short)
        Me.xtbModeOfConnectivity.DataType = xtb.xtb.eDataType.AlphaNumeric
        Me.xtbModeOfConnectivity.DateMask = "dd/mm/yyyy"
        Me.xtbModeOfConnectivity.DecimalPlaces = CType(0, Short)
        Me.xtbModeOfConnectivity.DefaultText = ""
        Me.xtbModeOfConnectivity.DisabledColor = System.Drawing.Color.FromArgb(CType(CType(221, Byte), Integer), CType(CType(221, Byte), Integer), CType(CType(221, Byte), Integer))
        Me.xtbModeOfConnectivity.Editable = True
        Me.xtbModeOfConnectivity.FieldName = ""
        Me.xtbModeOfConnectivity.ForeColor = System.Drawing.Color.Gray
        Me.xtbModeOfConnectivity.GotFocusColor = System.Drawing.Color.FromArgb(CType(CType(192, Byte), Integer), CType(CType(255, Byte), Integer), CType(CType(255, Byte), Integer))
        Me.xtbModeOfConnectivity.Location = New System.Drawing.Point(75, 238)
        Me.xtbModeOfConnectivity.LockedColor = System.Drawing.Color.FromArgb(CType(CType(190, Byte), Integer), CType(CType(222, Byte), Integer), CType(CType(223, Byte), Integer))
        Me.xtbModeOfConnectivity.LostFocusColor = System.Drawing.Color.FromArgb(CType(CType(220, Byte), Integer), CType(CType(240, Byte), Integer), CType(CType(255, Byte), Integer))
        Me.xtbModeOfConnectivity.MaintainState = True
        Me.xtbModeOfConnectivity.MaxLength = 20
        Me.xtbModeOfConnectivity.MustFillColor = System.Drawing.Color.FromArgb(CType(CType(191, Byte), Integer), CType(CType(227, Byte), Integer), CType(CType(247, Byte), Integer))
        Me.xtbModeOfConnectivity.Name = "xtbModeOfConnectivity"
        Me.xtbModeOfConnectivity.Persist = False
        Me.xtbModeOfConnectivity.RangeMax = 0
        Me.xtbModeOfConnectivity.RangeMin = 0
        Me.xtbModeOfConnectivity.Required = False
        Me.xtbModeOfConnectivity.SaveData = True
        Me.xtbModeOfConnectivity.Size = New System.Drawing.Size(108, 21)
        Me.xtbModeOfConnectivity.TabIndex = 18
        Me.xtbModeOfConnectivity.TabOnReturnKey = True
        Me.xtbModeOfConnectivity.ValidData = False
        Me.xtbModeOfConnectivity.ValidKeys = ""
        Me.xtbModeOfConnectivity.ValidKeysData = Nothing
        '
        'lblModeOfconnectivity
        '
        Me.lblModeOfconnectivity.AutoSize = True
        Me.lblModeOfconnectivity.Location = New System.Drawing.Point(8, 241)
        Me.lblModeOfconnectivity.Name = "lblModeOfconnectivity"
        Me.lblModeOfconnectivity.Size = New System.Drawing.Size(65, 26)
        Me.lblModeOfconnectivity.TabIndex = 17
        Me.lblModeOfconnectivity.Text = "Mode Of" & Global.Microsoft.VisualBasic.ChrW(13) & Global.Microsoft.VisualBasic.ChrW(10) & "connectivity"
        '
        'XtbPhoneNo
        '
        Me.XtbPhoneNo.Alignment = CType(0, Short)
        Me.XtbPhoneNo.AllowNegative = False
        Me.XtbPhoneNo.AllowSpaces = True
        Me.XtbPhoneNo.AllowSplChars = False
        Me.XtbPhoneNo.Appearance = 0
        Me.XtbPhoneNo.AssocCtl = ""
        Me.XtbPhoneNo.BackColor = System.Drawing.Color.FromArgb(CType(CType(191, Byte), Integer), CType(CType(227, Byte), Integer), CType(CType(247, Byte), Integer))
        Me.XtbPhoneNo.BorderStyle1 = 1
        Me.XtbPhoneNo.CaseType = CType(0, Short)
        Me.XtbPhoneNo.DataType = xtb.xtb.eDataType.ValidatedText
        Me.XtbPhoneNo.DateMask = "dd/mm/yyyy"
        Me.XtbPhoneNo.DecimalPlaces = CType(0, Short)
        Me.XtbPhoneNo.DefaultText = ""
        Me.XtbPhoneNo.DisabledColor = System.Drawing.Color.FromArgb(CType(CType(221, Byte), Integer), CType(CType(221, Byte), Integer), CType(CType(221, Byte), Integer))
        Me.XtbPhoneNo.Editable = True
        Me.XtbPhoneNo.FieldName = ""
        Me.XtbPhoneNo.ForeColor = System.Drawing.Color.Gray
        Me.XtbPhoneNo.GotFocusColor = System.Drawing.Color.FromArgb(CType(CType(192, Byte), Integer), CType(CType(255, Byte), Integer), CType(CType(255, Byte), Integer))
        Me.XtbPhoneNo.Location = New System.Drawing.Point(75, 214)
        Me.XtbPhoneNo.LockedColor = System.Drawing.Color.FromArgb(CType(CType(190, Byte), Integer), CType(CType(222, Byte), Integer), CType(CType(223, Byte), Integer))
        Me.XtbPhoneNo.LostFocusColor = System.Drawing.Color.FromArgb(CType(CType(220, Byte), Integer), CType(CType(240, Byte), Integer), CType(CType(255, Byte), Integer))
        Me.XtbPhoneNo.MaintainState = True
        Me.XtbPhoneNo.MaxLength = 10
        Me.XtbPhoneNo.MustFillColor = System.Drawing.Color.FromArgb(CType(CType(191, Byte), Integer), CType(CType(227, Byte), Integer), CType(CType(247, Byte), Integer))
        Me.XtbPhoneNo.Name = "XtbPhoneNo"
        Me.XtbPhoneNo.Persist = False
        Me.XtbPhoneNo.RangeMax = 0
        Me.XtbPhoneNo.RangeMin = 0
        Me.XtbPhoneNo.Required = False
        Me.XtbPhoneNo.SaveData = True
        Me.XtbPhoneNo.Size = New System.Drawing.Size(108, 21)
        Me.XtbPhoneNo.TabIndex = 16
        Me.XtbPhoneNo.TabOnReturnKey = True
        Me.XtbPhoneNo.ValidData = False
        Me.XtbPhoneNo.ValidKeys = ""
        Me.XtbPhoneNo.ValidKeysData = Nothing
        '
        'lblPhoneNo
        '
        Me.lblPhoneNo.AutoSize = True
        Me.lblPhoneNo.Location = New System.Drawing.Point(10, 217)
        Me.lblPhoneNo.Name = "lblPhoneNo"
        Me.lblPhoneNo.Size = New System.Drawing.Size(53, 13)
        Me.lblPhoneNo.TabIndex = 15
        Me.lblPhoneNo.Text = "Phone No"
        '
        'xtbAddress3
        '
        Me.xtbAddress3.Alignment = CType(0, Short)
        Me.xtbAddress3.AllowNegative = False
        Me.xtbAddress3.AllowSpaces = True
        Me.xtbAddress3.AllowSplChars = False
        Me.xtbAddress3.Appearance = 0
        Me.xtbAddress3.AssocCtl = ""
        Me.xtbAddress3.BackColor = System.Drawing.Color.FromArgb(CType(CType(191, Byte), Integer), CType(CType(227, Byte), Integer), CType(CType(247, Byte), Integer))
        Me.xtbAddress3.BorderStyle1 = 1
        Me.xtbAddress3.CaseType = CType(0, Short)
        Me.xtbAddress3.DataType = xtb.xtb.eDataType.AlphaNumeric_Space
        Me.xtbAddress3.DateMask = "dd/mm/yyyy"
        Me.xtbAddress3.DecimalPlaces = CType(0, Short)
        Me.xtbAddress3.DefaultText = ""
        Me.xtbAddress3.DisabledColor = System.Drawing.Color.FromArgb(CType(CType(221, Byte), Integer), CType(CType(221, Byte), Integer), CType(CType(221, Byte), Integer))
        Me.xtbAddress3.Editable = True
        Me.xtbAddress3.FieldName = ""
        Me.xtbAddress3.ForeColor = System.Drawing.Color.Gray
        Me.xtbAddress3.GotFocusColor = System.Drawing.Color.FromArgb(CType(CType(192, Byte), Integer), CType(CType(255, Byte), Integer), CType(CType(255, Byte), Integer))
        Me.xtbAddress3.Location = New System.Drawing.Point(75, 117)
        Me.xtbAddress3.LockedColor = System.Drawing.Color.FromArgb(CType(CType(190, Byte), Integer), CType(CType(222, Byte), Integer), CType(CType(223, Byte), Integer))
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
        Me.xtbAddress3.Size = New System.Drawing.Size(249, 21)
        Me.xtbAddress3.TabIndex = 8
        Me.xtbAddress3.TabOnReturnKey = True
        Me.xtbAddress3.ValidData = False
        Me.xtbAddress3.ValidKeys = ""
        Me.xtbAddress3.ValidKeysData = Nothing
        '
        'lblAddress3
        '
        Me.lblAddress3.AutoSize = True
        Me.lblAddress3.Location = New System.Drawing.Point(7, 120)
        Me.lblAddress3.Name = "lblAddress3"
        Me.lblAddress3.Size = New System.Drawing.Size(52, 13)
        Me.lblAddress3.TabIndex = 7
        Me.lblAddress3.Text = "Address3"
        '
        'xtbAddress2
        '
        Me.xtbAddress2.Alignment = CType(0, Short)
        Me.xtbAddress2.AllowNegative = False
        Me.xtbAddress2.AllowSpaces = True
        Me.xtbAddress2.AllowSplChars = False
        Me.xtbAddress2.Appearance = 0
        Me.xtbAddress2.AssocCtl = ""
        Me.xtbAddress2.BackColor = System.Drawing.Color.FromArgb(CType(CType(191, Byte), Integer), CType(CType(227, Byte), Integer), CType(CType(247, Byte), Integer))
        Me.xtbAddress2.BorderStyle1 = 1
        Me.xtbAddress2.CaseType = CType(0, Short)
        Me.xtbAddress2.DataType = xtb.xtb.eDataType.AlphaNumeric_Space
        Me.xtbAddress2.DateMask = "dd/mm/yyyy"
        Me.xtbAddress2.DecimalPlaces = CType(0, Short)
        Me.xtbAddress2.DefaultText = ""
        Me.xtbAddress2.DisabledColor = System.Drawing.Color.FromArgb(CType(CType(221, Byte), Integer), CType(CType(221, Byte), Integer), CType(CType(221, Byte), Integer))
        Me.xtbAddress2.Editable = True
        Me.xtbAddress2.FieldName = ""
        Me.xtbAddress2.ForeColor = System.Drawing.Color.Gray
        Me.xtbAddress2.GotFocusColor = System.Drawing.Color.FromArgb(CType(CType(192, Byte), Integer), CType(CType(255, Byte), Integer), CType(CType(255, Byte), Integer))
        Me.xtbAddress2.Location = New System.Drawing.Point(75, 93)
        Me.xtbAddress2.LockedColor = System.Drawing.Color.FromArgb(CType(CType(190, Byte), Integer), CType(CType(222, Byte), Integer), CType(CType(223, Byte), Integer))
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
        Me.xtbAddress2.Size = New System.Drawing.Size(249, 21)
        Me.xtbAddress2.TabIndex = 6
        Me.xtbAddress2.TabOnReturnKey = True
        Me.xtbAddress2.ValidData = False
        Me.xtbAddress2.ValidKeys = ""
        Me.xtbAddress2.ValidKeysData = Nothing
        '
        'lblAddress2
        '
        Me.lblAddress2.AutoSize = True
        Me.lblAddress2.Location = New System.Drawing.Point(7, 96)
        Me.lblAddress2.Name = "lblAddress2"
        Me.lblAddress2.Size = New System.Drawing.Size(52, 13)
        Me.lblAddress2.TabIndex = 5
        Me.lblAddress2.Text = "Address2"
        '
        'xtbAddress1
        '
        Me.xtbAddress1.Alignment = CType(0, Short)
        Me.xtbAddress1.AllowNegative = False
        Me.xtbAddress1.AllowSpaces = True
        Me.xtbAddress1.AllowSplChars = False
        Me.xtbAddress1.Appearance = 0
        Me.xtbAddress1.AssocCtl = ""
        Me.xtbAddress1.BackColor = System.Drawing.Color.FromArgb(CType(CType(191, Byte), Integer), CType(CType(227, Byte), Integer), CType(CType(247, Byte), Integer))
        Me.xtbAddress1.BorderStyle1 = 1
        Me.xtbAddress1.CaseType = CType(0, Short)
        Me.xtbAddress1.DataType = xtb.xtb.eDataType.AlphaNumeric_Space
        Me.xtbAddress1.DateMask = "dd/mm/yyyy"
        Me.xtbAddress1.DecimalPlaces = CType(0, Short)
        Me.xtbAddress1.DefaultText = ""
        Me.xtbAddress1.DisabledColor = System.Drawing.Color.FromArgb(CType(CType(221, Byte), Integer), CType(CType(221, Byte), Integer), CType(CType(221, Byte), Integer))
        Me.xtbAddress1.Editable = True
        Me.xtbAddress1.FieldName = ""
        Me.xtbAddress1.ForeColor = System.Drawing.Color.Gray
        Me.xtbAddress1.GotFocusColor = System.Drawing.Color.FromArgb(CType(CType(192, Byte), Integer), CType(CType(255, Byte), Integer), CType(CType(255, Byte), Integer))
        Me.xtbAddress1.Location = New System.Drawing.Point(74, 69)
        Me.xtbAddress1.LockedColor = System.Drawing.Color.FromArgb(CType(CType(190, Byte), Integer), CType(CType(222, Byte), Integer), CType(CType(223, Byte), Integer))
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
        Me.xtbAddress1.Size = New System.Drawing.Size(249, 21)
        Me.xtbAddress1.TabIndex = 4
        Me.xtbAddress1.TabOnReturnKey = True
        Me.xtbAddress1.ValidData = False
        Me.xtbAddress1.ValidKeys = ""
        Me.xtbAddress1.ValidKeysData = Nothing
        Me.xtbAddress1.WordWrap = False
        '
        'lblAddress1
        '
        Me.lblAddress1.AutoSize = True
        Me.lblAddress1.Location = New System.Drawing.Point(7, 72)
        Me.lblAddress1.Name = "lblAddress1"
        Me.lblAddress1.Size = New System.Drawing.Size(52, 13)
        Me.lblAddress1.TabIndex = 3
        Me.lblAddress1.Text = "Address1"
        '
        'Label2
        '
        Me.Label2.AutoSize = True
        Me.Label2.Font = New System.Drawing.Font("Tahoma", 8.25!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Label2.Location = New System.Drawing.Point(7, 46)
        Me.Label2.Name = "Label2"
        Me.Label2.Size = New System.Drawing.Size(297, 13)
        Me.Label2.TabIndex = 2
        Me.Label2.Text = "Complete Postal Address Of CTCL Terminal Location"
        '
        'cmbStatusOfOffice
        '
        Me.cmbStatusOfOffice.DropDownStyle = System.Windows.Forms.ComboBoxStyle.DropDownList
        Me.cmbStatusOfOffice.FormattingEnabled = True
        Me.cmbStatusOfOffice.Items.AddRange(New Object() {"Mumbai", "Delhi", "Pune", "Indore"})
        Me.cmbStatusOfOffice.Location = New System.Drawing.Point(210, 18)
        Me.cmbStatusOfOffice.Name = "cmbStatusOfOffice"
        Me.cmbStatusOfOffice.Size = New System.Drawing.Size(104, 21)
        Me.cmbStatusOfOffice.TabIndex = 1
        '
        'lblStatusofOffice
        '
        Me.lblStatusofOffice.AutoSize = True
        Me.lblStatusofOffice.Location = New System.Drawing.Point(7, 21)
        Me.lblStatusofOffice.Name = "lblStatusofOffice"
        Me.lblStatusofOffice.Size = New System.Drawing.Size(201, 13)
        Me.lblStatusofOffice.TabIndex = 0
        Me.lblStatusofOffice.Text = "Status Of Office Where CTCL Is Located"
        '
        'pnlText
        '
        Me.pnlText.BackColor = System.Drawing.Color.FromArgb(CType(CType(192, Byte), Integer), CType(CType(192, Byte), Integer), CType(CType(255, Byte), Integer))
        Me.pnlText.Controls.Add(Me.lblCTCLId)
        Me.pnlText.Location = New System.Drawing.Point(0, 0)
        Me.pnlText.Name = "pnlText"
        Me.pnlText.Size = New System.Drawing.Size(1262, 25)
        Me.pnlText.TabIndex = 0
        '
        'lblCTCLId
        '
        Me.lblCTCLId.AutoSize = True
        Me.lblCTCLId.Location = New System.Drawing.Point(3, 9)
        Me.lblCTCLId.Name = "lblCTCLId"
        Me.lblCTCLId.Size = New System.Drawing.Size(103, 13)
        Me.lblCTCLId.TabIndex = 0
        Me.lblCTCLId.Text = "CTCL Id - Activation"
        '
        'btnClose
        '
        Me.btnClose.Location = New System.Drawing.Point(998, 581)
        Me.btnClose.Name = "btnClose"
        Me.btnClose.Size = New System.Drawing.Size(58, 23)
        Me.btnClose.TabIndex = 6
        Me.btnClose.Text = "Close"
        Me.btnClose.UseVisualStyleBackColor = True
        '
        'grpSubBrokerDetails
        '
        Me.grpSubBrokerDetails.Controls.Add(Me.xtbNameOfBroker)
        Me.grpSubBrokerDetails.Controls.Add(Me.lblNameOfBroker)
        Me.grpSubBrokerDetails.Controls.Add(Me.XtbBrokerCode)
        Me.grpSubBrokerDetails.Controls.Add(Me.lblBrokerCode)
        Me.grpSubBrokerDetails.Location = New System.Drawing.Point(741, 26)
        Me.grpSubBrokerDetails.Name = "grpSubBrokerDetails"
        Me.grpSubBrokerDetails.Size = New System.Drawing.Size(315, 549)
        Me.grpSubBrokerDetails.TabIndex = 3
        Me.grpSubBrokerDetails.TabStop = False
        Me.grpSubBrokerDetails.Text = "Sub-Broker Details (Applicable For Cm Segment Only )"
        '
        'xtbNameOfBroker
        '
        Me.xtbNameOfBroker.Alignment = CType(0, Short)
        Me.xtbNameOfBroker.AllowNegative = False
        Me.xtbNameOfBroker.AllowSpaces = True
        Me.xtbNameOfBroker.AllowSplChars = False
        Me.xtbNameOfBroker.Appearance = 0
        Me.xtbNameOfBroker.AssocCtl = ""
        Me.xtbNameOfBroker.BackColor = System.Drawing.Color.FromArgb(CType(CType(191, Byte), Integer), CType(CType(227, Byte), Integer), CType(CType(247, Byte), Integer))
        Me.xtbNameOfBroker.BorderStyle1 = 1
        Me.xtbNameOfBroker.CaseType = CType(0, Short)
        Me.xtbNameOfBroker.DataType = xtb.xtb.eDataType.AlphaNumeric_Space
        Me.xtbNameOfBroker.DateMask = "dd/mm/yyyy"
        Me.xtbNameOfBroker.DecimalPlaces = CType(2, Short)
        Me.xtbNameOfBroker.DefaultText = ""
        Me.xtbNameOfBroker.DisabledColor = System.Drawing.Color.FromArgb(CType(CType(221, Byte), Integer), CType(CType(221, Byte), Integer), CType(CType(221, Byte), Integer))
        Me.xtbNameOfBroker.Editable = True
        Me.xtbNameOfBroker.FieldName = ""
        Me.xtbNameOfBroker.ForeColor = System.Drawing.Color.Gray
        Me.xtbNameOfBroker.GotFocusColor = System.Drawing.Color.FromArgb(CType(CType(192, Byte), Integer), CType(CType(255, Byte), Integer), CType(CType(255, Byte), Integer))
        Me.xtbNameOfBroker.Location = New System.Drawing.Point(164, 49)
        Me.xtbNameOfBroker.LockedColor = System.Drawing.Color.FromArgb(CType(CType(190, Byte), Integer), CType(CType(222, Byte), Integer), CType(CType(223, Byte), Integer))
        Me.xtbNameOfBroker.LostFocusColor = System.Drawing.Color.FromArgb(CType(CType(220, Byte), Integer), CType(CType(240, Byte), Integer), CType(CType(255, Byte), Integer))
        Me.xtbNameOfBroker.MaintainState = True
        Me.xtbNameOfBroker.MustFillColor = System.Drawing.Color.FromArgb(CType(CType(191, Byte), Integer), CType(CType(227, Byte), Integer), CType(CType(247, Byte), Integer))
        Me.xtbNameOfBroker.Name = "xtbNameOfBroker"
        Me.xtbNameOfBroker.Persist = False
        Me.xtbNameOfBroker.RangeMax = 0
        Me.xtbNameOfBroker.RangeMin = 0
        Me.xtbNameOfBroker.Required = False
        Me.xtbNameOfBroker.SaveData = True
        Me.xtbNameOfBroker.Size = New System.Drawing.Size(117, 21)
        Me.xtbNameOfBroker.TabIndex = 3
        Me.xtbNameOfBroker.TabOnReturnKey = False
        Me.xtbNameOfBroker.ValidData = False
        Me.xtbNameOfBroker.ValidKeys = ""
        Me.xtbNameOfBroker.ValidKeysData = Nothing
        '
        'lblNameOfBroker
        '
        Me.lblNameOfBroker.AutoSize = True
        Me.lblNameOfBroker.Location = New System.Drawing.Point(6, 57)
        Me.lblNameOfBroker.Name = "lblNameOfBroker"
        Me.lblNameOfBroker.Size = New System.Drawing.Size(152, 26)
        Me.lblNameOfBroker.TabIndex = 2
        Me.lblNameOfBroker.Text = "Name Of Sub Broker To Whom" & Global.Microsoft.VisualBasic.ChrW(13) & Global.Microsoft.VisualBasic.ChrW(10) & "CTCL Terminal Is Allotted"
        '
        'XtbBrokerCode
        '
        Me.XtbBrokerCode.Alignment = CType(0, Short)
        Me.XtbBrokerCode.AllowNegative = False
        Me.XtbBrokerCode.AllowSpaces = True
        Me.XtbBrokerCode.AllowSplChars = False
        Me.XtbBrokerCode.Appearance = 0
        Me.XtbBrokerCode.AssocCtl = ""
        Me.XtbBrokerCode.BackColor = System.Drawing.Color.FromArgb(CType(CType(191, Byte), Integer), CType(CType(227, Byte), Integer), CType(CType(247, Byte), Integer))
        Me.XtbBrokerCode.BorderStyle1 = 1
        Me.XtbBrokerCode.CaseType = CType(0, Short)
        Me.XtbBrokerCode.DataType = xtb.xtb.eDataType.Numeric
        Me.XtbBrokerCode.DateMask = "dd/mm/yyyy"
        Me.XtbBrokerCode.DecimalPlaces = CType(2, Short)
        Me.XtbBrokerCode.DefaultText = ""
        Me.XtbBrokerCode.DisabledColor = System.Drawing.Color.FromArgb(CType(CType(221, Byte), Integer), CType(CType(221, Byte), Integer), CType(CType(221, Byte), Integer))
        Me.XtbBrokerCode.Editable = True
        Me.XtbBrokerCode.FieldName = ""
        Me.XtbBrokerCode.ForeColor = System.Drawing.Color.Gray
        Me.XtbBrokerCode.GotFocusColor = System.Drawing.Color.FromArgb(CType(CType(192, Byte), Integer), CType(CType(255, Byte), Integer), CType(CType(255, Byte), Integer))
        Me.XtbBrokerCode.Location = New System.Drawing.Point(163, 22)
        Me.XtbBrokerCode.LockedColor = System.Drawing.Color.FromArgb(CType(CType(190, Byte), Integer), CType(CType(222, Byte), Integer), CType(CType(223, Byte), Integer))
        Me.XtbBrokerCode.LostFocusColor = System.Drawing.Color.FromArgb(CType(CType(220, Byte), Integer), CType(CType(240, Byte), Integer), CType(CType(255, Byte), Integer))
        Me.XtbBrokerCode.MaintainState = True
        Me.XtbBrokerCode.MustFillColor = System.Drawing.Color.FromArgb(CType(CType(191, Byte), Integer), CType(CType(227, Byte), Integer), CType(CType(247, Byte), Integer))
        Me.XtbBrokerCode.Name = "XtbBrokerCode"
        Me.XtbBrokerCode.Persist = False
        Me.XtbBrokerCode.RangeMax = 0
        Me.XtbBrokerCode.RangeMin = 0
        Me.XtbBrokerCode.Required = False
        Me.XtbBrokerCode.SaveData = True
        Me.XtbBrokerCode.Size = New System.Drawing.Size(115, 21)
        Me.XtbBrokerCode.TabIndex = 1
        Me.XtbBrokerCode.TabOnReturnKey = False
        Me.XtbBrokerCode.ValidData = False
        Me.XtbBrokerCode.ValidKeys = ""
        Me.XtbBrokerCode.ValidKeysData = Nothing
        '
        'lblBrokerCode
        '
        Me.lblBrokerCode.AutoSize = True
        Me.lblBrokerCode.Location = New System.Drawing.Point(6, 22)
        Me.lblBrokerCode.Name = "lblBrokerCode"
        Me.lblBrokerCode.Size = New System.Drawing.Size(135, 26)
        Me.lblBrokerCode.TabIndex = 0
        Me.lblBrokerCode.Text = "Sub Broker Code To Whom" & Global.Microsoft.VisualBasic.ChrW(13) & Global.Microsoft.VisualBasic.ChrW(10) & "CTCL terminal Is Allotted"
        '
        'btnDisplay
        '
        Me.btnDisplay.Location = New System.Drawing.Point(867, 582)
        Me.btnDisplay.Name = "btnDisplay"
        Me.btnDisplay.Size = New System.Drawing.Size(58, 23)
        Me.btnDisplay.TabIndex = 4
        Me.btnDisplay.Text = "Display"
        Me.btnDisplay.UseVisualStyleBackColor = True
        '
        'frmCTCL
        '
        Me.AutoScaleDimensions = New System.Drawing.SizeF(6.0!, 13.0!)
        Me.AutoScaleMode = System.Windows.Forms.AutoScaleMode.Font
        Me.BackColor = System.Drawing.Color.Azure
        Me.ClientSize = New System.Drawing.Size(1062, 609)
        Me.Controls.Add(Me.btnDisplay)
        Me.Controls.Add(Me.grpSubBrokerDetails)
        Me.Controls.Add(Me.btnClose)
        Me.Controls.Add(Me.btnSubmit)
        Me.Controls.Add(Me.grpCTCLData)
        Me.Controls.Add(Me.grpDetailsOfUser)
        Me.Controls.Add(Me.grpOfficeDetails)
        Me.Controls.Add(Me.pnlText)
        Me.Font = New System.Drawing.Font("Tahoma", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Name = "frmCTCL"
        Me.grpCTCLData.ResumeLayout(False)
        Me.grpCTCLData.PerformLayout()
        Me.Panel2.ResumeLayout(False)
        Me.Panel2.PerformLayout()
        Me.Panel1.ResumeLayout(False)
        Me.Panel1.PerformLayout()
        Me.GroupBox2.ResumeLayout(False)
        Me.GroupBox2.PerformLayout()
        Me.GroupBox3.ResumeLayout(False)
        Me.GroupBox3.PerformLayout()
        Me.grpDetailsOfUser.ResumeLayout(False)
        Me.grpDetailsOfUser.PerformLayout()
        Me.grpOfficeDetails.ResumeLayout(False)
        Me.grpOfficeDetails.PerformLayout()
        Me.pnlText.ResumeLayout(False)
        Me.pnlText.PerformLayout()
        Me.grpSubBrokerDetails.ResumeLayout(False)
        Me.grpSubBrokerDetails.PerformLayout()
        Me.ResumeLayout(False)

    End Sub
End Class
End Namespace
