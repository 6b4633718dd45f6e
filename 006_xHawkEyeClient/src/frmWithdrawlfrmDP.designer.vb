Namespace xHawkEyeClient
Partial Class frmWithdrawlfrmDP
    Inherits System.Windows.Forms.Form

    'NOTE: The following procedure is required by the Windows Form Designer
    'It can be modified using the Windows Form Designer.  
    'Do not modify it using the code editor.
    <System.Diagnostics.DebuggerStepThrough()> _
    Private Sub InitializeComponent()
        Me.components = New System.ComponentModel.Container()
        Dim resources As System.ComponentModel.ComponentResourceManager = New System.ComponentModel.ComponentResourceManager(GetType(frmWithdrawlfrmDP))
        Me.cmbbankNames = New System.Windows.Forms.ComboBox()
        Me.lblClBankAccNo = New System.Windows.Forms.Label()
        Me.lblWDDate = New System.Windows.Forms.Label()
        Me.dtpWithDrawalDate = New System.Windows.Forms.DateTimePicker()
        Me.btnSave = New System.Windows.Forms.Button()
        Me.btnNew = New System.Windows.Forms.Button()
        Me.lblBankName = New System.Windows.Forms.Label()
        Me.lblClientName = New System.Windows.Forms.Label()
        Me.lblReqAmt = New System.Windows.Forms.Label()
        Me.cmbProdType = New System.Windows.Forms.ComboBox()
        Me.lblCustomerID = New System.Windows.Forms.Label()
        Me.grpBankDetails = New System.Windows.Forms.GroupBox()
        Me.xtbLocation = New xtb.xtb(Me.components)
        Me.lblWDLocation = New System.Windows.Forms.Label()
        Me.xtbNetMargin = New xtb.xtb(Me.components)
        Me.lblNetMgn = New System.Windows.Forms.Label()
        Me.xtbLedBal = New xtb.xtb(Me.components)
        Me.xtbAmt = New xtb.xtb(Me.components)
        Me.cmbPayOpt = New System.Windows.Forms.ComboBox()
        Me.cmbClientBankACNo = New System.Windows.Forms.ComboBox()
        Me.xtbRemark = New xtb.xtb(Me.components)
        Me.dtpLasReq = New System.Windows.Forms.DateTimePicker()
        Me.dtpProDate = New System.Windows.Forms.DateTimePicker()
        Me.lblProDate = New System.Windows.Forms.Label()
        Me.lblTimeofLastReq = New System.Windows.Forms.Label()
        Me.lblPaymentOption = New System.Windows.Forms.Label()
        Me.lblLedBal = New System.Windows.Forms.Label()
        Me.lblRemarks = New System.Windows.Forms.Label()
        Me.lblBranchID = New System.Windows.Forms.Label()
        Me.grpReqType = New System.Windows.Forms.GroupBox()
        Me.lblSegment = New System.Windows.Forms.Label()
        Me.lblProductType = New System.Windows.Forms.Label()
        Me.cmbSegment = New System.Windows.Forms.ComboBox()
        Me.lblWait = New System.Windows.Forms.Label()
        Me.pnlControls = New System.Windows.Forms.Panel()
        Me.lblSerDate = New System.Windows.Forms.Label()
        Me.lblCurrDate = New System.Windows.Forms.Label()
        Me.grpCustomerDetails = New System.Windows.Forms.GroupBox()
        Me.cmbBranch = New System.Windows.Forms.ComboBox()
        Me.Label2 = New System.Windows.Forms.Label()
        Me.lblBranchName = New System.Windows.Forms.Label()
        Me.lblCustomerName = New System.Windows.Forms.Label()
        Me.cmbCustomerID = New System.Windows.Forms.ComboBox()
        Me.ofdImageFile = New System.Windows.Forms.OpenFileDialog()
        Me.c1fgLimitRequest = New C1.Win.C1FlexGrid.C1FlexGrid()
        Me.cmuSave = New System.Windows.Forms.ContextMenuStrip(Me.components)
        Me.mnuSaveAsExcel = New System.Windows.Forms.ToolStripMenuItem()
        Me.mnuPrevious = New System.Windows.Forms.ToolStripMenuItem()
        Me.mnuNext = New System.Windows.Forms.ToolStripMenuItem()
        Me.mnuFind = New System.Windows.Forms.ToolStripMenuItem()
        Me.cmnuFind = New System.Windows.Forms.ContextMenuStrip(Me.components)
        Me.btnSave2Excel = New System.Windows.Forms.Button()
        Me.tmrSrvrTime = New System.Windows.Forms.Timer(Me.components)
        Me.btnClose = New System.Windows.Forms.Button()
        Me.grpBankDetails.SuspendLayout()
        Me.grpReqType.SuspendLayout()
        Me.pnlControls.SuspendLayout()
        Me.grpCustomerDetails.SuspendLayout()
        CType(Me.c1fgLimitRequest, System.ComponentModel.ISupportInitialize).BeginInit()
        Me.cmuSave.SuspendLayout()
        Me.cmnuFind.SuspendLayout()
        Me.SuspendLayout()
        '
        'cmbbankNames
        '
        Me.cmbbankNames.BackColor = System.Drawing.Color.FromArgb(CType(CType(191, Byte), Integer), CType(CType(227, Byte), Integer), CType(CType(247, Byte), Integer))
        Me.cmbbankNames.DropDownStyle = System.Windows.Forms.ComboBoxStyle.DropDownList
        Me.cmbbankNames.FormattingEnabled = True
        Me.cmbbankNames.Location = New System.Drawing.Point(108, 95)
        Me.cmbbankNames.Name = "cmbbankNames"
        Me.cmbbankNames.Size = New System.Drawing.Size(170, 21)
        Me.cmbbankNames.TabIndex = 6
        Me.cmbbankNames.Tag = "Client BankName"
        '
        'lblClBankAccNo
        '
        Me.lblClBankAccNo.AutoSize = True
        Me.lblClBankAccNo.Location = New System.Drawing.Point(6, 125)
        Me.lblClBankAccNo.Name = "lblClBankAccNo"
        Me.lblClBankAccNo.Size = New System.Drawing.Size(97, 13)
        Me.lblClBankAccNo.TabIndex = 7
        Me.lblClBankAccNo.Text = "Client Bank A/C No"
        '
        'lblWDDate
        '
        Me.lblWDDate.AutoSize = True
        Me.lblWDDate.Location = New System.Drawing.Point(305, 99)
        Me.lblWDDate.Name = "lblWDDate"
        Me.lblWDDate.Size = New System.Drawing.Size(67, 13)
        Me.lblWDDate.TabIndex = 11
        Me.lblWDDate.Text = "Payout Date"
        Me.lblWDDate.Visible = False
        '
        'dtpWithDrawalDate
        '
        Me.dtpWithDrawalDate.CalendarMonthBackground = System.Drawing.Color.FromArgb(CType(CType(191, Byte), Integer), CType(CType(227, Byte), Integer), CType(CType(247, Byte), Integer))
        Me.dtpWithDrawalDate.CalendarTitleForeColor = System.Drawing.Color.FromArgb(CType(CType(191, Byte), Integer), CType(CType(227, Byte), Integer), CType(CType(247, Byte), Integer))
        Me.dtpWithDrawalDate.CustomFormat = "dd-MMM-yyyy hh:mm:ss"
        Me.dtpWithDrawalDate.Format = System.Windows.Forms.DateTimePickerFormat.Custom
        Me.dtpWithDrawalDate.Location = New System.Drawing.Point(374, 95)
        Me.dtpWithDrawalDate.Name = "dtpWithDrawalDate"
        Me.dtpWithDrawalDate.Size = New System.Drawing.Size(129, 21)
        Me.dtpWithDrawalDate.TabIndex = 12
        Me.dtpWithDrawalDate.Visible = False
        '
        'btnSave
        '
        Me.btnSave.BackColor = System.Drawing.Color.FromArgb(CType(CType(190, Byte), Integer), CType(CType(211, Byte), Integer), CType(CType(212, Byte), Integer))
        Me.btnSave.Location = New System.Drawing.Point(718, 414)
        Me.btnSave.Name = "btnSave"
        Me.btnSave.Size = New System.Drawing.Size(55, 23)
        Me.btnSave.TabIndex = 6
        Me.btnSave.Text = "Save"
        Me.btnSave.UseVisualStyleBackColor = False
        '
        'btnNew
        '
        Me.btnNew.BackColor = System.Drawing.Color.FromArgb(CType(CType(190, Byte), Integer), CType(CType(211, Byte), Integer), CType(CType(212, Byte), Integer))
        Me.btnNew.Location = New System.Drawing.Point(601, 414)
        Me.btnNew.Name = "btnNew"
        Me.btnNew.Size = New System.Drawing.Size(55, 23)
        Me.btnNew.TabIndex = 4
        Me.btnNew.Text = "New"
        Me.btnNew.UseVisualStyleBackColor = False
        Me.btnNew.Visible = False
        '
        'lblBankName
        '
        Me.lblBankName.AutoSize = True
        Me.lblBankName.Location = New System.Drawing.Point(6, 99)
        Me.lblBankName.Name = "lblBankName"
        Me.lblBankName.Size = New System.Drawing.Size(60, 13)
        Me.lblBankName.TabIndex = 6
        Me.lblBankName.Text = cBANKNAME
        '
        'lblClientName
        '
        Me.lblClientName.AutoSize = True
        Me.lblClientName.Location = New System.Drawing.Point(9, 82)
        Me.lblClientName.Name = "lblClientName"
        Me.lblClientName.Size = New System.Drawing.Size(64, 13)
        Me.lblClientName.TabIndex = 4
        Me.lblClientName.Text = "Client Name"
        '
        'lblReqAmt
        '
        Me.lblReqAmt.AutoSize = True
        Me.lblReqAmt.Location = New System.Drawing.Point(6, 41)
        Me.lblReqAmt.Name = "lblReqAmt"
        Me.lblReqAmt.Size = New System.Drawing.Size(44, 13)
        Me.lblReqAmt.TabIndex = 2
        Me.lblReqAmt.Text = "Amount"
        '
        'cmbProdType
        '
        Me.cmbProdType.BackColor = System.Drawing.Color.FromArgb(CType(CType(191, Byte), Integer), CType(CType(227, Byte), Integer), CType(CType(247, Byte), Integer))
        Me.cmbProdType.DropDownStyle = System.Windows.Forms.ComboBoxStyle.DropDownList
        Me.cmbProdType.FormattingEnabled = True
        Me.cmbProdType.Location = New System.Drawing.Point(80, 41)
        Me.cmbProdType.Name = "cmbProdType"
        Me.cmbProdType.Size = New System.Drawing.Size(123, 21)
        Me.cmbProdType.TabIndex = 3
        '
        'lblCustomerID
        '
        Me.lblCustomerID.AutoSize = True
        Me.lblCustomerID.Location = New System.Drawing.Point(9, 61)
        Me.lblCustomerID.Name = "lblCustomerID"
        Me.lblCustomerID.Size = New System.Drawing.Size(62, 13)
        Me.lblCustomerID.TabIndex = 2
        Me.lblCustomerID.Tag = cCODE
        Me.lblCustomerID.Text = cCODE
        '
        'grpBankDetails
        '
        Me.grpBankDetails.Controls.Add(Me.xtbLocation)
        Me.grpBankDetails.Controls.Add(Me.lblWDLocation)
        Me.grpBankDetails.Controls.Add(Me.xtbNetMargin)
        Me.grpBankDetails.Controls.Add(Me.lblNetMgn)
        Me.grpBankDetails.Controls.Add(Me.xtbLedBal)
        Me.grpBankDetails.Controls.Add(Me.xtbAmt)
        Me.grpBankDetails.Controls.Add(Me.cmbPayOpt)
        Me.grpBankDetails.Controls.Add(Me.cmbClientBankACNo)
        Me.grpBankDetails.Controls.Add(Me.cmbbankNames)
        Me.grpBankDetails.Controls.Add(Me.xtbRemark)
        Me.grpBankDetails.Controls.Add(Me.dtpWithDrawalDate)
        Me.grpBankDetails.Controls.Add(Me.dtpLasReq)
        Me.grpBankDetails.Controls.Add(Me.dtpProDate)
        Me.grpBankDetails.Controls.Add(Me.lblProDate)
        Me.grpBankDetails.Controls.Add(Me.lblTimeofLastReq)
        Me.grpBankDetails.Controls.Add(Me.lblPaymentOption)
        Me.grpBankDetails.Controls.Add(Me.lblClBankAccNo)
        Me.grpBankDetails.Controls.Add(Me.lblWDDate)
        Me.grpBankDetails.Controls.Add(Me.lblLedBal)
        Me.grpBankDetails.Controls.Add(Me.lblRemarks)
        Me.grpBankDetails.Controls.Add(Me.lblReqAmt)
        Me.grpBankDetails.Controls.Add(Me.lblBankName)
        Me.grpBankDetails.Location = New System.Drawing.Point(294, 23)
        Me.grpBankDetails.Name = "grpBankDetails"
        Me.grpBankDetails.Size = New System.Drawing.Size(533, 175)
        Me.grpBankDetails.TabIndex = 2
        Me.grpBankDetails.TabStop = False
        '
        'xtbLocation
        '
        Me.xtbLocation.Alignment = CType(0, Short)
        Me.xtbLocation.AllowNegative = False
        Me.xtbLocation.AllowSpaces = True
        Me.xtbLocation.AllowSplChars = False
        Me.xtbLocation.Appearance = CType(0, Short)
        Me.xtbLocation.AssocCtl = ""
        Me.xtbLocation.BackColor = System.Drawing.Color.FromArgb(CType(CType(191, Byte), Integer), CType(CType(227, Byte), Integer), CType(CType(247, Byte), Integer))
        Me.xtbLocation.BorderStyle1 = CType(1, Short)
        Me.xtbLocation.CaseType = xtb.xtb.eCaseType.Normal
        Me.xtbLocation.DataType = xtb.xtb.eDataType.Text
        Me.xtbLocation.DateMask = "dd/mm/yyyy"
        Me.xtbLocation.DecimalPlaces = CType(0, Short)
        Me.xtbLocation.DefaultText = ""
        Me.xtbLocation.DisabledColor = System.Drawing.Color.FromArgb(CType(CType(221, Byte), Integer), CType(CType(221, Byte), Integer), CType(CType(221, Byte), Integer))
        Me.xtbLocation.Editable = True
        Me.xtbLocation.FieldName = ""
        Me.xtbLocation.ForeColor = System.Drawing.Color.Gray
        Me.xtbLocation.GotFocusColor = System.Drawing.Color.FromArgb(CType(CType(192, Byte), Integer), CType(CType(255, Byte), Integer), CType(CType(255, Byte), Integer))
        Me.xtbLocation.Location = New System.Drawing.Point(374, 146)
        Me.xtbLocation.LockedColor = System.Drawing.Color.FromArgb(CType(CType(190, Byte), Integer), CType(CType(222, Byte), Integer), CType(CType(223, Byte), Integer))
        Me.xtbLocation.LockedForeColor = System.Drawing.Color.FromArgb(CType(CType(0, Byte), Integer), CType(CType(0, Byte), Integer), CType(CType(255, Byte), Integer))
        Me.xtbLocation.LostFocusColor = System.Drawing.Color.FromArgb(CType(CType(220, Byte), Integer), CType(CType(240, Byte), Integer), CType(CType(255, Byte), Integer))
        Me.xtbLocation.MaintainState = True
        Me.xtbLocation.MaxLength = 255
        Me.xtbLocation.MustFillColor = System.Drawing.Color.FromArgb(CType(CType(191, Byte), Integer), CType(CType(227, Byte), Integer), CType(CType(247, Byte), Integer))
        Me.xtbLocation.Name = "xtbLocation"
        Me.xtbLocation.Persist = False
        Me.xtbLocation.RangeMax = 0R
        Me.xtbLocation.RangeMin = 0R
        Me.xtbLocation.Required = False
        Me.xtbLocation.SaveData = True
        Me.xtbLocation.Size = New System.Drawing.Size(129, 21)
        Me.xtbLocation.TabIndex = 21
        Me.xtbLocation.TabOnReturnKey = True
        Me.xtbLocation.ValidData = True
        Me.xtbLocation.ValidKeys = ""
        Me.xtbLocation.ValidKeysData = Nothing
        '
        'lblWDLocation
        '
        Me.lblWDLocation.AutoSize = True
        Me.lblWDLocation.Location = New System.Drawing.Point(305, 150)
        Me.lblWDLocation.Name = "lblWDLocation"
        Me.lblWDLocation.Size = New System.Drawing.Size(47, 13)
        Me.lblWDLocation.TabIndex = 19
        Me.lblWDLocation.Text = "Location"
        '
        'xtbNetMargin
        '
        Me.xtbNetMargin.Alignment = CType(0, Short)
        Me.xtbNetMargin.AllowNegative = False
        Me.xtbNetMargin.AllowSpaces = False
        Me.xtbNetMargin.AllowSplChars = False
        Me.xtbNetMargin.Appearance = CType(0, Short)
        Me.xtbNetMargin.AssocCtl = ""
        Me.xtbNetMargin.BackColor = System.Drawing.Color.FromArgb(CType(CType(191, Byte), Integer), CType(CType(227, Byte), Integer), CType(CType(247, Byte), Integer))
        Me.xtbNetMargin.BorderStyle1 = CType(1, Short)
        Me.xtbNetMargin.CaseType = xtb.xtb.eCaseType.Normal
        Me.xtbNetMargin.DataType = xtb.xtb.eDataType.Numeric
        Me.xtbNetMargin.DateMask = "dd/mm/yyyy"
        Me.xtbNetMargin.DecimalPlaces = CType(4, Short)
        Me.xtbNetMargin.DefaultText = ""
        Me.xtbNetMargin.DisabledColor = System.Drawing.Color.FromArgb(CType(CType(221, Byte), Integer), CType(CType(221, Byte), Integer), CType(CType(221, Byte), Integer))
        Me.xtbNetMargin.Editable = True
        Me.xtbNetMargin.FieldName = ""
        Me.xtbNetMargin.ForeColor = System.Drawing.Color.Gray
        Me.xtbNetMargin.GotFocusColor = System.Drawing.Color.FromArgb(CType(CType(192, Byte), Integer), CType(CType(255, Byte), Integer), CType(CType(255, Byte), Integer))
        Me.xtbNetMargin.Location = New System.Drawing.Point(374, 14)
        Me.xtbNetMargin.LockedColor = System.Drawing.Color.FromArgb(CType(CType(190, Byte), Integer), CType(CType(222, Byte), Integer), CType(CType(223, Byte), Integer))
        Me.xtbNetMargin.LockedForeColor = System.Drawing.Color.FromArgb(CType(CType(0, Byte), Integer), CType(CType(0, Byte), Integer), CType(CType(255, Byte), Integer))
        Me.xtbNetMargin.LostFocusColor = System.Drawing.Color.FromArgb(CType(CType(220, Byte), Integer), CType(CType(240, Byte), Integer), CType(CType(255, Byte), Integer))
        Me.xtbNetMargin.MaintainState = True
        Me.xtbNetMargin.MaxLength = 14
        Me.xtbNetMargin.MustFillColor = System.Drawing.Color.FromArgb(CType(CType(191, Byte), Integer), CType(CType(227, Byte), Integer), CType(CType(247, Byte), Integer))
        Me.xtbNetMargin.Name = "xtbNetMargin"
        Me.xtbNetMargin.Persist = False
        Me.xtbNetMargin.RangeMax = 0R
        Me.xtbNetMargin.RangeMin = 0R
        Me.xtbNetMargin.Required = False
        Me.xtbNetMargin.SaveData = True
        Me.xtbNetMargin.Size = New System.Drawing.Size(126, 21)
        Me.xtbNetMargin.TabIndex = 18
        Me.xtbNetMargin.TabOnReturnKey = True
        Me.xtbNetMargin.TextAlign = System.Windows.Forms.HorizontalAlignment.Right
        Me.xtbNetMargin.ValidData = True
        Me.xtbNetMargin.ValidKeys = ""
        Me.xtbNetMargin.ValidKeysData = Nothing
        '
        'lblNetMgn
        '
        Me.lblNetMgn.AutoSize = True
        Me.lblNetMgn.Location = New System.Drawing.Point(272, 17)
        Me.lblNetMgn.Name = "lblNetMgn"
        Me.lblNetMgn.Size = New System.Drawing.Size(59, 13)
        Me.lblNetMgn.TabIndex = 17
        Me.lblNetMgn.Text = cNETMGN
        '
        'xtbLedBal
        '
        Me.xtbLedBal.Alignment = CType(0, Short)
        Me.xtbLedBal.AllowNegative = False
        Me.xtbLedBal.AllowSpaces = False
        Me.xtbLedBal.AllowSplChars = False
        Me.xtbLedBal.Appearance = CType(0, Short)
        Me.xtbLedBal.AssocCtl = ""
        Me.xtbLedBal.BackColor = System.Drawing.Color.FromArgb(CType(CType(191, Byte), Integer), CType(CType(227, Byte), Integer), CType(CType(247, Byte), Integer))
        Me.xtbLedBal.BorderStyle1 = CType(1, Short)
        Me.xtbLedBal.CaseType = xtb.xtb.eCaseType.Normal
        Me.xtbLedBal.DataType = xtb.xtb.eDataType.Numeric
        Me.xtbLedBal.DateMask = "dd/mm/yyyy"
        Me.xtbLedBal.DecimalPlaces = CType(2, Short)
        Me.xtbLedBal.DefaultText = ""
        Me.xtbLedBal.DisabledColor = System.Drawing.Color.FromArgb(CType(CType(221, Byte), Integer), CType(CType(221, Byte), Integer), CType(CType(221, Byte), Integer))
        Me.xtbLedBal.Editable = True
        Me.xtbLedBal.FieldName = ""
        Me.xtbLedBal.ForeColor = System.Drawing.Color.Gray
        Me.xtbLedBal.GotFocusColor = System.Drawing.Color.FromArgb(CType(CType(192, Byte), Integer), CType(CType(255, Byte), Integer), CType(CType(255, Byte), Integer))
        Me.xtbLedBal.Location = New System.Drawing.Point(108, 14)
        Me.xtbLedBal.LockedColor = System.Drawing.Color.FromArgb(CType(CType(190, Byte), Integer), CType(CType(222, Byte), Integer), CType(CType(223, Byte), Integer))
        Me.xtbLedBal.LockedForeColor = System.Drawing.Color.FromArgb(CType(CType(0, Byte), Integer), CType(CType(0, Byte), Integer), CType(CType(255, Byte), Integer))
        Me.xtbLedBal.LostFocusColor = System.Drawing.Color.FromArgb(CType(CType(220, Byte), Integer), CType(CType(240, Byte), Integer), CType(CType(255, Byte), Integer))
        Me.xtbLedBal.MaintainState = True
        Me.xtbLedBal.MaxLength = 10
        Me.xtbLedBal.MustFillColor = System.Drawing.Color.FromArgb(CType(CType(191, Byte), Integer), CType(CType(227, Byte), Integer), CType(CType(247, Byte), Integer))
        Me.xtbLedBal.Name = "xtbLedBal"
        Me.xtbLedBal.Persist = False
        Me.xtbLedBal.RangeMax = 0R
        Me.xtbLedBal.RangeMin = 0R
        Me.xtbLedBal.Required = False
        Me.xtbLedBal.SaveData = True
        Me.xtbLedBal.Size = New System.Drawing.Size(126, 21)
        Me.xtbLedBal.TabIndex = 1
        Me.xtbLedBal.TabOnReturnKey = True
        Me.xtbLedBal.TextAlign = System.Windows.Forms.HorizontalAlignment.Right
        Me.xtbLedBal.ValidData = True
        Me.xtbLedBal.ValidKeys = ""
        Me.xtbLedBal.ValidKeysData = Nothing
        '
        'xtbAmt
        '
        Me.xtbAmt.Alignment = CType(0, Short)
        Me.xtbAmt.AllowNegative = False
        Me.xtbAmt.AllowSpaces = False
        Me.xtbAmt.AllowSplChars = False
        Me.xtbAmt.Appearance = CType(0, Short)
        Me.xtbAmt.AssocCtl = ""
        Me.xtbAmt.BackColor = System.Drawing.Color.FromArgb(CType(CType(191, Byte), Integer), CType(CType(227, Byte), Integer), CType(CType(247, Byte), Integer))
        Me.xtbAmt.BorderStyle1 = CType(1, Short)
        Me.xtbAmt.CaseType = xtb.xtb.eCaseType.Normal
        Me.xtbAmt.DataType = xtb.xtb.eDataType.Numeric
        Me.xtbAmt.DateMask = "dd/mm/yyyy"
        Me.xtbAmt.DecimalPlaces = CType(2, Short)
        Me.xtbAmt.DefaultText = ""
        Me.xtbAmt.DisabledColor = System.Drawing.Color.FromArgb(CType(CType(221, Byte), Integer), CType(CType(221, Byte), Integer), CType(CType(221, Byte), Integer))
        Me.xtbAmt.Editable = True
        Me.xtbAmt.FieldName = ""
        Me.xtbAmt.ForeColor = System.Drawing.Color.Gray
        Me.xtbAmt.GotFocusColor = System.Drawing.Color.FromArgb(CType(CType(192, Byte), Integer), CType(CType(255, Byte), Integer), CType(CType(255, Byte), Integer))
        Me.xtbAmt.Location = New System.Drawing.Point(108, 41)
        Me.xtbAmt.LockedColor = System.Drawing.Color.FromArgb(CType(CType(190, Byte), Integer), CType(CType(222, Byte), Integer), CType(CType(223, Byte), Integer))
        Me.xtbAmt.LockedForeColor = System.Drawing.Color.FromArgb(CType(CType(0, Byte), Integer), CType(CType(0, Byte), Integer), CType(CType(255, Byte), Integer))
        Me.xtbAmt.LostFocusColor = System.Drawing.Color.FromArgb(CType(CType(220, Byte), Integer), CType(CType(240, Byte), Integer), CType(CType(255, Byte), Integer))
        Me.xtbAmt.MaintainState = True
        Me.xtbAmt.MaxLength = 10
        Me.xtbAmt.MustFillColor = System.Drawing.Color.FromArgb(CType(CType(191, Byte), Integer), CType(CType(227, Byte), Integer), CType(CType(247, Byte), Integer))
        Me.xtbAmt.Name = "xtbAmt"
        Me.xtbAmt.Persist = False
        Me.xtbAmt.RangeMax = 0R
        Me.xtbAmt.RangeMin = 0R
        Me.xtbAmt.Required = False
        Me.xtbAmt.SaveData = True
        Me.xtbAmt.Size = New System.Drawing.Size(126, 21)
        Me.xtbAmt.TabIndex = 3
        Me.xtbAmt.TabOnReturnKey = True
        Me.xtbAmt.Tag = "Amount"
        Me.xtbAmt.TextAlign = System.Windows.Forms.HorizontalAlignment.Right
        Me.xtbAmt.ValidData = True
        Me.xtbAmt.ValidKeys = ""
        Me.xtbAmt.ValidKeysData = Nothing
        '
        'cmbPayOpt
        '
        Me.cmbPayOpt.BackColor = System.Drawing.Color.FromArgb(CType(CType(191, Byte), Integer), CType(CType(227, Byte), Integer), CType(CType(247, Byte), Integer))
        Me.cmbPayOpt.DropDownStyle = System.Windows.Forms.ComboBoxStyle.DropDownList
        Me.cmbPayOpt.FormattingEnabled = True
        Me.cmbPayOpt.Location = New System.Drawing.Point(108, 68)
        Me.cmbPayOpt.Name = "cmbPayOpt"
        Me.cmbPayOpt.Size = New System.Drawing.Size(170, 21)
        Me.cmbPayOpt.TabIndex = 5
        Me.cmbPayOpt.Tag = "Payment Option"
        '
        'cmbClientBankACNo
        '
        Me.cmbClientBankACNo.BackColor = System.Drawing.Color.FromArgb(CType(CType(191, Byte), Integer), CType(CType(227, Byte), Integer), CType(CType(247, Byte), Integer))
        Me.cmbClientBankACNo.DropDownStyle = System.Windows.Forms.ComboBoxStyle.DropDownList
        Me.cmbClientBankACNo.FormattingEnabled = True
        Me.cmbClientBankACNo.Location = New System.Drawing.Point(108, 122)
        Me.cmbClientBankACNo.Name = "cmbClientBankACNo"
        Me.cmbClientBankACNo.Size = New System.Drawing.Size(170, 21)
        Me.cmbClientBankACNo.TabIndex = 8
        Me.cmbClientBankACNo.Tag = "Client Bank Acc.No"
        '
        'xtbRemark
        '
        Me.xtbRemark.Alignment = CType(0, Short)
        Me.xtbRemark.AllowNegative = False
        Me.xtbRemark.AllowSpaces = True
        Me.xtbRemark.AllowSplChars = False
        Me.xtbRemark.Appearance = CType(0, Short)
        Me.xtbRemark.AssocCtl = ""
        Me.xtbRemark.BackColor = System.Drawing.Color.FromArgb(CType(CType(191, Byte), Integer), CType(CType(227, Byte), Integer), CType(CType(247, Byte), Integer))
        Me.xtbRemark.BorderStyle1 = CType(1, Short)
        Me.xtbRemark.CaseType = xtb.xtb.eCaseType.Normal
        Me.xtbRemark.DataType = xtb.xtb.eDataType.Text
        Me.xtbRemark.DateMask = "dd/mm/yyyy"
        Me.xtbRemark.DecimalPlaces = CType(0, Short)
        Me.xtbRemark.DefaultText = ""
        Me.xtbRemark.DisabledColor = System.Drawing.Color.FromArgb(CType(CType(221, Byte), Integer), CType(CType(221, Byte), Integer), CType(CType(221, Byte), Integer))
        Me.xtbRemark.Editable = True
        Me.xtbRemark.FieldName = ""
        Me.xtbRemark.ForeColor = System.Drawing.Color.Gray
        Me.xtbRemark.GotFocusColor = System.Drawing.Color.FromArgb(CType(CType(192, Byte), Integer), CType(CType(255, Byte), Integer), CType(CType(255, Byte), Integer))
        Me.xtbRemark.Location = New System.Drawing.Point(108, 148)
        Me.xtbRemark.LockedColor = System.Drawing.Color.FromArgb(CType(CType(190, Byte), Integer), CType(CType(222, Byte), Integer), CType(CType(223, Byte), Integer))
        Me.xtbRemark.LockedForeColor = System.Drawing.Color.FromArgb(CType(CType(0, Byte), Integer), CType(CType(0, Byte), Integer), CType(CType(255, Byte), Integer))
        Me.xtbRemark.LostFocusColor = System.Drawing.Color.FromArgb(CType(CType(220, Byte), Integer), CType(CType(240, Byte), Integer), CType(CType(255, Byte), Integer))
        Me.xtbRemark.MaintainState = True
        Me.xtbRemark.MaxLength = 255
        Me.xtbRemark.MustFillColor = System.Drawing.Color.FromArgb(CType(CType(191, Byte), Integer), CType(CType(227, Byte), Integer), CType(CType(247, Byte), Integer))
        Me.xtbRemark.Name = "xtbRemark"
        Me.xtbRemark.Persist = False
        Me.xtbRemark.RangeMax = 0R
        Me.xtbRemark.RangeMin = 0R
        Me.xtbRemark.Required = False
        Me.xtbRemark.SaveData = True
        Me.xtbRemark.Size = New System.Drawing.Size(170, 21)
        Me.xtbRemark.TabIndex = 10
        Me.xtbRemark.TabOnReturnKey = True
        Me.xtbRemark.ValidData = True
        Me.xtbRemark.ValidKeys = ""
        Me.xtbRemark.ValidKeysData = Nothing
        '
        'dtpLasReq
        '
        Me.dtpLasReq.CalendarMonthBackground = System.Drawing.Color.FromArgb(CType(CType(191, Byte), Integer), CType(CType(227, Byte), Integer), CType(CType(247, Byte), Integer))
        Me.dtpLasReq.CalendarTitleForeColor = System.Drawing.Color.FromArgb(CType(CType(191, Byte), Integer), CType(CType(227, Byte), Integer), CType(CType(247, Byte), Integer))
        Me.dtpLasReq.CustomFormat = "dd-MMM-yyyy hh:mm:ss"
        Me.dtpLasReq.Format = System.Windows.Forms.DateTimePickerFormat.Custom
        Me.dtpLasReq.Location = New System.Drawing.Point(374, 41)
        Me.dtpLasReq.Name = "dtpLasReq"
        Me.dtpLasReq.ShowUpDown = True
        Me.dtpLasReq.Size = New System.Drawing.Size(129, 21)
        Me.dtpLasReq.TabIndex = 14
        Me.dtpLasReq.Visible = False
        '
        'dtpProDate
        '
        Me.dtpProDate.CalendarMonthBackground = System.Drawing.Color.FromArgb(CType(CType(191, Byte), Integer), CType(CType(227, Byte), Integer), CType(CType(247, Byte), Integer))
        Me.dtpProDate.CalendarTitleForeColor = System.Drawing.Color.FromArgb(CType(CType(191, Byte), Integer), CType(CType(227, Byte), Integer), CType(CType(247, Byte), Integer))
        Me.dtpProDate.CustomFormat = "dd-MMM-yyyy "
        Me.dtpProDate.Format = System.Windows.Forms.DateTimePickerFormat.Custom
        Me.dtpProDate.Location = New System.Drawing.Point(374, 68)
        Me.dtpProDate.Name = "dtpProDate"
        Me.dtpProDate.Size = New System.Drawing.Size(129, 21)
        Me.dtpProDate.TabIndex = 16
        Me.dtpProDate.Visible = False
        '
        'lblProDate
        '
        Me.lblProDate.AutoSize = True
        Me.lblProDate.Location = New System.Drawing.Point(302, 72)
        Me.lblProDate.Name = "lblProDate"
        Me.lblProDate.Size = New System.Drawing.Size(70, 13)
        Me.lblProDate.TabIndex = 15
        Me.lblProDate.Text = cPRODATE
        Me.lblProDate.Visible = False
        '
        'lblTimeofLastReq
        '
        Me.lblTimeofLastReq.AutoSize = True
        Me.lblTimeofLastReq.Location = New System.Drawing.Point(295, 44)
        Me.lblTimeofLastReq.Name = "lblTimeofLastReq"
        Me.lblTimeofLastReq.Size = New System.Drawing.Size(73, 13)
        Me.lblTimeofLastReq.TabIndex = 13
        Me.lblTimeofLastReq.Text = "Request Date"
        Me.lblTimeofLastReq.Visible = False
        '
        'lblPaymentOption
        '
        Me.lblPaymentOption.AutoSize = True
        Me.lblPaymentOption.Location = New System.Drawing.Point(6, 68)
        Me.lblPaymentOption.Name = "lblPaymentOption"
        Me.lblPaymentOption.Size = New System.Drawing.Size(84, 13)
        Me.lblPaymentOption.TabIndex = 4
        Me.lblPaymentOption.Text = "Payment Option"
        '
        'lblLedBal
        '
        Me.lblLedBal.AutoSize = True
        Me.lblLedBal.Location = New System.Drawing.Point(6, 17)
        Me.lblLedBal.Name = "lblLedBal"
        Me.lblLedBal.Size = New System.Drawing.Size(80, 13)
        Me.lblLedBal.TabIndex = 0
        Me.lblLedBal.Text = cLEDBAL
        '
        'lblRemarks
        '
        Me.lblRemarks.AutoSize = True
        Me.lblRemarks.Location = New System.Drawing.Point(6, 148)
        Me.lblRemarks.Name = "lblRemarks"
        Me.lblRemarks.Size = New System.Drawing.Size(48, 13)
        Me.lblRemarks.TabIndex = 9
        Me.lblRemarks.Text = "Remarks"
        '
        'lblBranchID
        '
        Me.lblBranchID.AutoSize = True
        Me.lblBranchID.Location = New System.Drawing.Point(9, 16)
        Me.lblBranchID.Name = "lblBranchID"
        Me.lblBranchID.Size = New System.Drawing.Size(68, 13)
        Me.lblBranchID.TabIndex = 0
        Me.lblBranchID.Text = "Branch Code"
        '
        'grpReqType
        '
        Me.grpReqType.Controls.Add(Me.lblSegment)
        Me.grpReqType.Controls.Add(Me.cmbProdType)
        Me.grpReqType.Controls.Add(Me.lblProductType)
        Me.grpReqType.Controls.Add(Me.cmbSegment)
        Me.grpReqType.Location = New System.Drawing.Point(10, 23)
        Me.grpReqType.Name = "grpReqType"
        Me.grpReqType.Size = New System.Drawing.Size(209, 67)
        Me.grpReqType.TabIndex = 0
        Me.grpReqType.TabStop = False
        Me.grpReqType.Text = "Request Type"
        '
        'lblSegment
        '
        Me.lblSegment.AutoSize = True
        Me.lblSegment.Location = New System.Drawing.Point(6, 17)
        Me.lblSegment.Name = "lblSegment"
        Me.lblSegment.Size = New System.Drawing.Size(49, 13)
        Me.lblSegment.TabIndex = 0
        Me.lblSegment.Text = cSEGMENT
        '
        'lblProductType
        '
        Me.lblProductType.AutoSize = True
        Me.lblProductType.Location = New System.Drawing.Point(6, 44)
        Me.lblProductType.Name = "lblProductType"
        Me.lblProductType.Size = New System.Drawing.Size(68, 13)
        Me.lblProductType.TabIndex = 2
        Me.lblProductType.Text = "ProductType"
        '
        'cmbSegment
        '
        Me.cmbSegment.BackColor = System.Drawing.Color.FromArgb(CType(CType(191, Byte), Integer), CType(CType(227, Byte), Integer), CType(CType(247, Byte), Integer))
        Me.cmbSegment.DropDownStyle = System.Windows.Forms.ComboBoxStyle.DropDownList
        Me.cmbSegment.FormattingEnabled = True
        Me.cmbSegment.Location = New System.Drawing.Point(80, 14)
        Me.cmbSegment.Name = "cmbSegment"
        Me.cmbSegment.Size = New System.Drawing.Size(123, 21)
        Me.cmbSegment.TabIndex = 1
        '
        'lblWait
        '
        Me.lblWait.AutoSize = True
        Me.lblWait.BackColor = System.Drawing.SystemColors.AppWorkspace
        Me.lblWait.Font = New System.Drawing.Font("Verdana", 9.75!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.lblWait.ForeColor = System.Drawing.SystemColors.ActiveCaptionText
        Me.lblWait.Location = New System.Drawing.Point(292, 364)
        Me.lblWait.Name = "lblWait"
        Me.lblWait.Size = New System.Drawing.Size(202, 16)
        Me.lblWait.TabIndex = 2
        Me.lblWait.Text = "Processing..Please Wait...."
        '
        'pnlControls
        '
        Me.pnlControls.Controls.Add(Me.lblSerDate)
        Me.pnlControls.Controls.Add(Me.lblCurrDate)
        Me.pnlControls.Controls.Add(Me.grpReqType)
        Me.pnlControls.Controls.Add(Me.grpCustomerDetails)
        Me.pnlControls.Controls.Add(Me.grpBankDetails)
        Me.pnlControls.Location = New System.Drawing.Point(1, 0)
        Me.pnlControls.Name = "pnlControls"
        Me.pnlControls.Size = New System.Drawing.Size(834, 207)
        Me.pnlControls.TabIndex = 0
        '
        'lblSerDate
        '
        Me.lblSerDate.AutoSize = True
        Me.lblSerDate.Font = New System.Drawing.Font("Tahoma", 8.25!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.lblSerDate.Location = New System.Drawing.Point(373, 7)
        Me.lblSerDate.Name = "lblSerDate"
        Me.lblSerDate.Size = New System.Drawing.Size(44, 13)
        Me.lblSerDate.TabIndex = 22
        Me.lblSerDate.Text = "Label1"
        '
        'lblCurrDate
        '
        Me.lblCurrDate.AutoSize = True
        Me.lblCurrDate.Font = New System.Drawing.Font("Tahoma", 8.25!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.lblCurrDate.Location = New System.Drawing.Point(297, 7)
        Me.lblCurrDate.Name = "lblCurrDate"
        Me.lblCurrDate.Size = New System.Drawing.Size(77, 13)
        Me.lblCurrDate.TabIndex = 21
        Me.lblCurrDate.Text = "Server time:"
        '
        'grpCustomerDetails
        '
        Me.grpCustomerDetails.Controls.Add(Me.cmbBranch)
        Me.grpCustomerDetails.Controls.Add(Me.Label2)
        Me.grpCustomerDetails.Controls.Add(Me.lblClientName)
        Me.grpCustomerDetails.Controls.Add(Me.lblCustomerID)
        Me.grpCustomerDetails.Controls.Add(Me.lblBranchName)
        Me.grpCustomerDetails.Controls.Add(Me.lblCustomerName)
        Me.grpCustomerDetails.Controls.Add(Me.lblBranchID)
        Me.grpCustomerDetails.Controls.Add(Me.cmbCustomerID)
        Me.grpCustomerDetails.Location = New System.Drawing.Point(10, 91)
        Me.grpCustomerDetails.Name = "grpCustomerDetails"
        Me.grpCustomerDetails.Size = New System.Drawing.Size(275, 107)
        Me.grpCustomerDetails.TabIndex = 1
        Me.grpCustomerDetails.TabStop = False
        Me.grpCustomerDetails.Text = "Customer Details"
        '
        'cmbBranch
        '
        Me.cmbBranch.AutoCompleteMode = System.Windows.Forms.AutoCompleteMode.SuggestAppend
        Me.cmbBranch.AutoCompleteSource = System.Windows.Forms.AutoCompleteSource.ListItems
        Me.cmbBranch.BackColor = System.Drawing.Color.FromArgb(CType(CType(191, Byte), Integer), CType(CType(227, Byte), Integer), CType(CType(247, Byte), Integer))
        Me.cmbBranch.Enabled = False
        Me.cmbBranch.FormattingEnabled = True
        Me.cmbBranch.Location = New System.Drawing.Point(83, 14)
        Me.cmbBranch.Name = "cmbBranch"
        Me.cmbBranch.Size = New System.Drawing.Size(186, 21)
        Me.cmbBranch.TabIndex = 1
        Me.cmbBranch.Tag = "Branch Code"
        '
        'Label2
        '
        Me.Label2.AutoSize = True
        Me.Label2.Location = New System.Drawing.Point(9, 38)
        Me.Label2.Name = "Label2"
        Me.Label2.Size = New System.Drawing.Size(70, 13)
        Me.Label2.TabIndex = 4
        Me.Label2.Text = cBRNAME
        '
        'lblBranchName
        '
        Me.lblBranchName.Font = New System.Drawing.Font("Tahoma", 8.25!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.lblBranchName.Location = New System.Drawing.Point(83, 38)
        Me.lblBranchName.Name = "lblBranchName"
        Me.lblBranchName.Size = New System.Drawing.Size(186, 13)
        Me.lblBranchName.TabIndex = 5
        '
        'lblCustomerName
        '
        Me.lblCustomerName.Font = New System.Drawing.Font("Tahoma", 8.25!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.lblCustomerName.Location = New System.Drawing.Point(83, 82)
        Me.lblCustomerName.Name = "lblCustomerName"
        Me.lblCustomerName.Size = New System.Drawing.Size(186, 13)
        Me.lblCustomerName.TabIndex = 5
        '
        'cmbCustomerID
        '
        Me.cmbCustomerID.BackColor = System.Drawing.Color.FromArgb(CType(CType(191, Byte), Integer), CType(CType(227, Byte), Integer), CType(CType(247, Byte), Integer))
        Me.cmbCustomerID.FormattingEnabled = True
        Me.cmbCustomerID.Location = New System.Drawing.Point(83, 57)
        Me.cmbCustomerID.Name = "cmbCustomerID"
        Me.cmbCustomerID.Size = New System.Drawing.Size(186, 21)
        Me.cmbCustomerID.TabIndex = 3
        '
        'ofdImageFile
        '
        Me.ofdImageFile.FileName = "OpenFileDialog1"
        '
        'c1fgLimitRequest
        '
        Me.c1fgLimitRequest.AllowEditing = False
        Me.c1fgLimitRequest.AutoSearch = C1.Win.C1FlexGrid.AutoSearchEnum.FromCursor
        Me.c1fgLimitRequest.ColumnInfo = "14,0,0,0,0,90,Columns:"
        Me.c1fgLimitRequest.ContextMenuStrip = Me.cmuSave
        Me.c1fgLimitRequest.FocusRect = C1.Win.C1FlexGrid.FocusRectEnum.Solid
        Me.c1fgLimitRequest.Location = New System.Drawing.Point(2, 213)
        Me.c1fgLimitRequest.Name = "c1fgLimitRequest"
        Me.c1fgLimitRequest.Rows.Count = 1
        Me.c1fgLimitRequest.Rows.DefaultSize = 18
        Me.c1fgLimitRequest.ShowButtons = C1.Win.C1FlexGrid.ShowButtonsEnum.Always
        Me.c1fgLimitRequest.ShowSort = False
        Me.c1fgLimitRequest.Size = New System.Drawing.Size(830, 187)
        Me.c1fgLimitRequest.Styles = New C1.Win.C1FlexGrid.CellStyleCollection(resources.GetString("c1fgLimitRequest.Styles"))
        Me.c1fgLimitRequest.TabIndex = 1
        '
        'cmuSave
        '
        Me.cmuSave.Items.AddRange(New System.Windows.Forms.ToolStripItem() {Me.mnuSaveAsExcel})
        Me.cmuSave.Name = "cmuSave"
        Me.cmuSave.Size = New System.Drawing.Size(153, 26)
        '
        'mnuSaveAsExcel
        '
        Me.mnuSaveAsExcel.Name = "mnuSaveAsExcel"
        Me.mnuSaveAsExcel.Size = New System.Drawing.Size(152, 22)
        Me.mnuSaveAsExcel.Text = "Save As Excel"
        '
        'mnuPrevious
        '
        Me.mnuPrevious.Name = "mnuPrevious"
        Me.mnuPrevious.ShortcutKeys = CType((System.Windows.Forms.Keys.Control Or System.Windows.Forms.Keys.P), System.Windows.Forms.Keys)
        Me.mnuPrevious.Size = New System.Drawing.Size(164, 22)
        Me.mnuPrevious.Text = "Previous"
        Me.mnuPrevious.Visible = False
        '
        'mnuNext
        '
        Me.mnuNext.Name = "mnuNext"
        Me.mnuNext.ShortcutKeys = CType((System.Windows.Forms.Keys.Control Or System.Windows.Forms.Keys.N), System.Windows.Forms.Keys)
        Me.mnuNext.Size = New System.Drawing.Size(164, 22)
        Me.mnuNext.Text = "Next"
        Me.mnuNext.Visible = False
        '
        'mnuFind
        '
        Me.mnuFind.Name = "mnuFind"
        Me.mnuFind.ShortcutKeys = CType((System.Windows.Forms.Keys.Control Or System.Windows.Forms.Keys.F), System.Windows.Forms.Keys)
        Me.mnuFind.Size = New System.Drawing.Size(164, 22)
        Me.mnuFind.Text = "Find"
        Me.mnuFind.Visible = False
        '
        'cmnuFind
        '
        Me.cmnuFind.Items.AddRange(New System.Windows.Forms.ToolStripItem() {Me.mnuFind, Me.mnuNext, Me.mnuPrevious})
        Me.cmnuFind.Name = "cmnuFind"
        Me.cmnuFind.Size = New System.Drawing.Size(165, 70)
        '
        'btnSave2Excel
        '
        Me.btnSave2Excel.BackColor = System.Drawing.Color.FromArgb(CType(CType(190, Byte), Integer), CType(CType(211, Byte), Integer), CType(CType(212, Byte), Integer))
        Me.btnSave2Excel.Location = New System.Drawing.Point(660, 414)
        Me.btnSave2Excel.Name = "btnSave2Excel"
        Me.btnSave2Excel.Size = New System.Drawing.Size(55, 23)
        Me.btnSave2Excel.TabIndex = 5
        Me.btnSave2Excel.Text = "2Excel"
        Me.btnSave2Excel.UseVisualStyleBackColor = False
        '
        'tmrSrvrTime
        '
        Me.tmrSrvrTime.Enabled = True
        '
        'btnClose
        '
        Me.btnClose.BackColor = System.Drawing.Color.FromArgb(CType(CType(190, Byte), Integer), CType(CType(211, Byte), Integer), CType(CType(212, Byte), Integer))
        Me.btnClose.Location = New System.Drawing.Point(777, 414)
        Me.btnClose.Name = "btnClose"
        Me.btnClose.Size = New System.Drawing.Size(55, 23)
        Me.btnClose.TabIndex = 7
        Me.btnClose.Text = "Close"
        Me.btnClose.UseVisualStyleBackColor = False
        '
        'frmWithdrawlfrmDP
        '
        Me.AcceptButton = Me.btnSave
        Me.AutoScaleDimensions = New System.Drawing.SizeF(6.0!, 13.0!)
        Me.AutoScaleMode = System.Windows.Forms.AutoScaleMode.Font
        Me.BackColor = System.Drawing.Color.Azure
        Me.ClientSize = New System.Drawing.Size(840, 450)
        Me.Controls.Add(Me.btnClose)
        Me.Controls.Add(Me.btnSave2Excel)
        Me.Controls.Add(Me.pnlControls)
        Me.Controls.Add(Me.c1fgLimitRequest)
        Me.Controls.Add(Me.lblWait)
        Me.Controls.Add(Me.btnSave)
        Me.Controls.Add(Me.btnNew)
        Me.Font = New System.Drawing.Font("Tahoma", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.FormBorderStyle = System.Windows.Forms.FormBorderStyle.FixedSingle
        Me.KeyPreview = True
        Me.MaximizeBox = False
        Me.Name = "frmWithdrawlfrmDP"
        Me.Text = "Payout Request"
        Me.grpBankDetails.ResumeLayout(False)
        Me.grpBankDetails.PerformLayout()
        Me.grpReqType.ResumeLayout(False)
        Me.grpReqType.PerformLayout()
        Me.pnlControls.ResumeLayout(False)
        Me.pnlControls.PerformLayout()
        Me.grpCustomerDetails.ResumeLayout(False)
        Me.grpCustomerDetails.PerformLayout()
        CType(Me.c1fgLimitRequest, System.ComponentModel.ISupportInitialize).EndInit()
        Me.cmuSave.ResumeLayout(False)
        Me.cmnuFind.ResumeLayout(False)
        Me.ResumeLayout(False)
        Me.PerformLayout()

    End Sub
End Class
End Namespace
