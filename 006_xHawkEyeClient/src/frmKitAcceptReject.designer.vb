Namespace xHawkEyeClient
Partial Class frmKitAcceptReject
    Inherits System.Windows.Forms.Form

    'NOTE: The following procedure is required by the Windows Form Designer
    'It can be modified using the Windows Form Designer.  
    'Do not modify it using the code editor.
    <System.Diagnostics.DebuggerStepThrough()> _
    Private Sub InitializeComponent()
        Me.components = New System.ComponentModel.Container
        Me.lblStatus = New System.Windows.Forms.Label
        Me.lblDate = New System.Windows.Forms.Label
        Me.lblFaxNo = New System.Windows.Forms.Label
        Me.lblMobNo = New System.Windows.Forms.Label
        Me.xtbPhoneNo3 = New xtb.xtb(Me.components)
        Me.xtbPhoneNo2 = New xtb.xtb(Me.components)
        Me.xtbPhoneNo1 = New xtb.xtb(Me.components)
        Me.xtbSTDCode = New xtb.xtb(Me.components)
        Me.lblPh3 = New System.Windows.Forms.Label
        Me.lblPh2 = New System.Windows.Forms.Label
        Me.lblPh1 = New System.Windows.Forms.Label
        Me.lblSTDCode = New System.Windows.Forms.Label
        Me.lblBDE = New System.Windows.Forms.Label
        Me.lblMA = New System.Windows.Forms.Label
        Me.xtbBDECode = New xtb.xtb(Me.components)
        Me.xtbMACode = New xtb.xtb(Me.components)
        Me.xtbRMCode = New xtb.xtb(Me.components)
        Me.xtbEmail = New xtb.xtb(Me.components)
        Me.lblRM = New System.Windows.Forms.Label
        Me.lblEmail = New System.Windows.Forms.Label
        Me.lblAcc = New System.Windows.Forms.Label
        Me.tbcpDocDetails = New System.Windows.Forms.TabPage
        Me.pnlDocDetails = New System.Windows.Forms.Panel
        Me.btndocDet_NEXT = New System.Windows.Forms.Button
        Me.chkDPKit = New System.Windows.Forms.CheckBox
        Me.chkPartDecl = New System.Windows.Forms.CheckBox
        Me.chk2bnkrs = New System.Windows.Forms.CheckBox
        Me.chkCerReg = New System.Windows.Forms.CheckBox
        Me.chkITR = New System.Windows.Forms.CheckBox
        Me.pnlAddressProof = New System.Windows.Forms.Panel
        Me.chkform18 = New System.Windows.Forms.CheckBox
        Me.chkRationCard = New System.Windows.Forms.CheckBox
        Me.chkNotary = New System.Windows.Forms.CheckBox
        Me.chkElBill = New System.Windows.Forms.CheckBox
        Me.chkPhnBill = New System.Windows.Forms.CheckBox
        Me.ChkBnkPassbooksbmt = New System.Windows.Forms.CheckBox
        Me.chkBnkStmntsbmt = New System.Windows.Forms.CheckBox
        Me.chkDLsbmt = New System.Windows.Forms.CheckBox
        Me.chkVoterCardsbmt = New System.Windows.Forms.CheckBox
        Me.chkPassportSbmt = New System.Windows.Forms.CheckBox
        Me.lblNonIndividual = New System.Windows.Forms.Label
        Me.lblIndividualAcc = New System.Windows.Forms.Label
        Me.chkAddressProof = New System.Windows.Forms.CheckBox
        Me.pnlIdentity = New System.Windows.Forms.Panel
        Me.chkPancard = New System.Windows.Forms.CheckBox
        Me.chkPhotosigned = New System.Windows.Forms.CheckBox
        Me.chkPhotoRequired = New System.Windows.Forms.CheckBox
        Me.xtbPlcDLIss = New xtb.xtb(Me.components)
        Me.xtbDLno = New xtb.xtb(Me.components)
        Me.xtbPlcIssPass = New xtb.xtb(Me.components)
        Me.xtbPassportNo = New xtb.xtb(Me.components)
        Me.xtbPlcVidIss = New xtb.xtb(Me.components)
        Me.xtbVoterIDno = New xtb.xtb(Me.components)
        Me.dtpExpDL = New System.Windows.Forms.DateTimePicker
        Me.dtpIssDL = New System.Windows.Forms.DateTimePicker
        Me.dtpExpPassport = New System.Windows.Forms.DateTimePicker
        Me.dtpIssPassport = New System.Windows.Forms.DateTimePicker
        Me.dtpIssueVid = New System.Windows.Forms.DateTimePicker
        Me.lblDateOfExpDL = New System.Windows.Forms.Label
        Me.lblDateOfIssueDL = New System.Windows.Forms.Label
        Me.lblPlaceOfIssueDL = New System.Windows.Forms.Label
        Me.lblDLno = New System.Windows.Forms.Label
        Me.lblDateOfExpiryPass = New System.Windows.Forms.Label
        Me.lblDateOfIssuePass = New System.Windows.Forms.Label
        Me.lblPlaceOfIssuePass = New System.Windows.Forms.Label
        Me.lblPassportNo = New System.Windows.Forms.Label
        Me.lblDateOfIssueVC = New System.Windows.Forms.Label
        Me.lblPlaceOfIssue = New System.Windows.Forms.Label
        Me.lblVoterIdNo = New System.Windows.Forms.Label
        Me.chkDrivingLicence = New System.Windows.Forms.CheckBox
        Me.chkPassport = New System.Windows.Forms.CheckBox
        Me.chkVoterID = New System.Windows.Forms.CheckBox
        Me.btnPrevious = New System.Windows.Forms.Button
        Me.chkHUF = New System.Windows.Forms.CheckBox
        Me.chkPartner = New System.Windows.Forms.CheckBox
        Me.chkResolution = New System.Windows.Forms.CheckBox
        Me.chkList = New System.Windows.Forms.CheckBox
        Me.chkNetworth = New System.Windows.Forms.CheckBox
        Me.chkShareHolders = New System.Windows.Forms.CheckBox
        Me.chkAnnualRpt = New System.Windows.Forms.CheckBox
        Me.chkForm32 = New System.Windows.Forms.CheckBox
        Me.chkMemo = New System.Windows.Forms.CheckBox
        Me.lblParCorpHuf = New System.Windows.Forms.Label
        Me.lblCompCorp = New System.Windows.Forms.Label
        Me.xtbCDSL = New xtb.xtb(Me.components)
        Me.xtbDPID = New xtb.xtb(Me.components)
        Me.xtbClientID = New xtb.xtb(Me.components)
        Me.lblDetails = New System.Windows.Forms.Label
        Me.chkCDSL = New System.Windows.Forms.CheckBox
        Me.lblDPID = New System.Windows.Forms.Label
        Me.lblClentID = New System.Windows.Forms.Label
        Me.chkNSDL = New System.Windows.Forms.CheckBox
        Me.radDpHldgStmnt = New System.Windows.Forms.RadioButton
        Me.radDPSlip = New System.Windows.Forms.RadioButton
        Me.radClientMaster = New System.Windows.Forms.RadioButton
        Me.chkDeclaration = New System.Windows.Forms.CheckBox
        Me.chkDPproof = New System.Windows.Forms.CheckBox
        Me.LblAccountType = New System.Windows.Forms.Label
        Me.chkNmdChq = New System.Windows.Forms.CheckBox
        Me.xtbAmountC = New xtb.xtb(Me.components)
        Me.xtbChqNoC = New xtb.xtb(Me.components)
        Me.xtbBankAccNoC = New xtb.xtb(Me.components)
        Me.dtpIssDateC = New System.Windows.Forms.DateTimePicker
        Me.lblIssDC = New System.Windows.Forms.Label
        Me.cmbBankNameC = New System.Windows.Forms.ComboBox
        Me.lblAmtC = New System.Windows.Forms.Label
        Me.lblChqC = New System.Windows.Forms.Label
        Me.lblBnkAccNC = New System.Windows.Forms.Label
        Me.lblBnkNC = New System.Windows.Forms.Label
        Me.chkChequeDetailC = New System.Windows.Forms.CheckBox
        Me.chkUniCommodities = New System.Windows.Forms.CheckBox
        Me.cmbBnkName = New System.Windows.Forms.ComboBox
        Me.xtbAmount = New xtb.xtb(Me.components)
        Me.xtbChequeNo = New xtb.xtb(Me.components)
        Me.xtbBankAccno = New xtb.xtb(Me.components)
        Me.xtbBnkAccNo = New xtb.xtb(Me.components)
        Me.dtpChqIss = New System.Windows.Forms.DateTimePicker
        Me.lblChqIssDt = New System.Windows.Forms.Label
        Me.cmbbankName = New System.Windows.Forms.ComboBox
        Me.lblAmount = New System.Windows.Forms.Label
        Me.lblChequeNo = New System.Windows.Forms.Label
        Me.lblBankacno = New System.Windows.Forms.Label
        Me.lblBankNm = New System.Windows.Forms.Label
        Me.lblDiffCheque = New System.Windows.Forms.Label
        Me.lblBankName = New System.Windows.Forms.Label
        Me.lblBnkAccNo = New System.Windows.Forms.Label
        Me.cmbAccTyp = New System.Windows.Forms.ComboBox
        Me.lblAccountTyp = New System.Windows.Forms.Label
        Me.chkUniconCheque = New System.Windows.Forms.CheckBox
        Me.chkBnkStatement = New System.Windows.Forms.CheckBox
        Me.chkBnkPass = New System.Windows.Forms.CheckBox
        Me.chkChequeDetail = New System.Windows.Forms.CheckBox
        Me.chkBankProof = New System.Windows.Forms.CheckBox
        Me.lblAddr1 = New System.Windows.Forms.Label
        Me.lblSelect = New System.Windows.Forms.Label
        Me.lblMandat = New System.Windows.Forms.Label
        Me.cmbState = New System.Windows.Forms.ComboBox
        Me.xtbCity = New xtb.xtb(Me.components)
        Me.xtbAddress3 = New xtb.xtb(Me.components)
        Me.tbcKitTransaction = New System.Windows.Forms.TabControl
        Me.tabMain = New System.Windows.Forms.TabPage
        Me.lblKiType = New System.Windows.Forms.Label
        Me.grpKitType = New System.Windows.Forms.GroupBox
        Me.chkDPM = New System.Windows.Forms.CheckBox
        Me.chkCommodity = New System.Windows.Forms.CheckBox
        Me.chkEquity = New System.Windows.Forms.CheckBox
        Me.grpAccType = New System.Windows.Forms.GroupBox
        Me.radProp = New System.Windows.Forms.RadioButton
        Me.radAccHUF = New System.Windows.Forms.RadioButton
        Me.radAccCorpComp = New System.Windows.Forms.RadioButton
        Me.radAccPartnerShip = New System.Windows.Forms.RadioButton
        Me.radAccIndividual = New System.Windows.Forms.RadioButton
        Me.lblAcctyp = New System.Windows.Forms.Label
        Me.btnNext = New System.Windows.Forms.Button
        Me.tbcpClientDetails = New System.Windows.Forms.TabPage
        Me.btnNextCD = New System.Windows.Forms.Button
        Me.btnTab = New System.Windows.Forms.Button
        Me.grpAccForm = New System.Windows.Forms.GroupBox
        Me.lblAccTypDetails = New System.Windows.Forms.Label
        Me.xtbPanNo = New xtb.xtb(Me.components)
        Me.lblPanNo = New System.Windows.Forms.Label
        Me.grpRej = New System.Windows.Forms.GroupBox
        Me.chkRejCm = New System.Windows.Forms.CheckBox
        Me.chkRejEq = New System.Windows.Forms.CheckBox
        Me.grpAppr = New System.Windows.Forms.GroupBox
        Me.chkApprCm = New System.Windows.Forms.CheckBox
        Me.chkApprEq = New System.Windows.Forms.CheckBox
        Me.lblCKitNo = New System.Windows.Forms.Label
        Me.lblBranchCode = New System.Windows.Forms.Label
        Me.lblEKitNo = New System.Windows.Forms.Label
        Me.xtbCKitNo = New xtb.xtb(Me.components)
        Me.xtbEKitNo = New xtb.xtb(Me.components)
        Me.btnEdit = New System.Windows.Forms.Button
        Me.lblCommodity = New System.Windows.Forms.Label
        Me.lblEquity = New System.Windows.Forms.Label
        Me.lblLName = New System.Windows.Forms.Label
        Me.lblMName = New System.Windows.Forms.Label
        Me.lblFirstName = New System.Windows.Forms.Label
        Me.xtbLastName = New xtb.xtb(Me.components)
        Me.xtbMiddleName = New xtb.xtb(Me.components)
        Me.lblInitials = New System.Windows.Forms.Label
        Me.cmbInitials = New System.Windows.Forms.ComboBox
        Me.xtbFirstName = New xtb.xtb(Me.components)
        Me.lblClientName = New System.Windows.Forms.Label
        Me.btnView = New System.Windows.Forms.Button
        Me.xtbRefNo = New xtb.xtb(Me.components)
        Me.lblRefNo = New System.Windows.Forms.Label
        Me.xtbPinCode = New xtb.xtb(Me.components)
        Me.grpStatus = New System.Windows.Forms.GroupBox
        Me.radOffline = New System.Windows.Forms.RadioButton
        Me.radOnline = New System.Windows.Forms.RadioButton
        Me.dtpDate = New System.Windows.Forms.DateTimePicker
        Me.Panel1 = New System.Windows.Forms.Panel
        Me.xtbAddress2 = New xtb.xtb(Me.components)
        Me.xtbAddress1 = New xtb.xtb(Me.components)
        Me.xtbFaxNo = New xtb.xtb(Me.components)
        Me.xtbMobNo = New xtb.xtb(Me.components)
        Me.lblPin = New System.Windows.Forms.Label
        Me.lblState = New System.Windows.Forms.Label
        Me.lblCity = New System.Windows.Forms.Label
        Me.lblAddr3 = New System.Windows.Forms.Label
        Me.lblAddr2 = New System.Windows.Forms.Label
        Me.tbClientBankDetails = New System.Windows.Forms.TabPage
        Me.btnBank_Previous = New System.Windows.Forms.Button
        Me.GroupBox2 = New System.Windows.Forms.GroupBox
        Me.grpBankDetails_Comm = New System.Windows.Forms.GroupBox
        Me.cmbCompAccNo_Com = New System.Windows.Forms.ComboBox
        Me.cmbCompDetails_Com = New System.Windows.Forms.ComboBox
        Me.Label37 = New System.Windows.Forms.Label
        Me.Label38 = New System.Windows.Forms.Label
        Me.grpBankDetails_Equity = New System.Windows.Forms.GroupBox
        Me.cmbCompAccNo_Eq = New System.Windows.Forms.ComboBox
        Me.cmbCompDetails_eq = New System.Windows.Forms.ComboBox
        Me.Label7 = New System.Windows.Forms.Label
        Me.Label25 = New System.Windows.Forms.Label
        Me.tbcpRejectionReasons = New System.Windows.Forms.TabPage
        Me.xtbCommentsC = New xtb.xtb(Me.components)
        Me.chklstRejectC = New System.Windows.Forms.CheckedListBox
        Me.lblCommentsC = New System.Windows.Forms.Label
        Me.lblCriteriaRejection = New System.Windows.Forms.Label
        Me.Label3 = New System.Windows.Forms.Label
        Me.xtbComments = New xtb.xtb(Me.components)
        Me.chklstReject = New System.Windows.Forms.CheckedListBox
        Me.lblComments = New System.Windows.Forms.Label
        Me.lblRejectionReason = New System.Windows.Forms.Label
        Me.lblCriteriaForRejection = New System.Windows.Forms.Label
        Me.tbScans = New System.Windows.Forms.TabPage
        Me.btnUpdate = New System.Windows.Forms.Button
        Me.cfgScans = New C1.Win.C1FlexGrid.C1FlexGrid
        Me.btnApprove = New System.Windows.Forms.Button
        Me.btnReject = New System.Windows.Forms.Button
        Me.btnClose = New System.Windows.Forms.Button
        Me.btnAppRej = New System.Windows.Forms.Button
        Me.C1FlexGrid1 = New C1.Win.C1FlexGrid.C1FlexGrid
        Me.tbcpDocDetails.SuspendLayout()
        Me.pnlDocDetails.SuspendLayout()
        Me.pnlAddressProof.SuspendLayout()
        Me.pnlIdentity.SuspendLayout()
        Me.tbcKitTransaction.SuspendLayout()
        Me.tabMain.SuspendLayout()
        Me.grpKitType.SuspendLayout()
        Me.grpAccType.SuspendLayout()
        Me.tbcpClientDetails.SuspendLayout()
        Me.grpAccForm.SuspendLayout()
        Me.grpRej.SuspendLayout()
        Me.grpAppr.SuspendLayout()
        Me.grpStatus.SuspendLayout()
        Me.tbClientBankDetails.SuspendLayout()
        Me.GroupBox2.SuspendLayout()
        Me.grpBankDetails_Comm.SuspendLayout()
        Me.grpBankDetails_Equity.SuspendLayout()
        Me.tbcpRejectionReasons.SuspendLayout()
        Me.tbScans.SuspendLayout()
        CType(Me.cfgScans, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.C1FlexGrid1, System.ComponentModel.ISupportInitialize).BeginInit()
        Me.SuspendLayout()
        '
        'lblStatus
        '
        Me.lblStatus.AutoSize = True
        Me.lblStatus.Font = New System.Drawing.Font("Tahoma", 8.25!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.lblStatus.Location = New System.Drawing.Point(318, 219)
        Me.lblStatus.Name = "lblStatus"
        Me.lblStatus.Size = New System.Drawing.Size(79, 13)
        Me.lblStatus.TabIndex = 48
        Me.lblStatus.Text = "Client Status"
        '
        'lblDate
        '
        Me.lblDate.AutoSize = True
        Me.lblDate.Font = New System.Drawing.Font("Tahoma", 8.25!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.lblDate.Location = New System.Drawing.Point(271, 183)
        Me.lblDate.Name = "lblDate"
        Me.lblDate.Size = New System.Drawing.Size(129, 13)
        Me.lblDate.TabIndex = 46
        Me.lblDate.Text = "Date of Incorporation"
        '
        'lblFaxNo
        '
        Me.lblFaxNo.AutoSize = True
        Me.lblFaxNo.Font = New System.Drawing.Font("Tahoma", 8.25!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.lblFaxNo.Location = New System.Drawing.Point(325, 150)
        Me.lblFaxNo.Name = "lblFaxNo"
        Me.lblFaxNo.Size = New System.Drawing.Size(47, 13)
        Me.lblFaxNo.TabIndex = 44
        Me.lblFaxNo.Text = "Fax No."
        '
        'lblMobNo
        '
        Me.lblMobNo.AutoSize = True
        Me.lblMobNo.Font = New System.Drawing.Font("Tahoma", 8.25!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.lblMobNo.Location = New System.Drawing.Point(325, 121)
        Me.lblMobNo.Name = "lblMobNo"
        Me.lblMobNo.Size = New System.Drawing.Size(64, 13)
        Me.lblMobNo.TabIndex = 42
        Me.lblMobNo.Text = "Mobile No."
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
        Me.xtbPhoneNo3.CaseType = xtb.xtb.eCaseType.LowerCase
        Me.xtbPhoneNo3.DataType = xtb.xtb.eDataType.NumericType
        Me.xtbPhoneNo3.DateMask = "dd-MMM-yyyy"
        Me.xtbPhoneNo3.DecimalPlaces = CType(0, Short)
        Me.xtbPhoneNo3.DefaultText = ""
        Me.xtbPhoneNo3.DisabledColor = System.Drawing.Color.FromArgb(CType(CType(221, Byte), Integer), CType(CType(221, Byte), Integer), CType(CType(221, Byte), Integer))
        Me.xtbPhoneNo3.Editable = True
        Me.xtbPhoneNo3.FieldName = ""
        Me.xtbPhoneNo3.Font = New System.Drawing.Font("Tahoma", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.xtbPhoneNo3.ForeColor = System.Drawing.Color.Gray
        Me.xtbPhoneNo3.GotFocusColor = System.Drawing.Color.FromArgb(CType(CType(192, Byte), Integer), CType(CType(255, Byte), Integer), CType(CType(255, Byte), Integer))
        Me.xtbPhoneNo3.Location = New System.Drawing.Point(116, 486)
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
        Me.xtbPhoneNo3.Size = New System.Drawing.Size(150, 21)
        Me.xtbPhoneNo3.TabIndex = 41
        Me.xtbPhoneNo3.TabOnReturnKey = True
        Me.xtbPhoneNo3.TextAlign = System.Windows.Forms.HorizontalAlignment.Right
        Me.xtbPhoneNo3.ValidData = True
        Me.xtbPhoneNo3.ValidKeys = ""
        Me.xtbPhoneNo3.ValidKeysData = Nothing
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
        Me.xtbPhoneNo2.CaseType = xtb.xtb.eCaseType.LowerCase
        Me.xtbPhoneNo2.DataType = xtb.xtb.eDataType.NumericType
        Me.xtbPhoneNo2.DateMask = "dd-MMM-yyyy"
        Me.xtbPhoneNo2.DecimalPlaces = CType(0, Short)
        Me.xtbPhoneNo2.DefaultText = ""
        Me.xtbPhoneNo2.DisabledColor = System.Drawing.Color.FromArgb(CType(CType(221, Byte), Integer), CType(CType(221, Byte), Integer), CType(CType(221, Byte), Integer))
        Me.xtbPhoneNo2.Editable = True
        Me.xtbPhoneNo2.FieldName = ""
        Me.xtbPhoneNo2.Font = New System.Drawing.Font("Tahoma", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.xtbPhoneNo2.ForeColor = System.Drawing.Color.Gray
        Me.xtbPhoneNo2.GotFocusColor = System.Drawing.Color.FromArgb(CType(CType(192, Byte), Integer), CType(CType(255, Byte), Integer), CType(CType(255, Byte), Integer))
        Me.xtbPhoneNo2.Location = New System.Drawing.Point(115, 457)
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
        Me.xtbPhoneNo2.Size = New System.Drawing.Size(150, 21)
        Me.xtbPhoneNo2.TabIndex = 39
        Me.xtbPhoneNo2.TabOnReturnKey = True
        Me.xtbPhoneNo2.TextAlign = System.Windows.Forms.HorizontalAlignment.Right
        Me.xtbPhoneNo2.ValidData = True
        Me.xtbPhoneNo2.ValidKeys = ""
        Me.xtbPhoneNo2.ValidKeysData = Nothing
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
        Me.xtbPhoneNo1.CaseType = xtb.xtb.eCaseType.LowerCase
        Me.xtbPhoneNo1.DataType = xtb.xtb.eDataType.NumericType
        Me.xtbPhoneNo1.DateMask = "dd-MMM-yyyy"
        Me.xtbPhoneNo1.DecimalPlaces = CType(0, Short)
        Me.xtbPhoneNo1.DefaultText = ""
        Me.xtbPhoneNo1.DisabledColor = System.Drawing.Color.FromArgb(CType(CType(221, Byte), Integer), CType(CType(221, Byte), Integer), CType(CType(221, Byte), Integer))
        Me.xtbPhoneNo1.Editable = True
        Me.xtbPhoneNo1.FieldName = ""
        Me.xtbPhoneNo1.Font = New System.Drawing.Font("Tahoma", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.xtbPhoneNo1.ForeColor = System.Drawing.Color.Gray
        Me.xtbPhoneNo1.GotFocusColor = System.Drawing.Color.FromArgb(CType(CType(192, Byte), Integer), CType(CType(255, Byte), Integer), CType(CType(255, Byte), Integer))
        Me.xtbPhoneNo1.Location = New System.Drawing.Point(116, 428)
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
        Me.xtbPhoneNo1.Size = New System.Drawing.Size(150, 21)
        Me.xtbPhoneNo1.TabIndex = 37
        Me.xtbPhoneNo1.TabOnReturnKey = True
        Me.xtbPhoneNo1.TextAlign = System.Windows.Forms.HorizontalAlignment.Right
        Me.xtbPhoneNo1.ValidData = True
        Me.xtbPhoneNo1.ValidKeys = ""
        Me.xtbPhoneNo1.ValidKeysData = Nothing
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
        Me.xtbSTDCode.CaseType = xtb.xtb.eCaseType.LowerCase
        Me.xtbSTDCode.DataType = xtb.xtb.eDataType.NumericType
        Me.xtbSTDCode.DateMask = "dd-MMM-yyyy"
        Me.xtbSTDCode.DecimalPlaces = CType(0, Short)
        Me.xtbSTDCode.DefaultText = ""
        Me.xtbSTDCode.DisabledColor = System.Drawing.Color.FromArgb(CType(CType(221, Byte), Integer), CType(CType(221, Byte), Integer), CType(CType(221, Byte), Integer))
        Me.xtbSTDCode.Editable = True
        Me.xtbSTDCode.FieldName = ""
        Me.xtbSTDCode.Font = New System.Drawing.Font("Tahoma", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.xtbSTDCode.ForeColor = System.Drawing.Color.Gray
        Me.xtbSTDCode.GotFocusColor = System.Drawing.Color.FromArgb(CType(CType(192, Byte), Integer), CType(CType(255, Byte), Integer), CType(CType(255, Byte), Integer))
        Me.xtbSTDCode.Location = New System.Drawing.Point(116, 399)
        Me.xtbSTDCode.LockedColor = System.Drawing.Color.FromArgb(CType(CType(190, Byte), Integer), CType(CType(222, Byte), Integer), CType(CType(223, Byte), Integer))
        Me.xtbSTDCode.LockedForeColor = System.Drawing.Color.FromArgb(CType(CType(0, Byte), Integer), CType(CType(0, Byte), Integer), CType(CType(255, Byte), Integer))
        Me.xtbSTDCode.LostFocusColor = System.Drawing.Color.FromArgb(CType(CType(220, Byte), Integer), CType(CType(240, Byte), Integer), CType(CType(255, Byte), Integer))
        Me.xtbSTDCode.MaintainState = True
        Me.xtbSTDCode.MaxLength = 5
        Me.xtbSTDCode.MustFillColor = System.Drawing.Color.FromArgb(CType(CType(191, Byte), Integer), CType(CType(227, Byte), Integer), CType(CType(247, Byte), Integer))
        Me.xtbSTDCode.Name = "xtbSTDCode"
        Me.xtbSTDCode.Persist = False
        Me.xtbSTDCode.RangeMax = 0
        Me.xtbSTDCode.RangeMin = 0
        Me.xtbSTDCode.Required = False
        Me.xtbSTDCode.SaveData = True
        Me.xtbSTDCode.Size = New System.Drawing.Size(150, 21)
        Me.xtbSTDCode.TabIndex = 35
        Me.xtbSTDCode.TabOnReturnKey = True
        Me.xtbSTDCode.TextAlign = System.Windows.Forms.HorizontalAlignment.Right
        Me.xtbSTDCode.ValidData = True
        Me.xtbSTDCode.ValidKeys = ""
        Me.xtbSTDCode.ValidKeysData = Nothing
        '
        'lblPh3
        '
        Me.lblPh3.AutoSize = True
        Me.lblPh3.Font = New System.Drawing.Font("Tahoma", 8.25!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.lblPh3.Location = New System.Drawing.Point(11, 486)
        Me.lblPh3.Name = "lblPh3"
        Me.lblPh3.Size = New System.Drawing.Size(69, 13)
        Me.lblPh3.TabIndex = 40
        Me.lblPh3.Text = "Phone No.3"
        '
        'lblPh2
        '
        Me.lblPh2.AutoSize = True
        Me.lblPh2.Font = New System.Drawing.Font("Tahoma", 8.25!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.lblPh2.Location = New System.Drawing.Point(10, 457)
        Me.lblPh2.Name = "lblPh2"
        Me.lblPh2.Size = New System.Drawing.Size(69, 13)
        Me.lblPh2.TabIndex = 38
        Me.lblPh2.Text = "Phone No.2"
        '
        'lblPh1
        '
        Me.lblPh1.AutoSize = True
        Me.lblPh1.Font = New System.Drawing.Font("Tahoma", 8.25!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.lblPh1.Location = New System.Drawing.Point(10, 428)
        Me.lblPh1.Name = "lblPh1"
        Me.lblPh1.Size = New System.Drawing.Size(69, 13)
        Me.lblPh1.TabIndex = 36
        Me.lblPh1.Text = "Phone No.1"
        '
        'lblSTDCode
        '
        Me.lblSTDCode.AutoSize = True
        Me.lblSTDCode.Font = New System.Drawing.Font("Tahoma", 8.25!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.lblSTDCode.Location = New System.Drawing.Point(10, 399)
        Me.lblSTDCode.Name = "lblSTDCode"
        Me.lblSTDCode.Size = New System.Drawing.Size(60, 13)
        Me.lblSTDCode.TabIndex = 34
        Me.lblSTDCode.Text = "STD Code"
        '
        'lblBDE
        '
        Me.lblBDE.AutoSize = True
        Me.lblBDE.Font = New System.Drawing.Font("Tahoma", 8.25!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.lblBDE.Location = New System.Drawing.Point(10, 371)
        Me.lblBDE.Name = "lblBDE"
        Me.lblBDE.Size = New System.Drawing.Size(59, 13)
        Me.lblBDE.TabIndex = 32
        Me.lblBDE.Text = "BDE Code"
        '
        'lblMA
        '
        Me.lblMA.AutoSize = True
        Me.lblMA.Font = New System.Drawing.Font("Tahoma", 8.25!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.lblMA.Location = New System.Drawing.Point(11, 342)
        Me.lblMA.Name = "lblMA"
        Me.lblMA.Size = New System.Drawing.Size(56, 13)
        Me.lblMA.TabIndex = 30
        Me.lblMA.Text = "MA Code"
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
        Me.xtbBDECode.CaseType = xtb.xtb.eCaseType.UpperCase
        Me.xtbBDECode.DataType = xtb.xtb.eDataType.AlphaNumericType
        Me.xtbBDECode.DateMask = "dd-MMM-yyyy"
        Me.xtbBDECode.DecimalPlaces = CType(0, Short)
        Me.xtbBDECode.DefaultText = ""
        Me.xtbBDECode.DisabledColor = System.Drawing.Color.FromArgb(CType(CType(221, Byte), Integer), CType(CType(221, Byte), Integer), CType(CType(221, Byte), Integer))
        Me.xtbBDECode.Editable = True
        Me.xtbBDECode.FieldName = ""
        Me.xtbBDECode.Font = New System.Drawing.Font("Tahoma", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.xtbBDECode.ForeColor = System.Drawing.Color.Gray
        Me.xtbBDECode.GotFocusColor = System.Drawing.Color.FromArgb(CType(CType(192, Byte), Integer), CType(CType(255, Byte), Integer), CType(CType(255, Byte), Integer))
        Me.xtbBDECode.Location = New System.Drawing.Point(116, 371)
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
        Me.xtbBDECode.Size = New System.Drawing.Size(150, 21)
        Me.xtbBDECode.TabIndex = 33
        Me.xtbBDECode.TabOnReturnKey = True
        Me.xtbBDECode.ValidData = True
        Me.xtbBDECode.ValidKeys = ""
        Me.xtbBDECode.ValidKeysData = Nothing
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
        Me.xtbMACode.CaseType = xtb.xtb.eCaseType.UpperCase
        Me.xtbMACode.DataType = xtb.xtb.eDataType.AlphaNumericType
        Me.xtbMACode.DateMask = "dd-MMM-yyyy"
        Me.xtbMACode.DecimalPlaces = CType(0, Short)
        Me.xtbMACode.DefaultText = ""
        Me.xtbMACode.DisabledColor = System.Drawing.Color.FromArgb(CType(CType(221, Byte), Integer), CType(CType(221, Byte), Integer), CType(CType(221, Byte), Integer))
        Me.xtbMACode.Editable = True
        Me.xtbMACode.FieldName = ""
        Me.xtbMACode.Font = New System.Drawing.Font("Tahoma", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.xtbMACode.ForeColor = System.Drawing.Color.Gray
        Me.xtbMACode.GotFocusColor = System.Drawing.Color.FromArgb(CType(CType(192, Byte), Integer), CType(CType(255, Byte), Integer), CType(CType(255, Byte), Integer))
        Me.xtbMACode.Location = New System.Drawing.Point(116, 342)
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
        Me.xtbMACode.Size = New System.Drawing.Size(150, 21)
        Me.xtbMACode.TabIndex = 31
        Me.xtbMACode.TabOnReturnKey = True
        Me.xtbMACode.ValidData = True
        Me.xtbMACode.ValidKeys = ""
        Me.xtbMACode.ValidKeysData = Nothing
        '
        'xtbRMCode
        '
        Me.xtbRMCode.Alignment = 0
        Me.xtbRMCode.AllowNegative = False
        Me.xtbRMCode.AllowSpaces = True
        Me.xtbRMCode.AllowSplChars = False
        Me.xtbRMCode.Appearance = 0
        Me.xtbRMCode.AssocCtl = ""
        Me.xtbRMCode.BackColor = System.Drawing.Color.FromArgb(CType(CType(191, Byte), Integer), CType(CType(227, Byte), Integer), CType(CType(247, Byte), Integer))
        Me.xtbRMCode.BorderStyle1 = 1
        Me.xtbRMCode.CaseType = xtb.xtb.eCaseType.UpperCase
        Me.xtbRMCode.DataType = xtb.xtb.eDataType.AlphaNumericType
        Me.xtbRMCode.DateMask = "dd-MMM-yyyy"
        Me.xtbRMCode.DecimalPlaces = CType(0, Short)
        Me.xtbRMCode.DefaultText = ""
        Me.xtbRMCode.DisabledColor = System.Drawing.Color.FromArgb(CType(CType(221, Byte), Integer), CType(CType(221, Byte), Integer), CType(CType(221, Byte), Integer))
        Me.xtbRMCode.Editable = True
        Me.xtbRMCode.FieldName = ""
        Me.xtbRMCode.Font = New System.Drawing.Font("Tahoma", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.xtbRMCode.ForeColor = System.Drawing.Color.Gray
        Me.xtbRMCode.GotFocusColor = System.Drawing.Color.FromArgb(CType(CType(192, Byte), Integer), CType(CType(255, Byte), Integer), CType(CType(255, Byte), Integer))
        Me.xtbRMCode.Location = New System.Drawing.Point(116, 313)
        Me.xtbRMCode.LockedColor = System.Drawing.Color.FromArgb(CType(CType(190, Byte), Integer), CType(CType(222, Byte), Integer), CType(CType(223, Byte), Integer))
        Me.xtbRMCode.LockedForeColor = System.Drawing.Color.FromArgb(CType(CType(0, Byte), Integer), CType(CType(0, Byte), Integer), CType(CType(255, Byte), Integer))
        Me.xtbRMCode.LostFocusColor = System.Drawing.Color.FromArgb(CType(CType(220, Byte), Integer), CType(CType(240, Byte), Integer), CType(CType(255, Byte), Integer))
        Me.xtbRMCode.MaintainState = True
        Me.xtbRMCode.MaxLength = 10
        Me.xtbRMCode.MustFillColor = System.Drawing.Color.FromArgb(CType(CType(191, Byte), Integer), CType(CType(227, Byte), Integer), CType(CType(247, Byte), Integer))
        Me.xtbRMCode.Name = "xtbRMCode"
        Me.xtbRMCode.Persist = False
        Me.xtbRMCode.RangeMax = 0
        Me.xtbRMCode.RangeMin = 0
        Me.xtbRMCode.Required = False
        Me.xtbRMCode.SaveData = True
        Me.xtbRMCode.Size = New System.Drawing.Size(150, 21)
        Me.xtbRMCode.TabIndex = 29
        Me.xtbRMCode.TabOnReturnKey = True
        Me.xtbRMCode.ValidData = True
        Me.xtbRMCode.ValidKeys = ""
        Me.xtbRMCode.ValidKeysData = Nothing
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
        Me.xtbEmail.CaseType = xtb.xtb.eCaseType.LowerCase
        Me.xtbEmail.DataType = xtb.xtb.eDataType.EMailType
        Me.xtbEmail.DateMask = "dd-MMM-yyyy"
        Me.xtbEmail.DecimalPlaces = CType(0, Short)
        Me.xtbEmail.DefaultText = ""
        Me.xtbEmail.DisabledColor = System.Drawing.Color.FromArgb(CType(CType(221, Byte), Integer), CType(CType(221, Byte), Integer), CType(CType(221, Byte), Integer))
        Me.xtbEmail.Editable = True
        Me.xtbEmail.FieldName = "Email Id"
        Me.xtbEmail.Font = New System.Drawing.Font("Tahoma", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.xtbEmail.ForeColor = System.Drawing.Color.Gray
        Me.xtbEmail.GotFocusColor = System.Drawing.Color.FromArgb(CType(CType(192, Byte), Integer), CType(CType(255, Byte), Integer), CType(CType(255, Byte), Integer))
        Me.xtbEmail.Location = New System.Drawing.Point(116, 284)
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
        Me.xtbEmail.Size = New System.Drawing.Size(171, 21)
        Me.xtbEmail.TabIndex = 27
        Me.xtbEmail.TabOnReturnKey = True
        Me.xtbEmail.Tag = "*"
        Me.xtbEmail.ValidData = True
        Me.xtbEmail.ValidKeys = ""
        Me.xtbEmail.ValidKeysData = Nothing
        '
        'lblRM
        '
        Me.lblRM.AutoSize = True
        Me.lblRM.Font = New System.Drawing.Font("Tahoma", 8.25!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.lblRM.Location = New System.Drawing.Point(11, 313)
        Me.lblRM.Name = "lblRM"
        Me.lblRM.Size = New System.Drawing.Size(56, 13)
        Me.lblRM.TabIndex = 28
        Me.lblRM.Text = "RM Code"
        '
        'lblEmail
        '
        Me.lblEmail.AutoSize = True
        Me.lblEmail.Font = New System.Drawing.Font("Tahoma", 8.25!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.lblEmail.Location = New System.Drawing.Point(11, 284)
        Me.lblEmail.Name = "lblEmail"
        Me.lblEmail.Size = New System.Drawing.Size(62, 13)
        Me.lblEmail.TabIndex = 26
        Me.lblEmail.Text = "Email-ID*"
        '
        'lblAcc
        '
        Me.lblAcc.AutoSize = True
        Me.lblAcc.Font = New System.Drawing.Font("Tahoma", 11.25!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.lblAcc.ForeColor = System.Drawing.Color.DarkRed
        Me.lblAcc.Location = New System.Drawing.Point(12, 0)
        Me.lblAcc.Name = "lblAcc"
        Me.lblAcc.Size = New System.Drawing.Size(175, 18)
        Me.lblAcc.TabIndex = 0
        Me.lblAcc.Text = "Account Opening Form"
        '
        'tbcpDocDetails
        '
        Me.tbcpDocDetails.Controls.Add(Me.pnlDocDetails)
        Me.tbcpDocDetails.Location = New System.Drawing.Point(4, 22)
        Me.tbcpDocDetails.Name = "tbcpDocDetails"
        Me.tbcpDocDetails.Padding = New System.Windows.Forms.Padding(3)
        Me.tbcpDocDetails.Size = New System.Drawing.Size(870, 588)
        Me.tbcpDocDetails.TabIndex = 1
        Me.tbcpDocDetails.Text = "Document Details"
        Me.tbcpDocDetails.UseVisualStyleBackColor = True
        '
        'pnlDocDetails
        '
        Me.pnlDocDetails.BackColor = System.Drawing.Color.Azure
        Me.pnlDocDetails.Controls.Add(Me.btndocDet_NEXT)
        Me.pnlDocDetails.Controls.Add(Me.chkDPKit)
        Me.pnlDocDetails.Controls.Add(Me.chkPartDecl)
        Me.pnlDocDetails.Controls.Add(Me.chk2bnkrs)
        Me.pnlDocDetails.Controls.Add(Me.chkCerReg)
        Me.pnlDocDetails.Controls.Add(Me.chkITR)
        Me.pnlDocDetails.Controls.Add(Me.pnlAddressProof)
        Me.pnlDocDetails.Controls.Add(Me.pnlIdentity)
        Me.pnlDocDetails.Controls.Add(Me.btnPrevious)
        Me.pnlDocDetails.Controls.Add(Me.chkHUF)
        Me.pnlDocDetails.Controls.Add(Me.chkPartner)
        Me.pnlDocDetails.Controls.Add(Me.chkResolution)
        Me.pnlDocDetails.Controls.Add(Me.chkList)
        Me.pnlDocDetails.Controls.Add(Me.chkNetworth)
        Me.pnlDocDetails.Controls.Add(Me.chkShareHolders)
        Me.pnlDocDetails.Controls.Add(Me.chkAnnualRpt)
        Me.pnlDocDetails.Controls.Add(Me.chkForm32)
        Me.pnlDocDetails.Controls.Add(Me.chkMemo)
        Me.pnlDocDetails.Controls.Add(Me.lblParCorpHuf)
        Me.pnlDocDetails.Controls.Add(Me.lblCompCorp)
        Me.pnlDocDetails.Controls.Add(Me.xtbCDSL)
        Me.pnlDocDetails.Controls.Add(Me.xtbDPID)
        Me.pnlDocDetails.Controls.Add(Me.xtbClientID)
        Me.pnlDocDetails.Controls.Add(Me.lblDetails)
        Me.pnlDocDetails.Controls.Add(Me.chkCDSL)
        Me.pnlDocDetails.Controls.Add(Me.lblDPID)
        Me.pnlDocDetails.Controls.Add(Me.lblClentID)
        Me.pnlDocDetails.Controls.Add(Me.chkNSDL)
        Me.pnlDocDetails.Controls.Add(Me.radDpHldgStmnt)
        Me.pnlDocDetails.Controls.Add(Me.radDPSlip)
        Me.pnlDocDetails.Controls.Add(Me.radClientMaster)
        Me.pnlDocDetails.Controls.Add(Me.chkDeclaration)
        Me.pnlDocDetails.Controls.Add(Me.chkDPproof)
        Me.pnlDocDetails.Controls.Add(Me.LblAccountType)
        Me.pnlDocDetails.Location = New System.Drawing.Point(0, -6)
        Me.pnlDocDetails.Name = "pnlDocDetails"
        Me.pnlDocDetails.Size = New System.Drawing.Size(863, 588)
        Me.pnlDocDetails.TabIndex = 0
        '
        'btndocDet_NEXT
        '
        Me.btndocDet_NEXT.Font = New System.Drawing.Font("Tahoma", 9.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.btndocDet_NEXT.Location = New System.Drawing.Point(786, 527)
        Me.btndocDet_NEXT.Name = "btndocDet_NEXT"
        Me.btndocDet_NEXT.Size = New System.Drawing.Size(75, 23)
        Me.btndocDet_NEXT.TabIndex = 73
        Me.btndocDet_NEXT.Text = "&Next"
        Me.btndocDet_NEXT.UseVisualStyleBackColor = True
        '
        'chkDPKit
        '
        Me.chkDPKit.AutoSize = True
        Me.chkDPKit.Font = New System.Drawing.Font("Tahoma", 8.25!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.chkDPKit.Location = New System.Drawing.Point(1, 174)
        Me.chkDPKit.Name = "chkDPKit"
        Me.chkDPKit.Size = New System.Drawing.Size(76, 30)
        Me.chkDPKit.TabIndex = 36
        Me.chkDPKit.Text = "DP kit " & Global.Microsoft.VisualBasic.ChrW(13) & Global.Microsoft.VisualBasic.ChrW(10) & "enclosed"
        Me.chkDPKit.UseVisualStyleBackColor = True
        '
        'chkPartDecl
        '
        Me.chkPartDecl.AutoSize = True
        Me.chkPartDecl.Font = New System.Drawing.Font("Tahoma", 8.25!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.chkPartDecl.Location = New System.Drawing.Point(354, 404)
        Me.chkPartDecl.Name = "chkPartDecl"
        Me.chkPartDecl.Size = New System.Drawing.Size(319, 17)
        Me.chkPartDecl.TabIndex = 30
        Me.chkPartDecl.Text = "Declaration of  Partnership on letterhead of the firm"
        Me.chkPartDecl.UseVisualStyleBackColor = True
        '
        'chk2bnkrs
        '
        Me.chk2bnkrs.AutoSize = True
        Me.chk2bnkrs.Font = New System.Drawing.Font("Tahoma", 8.25!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.chk2bnkrs.Location = New System.Drawing.Point(354, 420)
        Me.chk2bnkrs.Name = "chk2bnkrs"
        Me.chk2bnkrs.Size = New System.Drawing.Size(444, 17)
        Me.chk2bnkrs.TabIndex = 31
        Me.chk2bnkrs.Text = "Two Bankers verification certified the signatures of authorised signatories"
        Me.chk2bnkrs.UseVisualStyleBackColor = True
        '
        'chkCerReg
        '
        Me.chkCerReg.AutoSize = True
        Me.chkCerReg.Enabled = False
        Me.chkCerReg.Font = New System.Drawing.Font("Tahoma", 8.25!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.chkCerReg.Location = New System.Drawing.Point(354, 388)
        Me.chkCerReg.Name = "chkCerReg"
        Me.chkCerReg.Size = New System.Drawing.Size(326, 17)
        Me.chkCerReg.TabIndex = 29
        Me.chkCerReg.Text = "Certificate of Registration from the Registrar of firms"
        Me.chkCerReg.UseVisualStyleBackColor = True
        Me.chkCerReg.Visible = False
        '
        'chkITR
        '
        Me.chkITR.AutoSize = True
        Me.chkITR.Enabled = False
        Me.chkITR.Font = New System.Drawing.Font("Tahoma", 8.25!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.chkITR.Location = New System.Drawing.Point(354, 372)
        Me.chkITR.Name = "chkITR"
        Me.chkITR.Size = New System.Drawing.Size(130, 17)
        Me.chkITR.TabIndex = 28
        Me.chkITR.Text = "Copy of Latest ITR"
        Me.chkITR.UseVisualStyleBackColor = True
        Me.chkITR.Visible = False
        '
        'pnlAddressProof
        '
        Me.pnlAddressProof.Controls.Add(Me.chkform18)
        Me.pnlAddressProof.Controls.Add(Me.chkRationCard)
        Me.pnlAddressProof.Controls.Add(Me.chkNotary)
        Me.pnlAddressProof.Controls.Add(Me.chkElBill)
        Me.pnlAddressProof.Controls.Add(Me.chkPhnBill)
        Me.pnlAddressProof.Controls.Add(Me.ChkBnkPassbooksbmt)
        Me.pnlAddressProof.Controls.Add(Me.chkBnkStmntsbmt)
        Me.pnlAddressProof.Controls.Add(Me.chkDLsbmt)
        Me.pnlAddressProof.Controls.Add(Me.chkVoterCardsbmt)
        Me.pnlAddressProof.Controls.Add(Me.chkPassportSbmt)
        Me.pnlAddressProof.Controls.Add(Me.lblNonIndividual)
        Me.pnlAddressProof.Controls.Add(Me.lblIndividualAcc)
        Me.pnlAddressProof.Controls.Add(Me.chkAddressProof)
        Me.pnlAddressProof.Location = New System.Drawing.Point(0, 212)
        Me.pnlAddressProof.Name = "pnlAddressProof"
        Me.pnlAddressProof.Size = New System.Drawing.Size(861, 85)
        Me.pnlAddressProof.TabIndex = 16
        '
        'chkform18
        '
        Me.chkform18.AutoSize = True
        Me.chkform18.Enabled = False
        Me.chkform18.Location = New System.Drawing.Point(594, 50)
        Me.chkform18.Name = "chkform18"
        Me.chkform18.Size = New System.Drawing.Size(178, 17)
        Me.chkform18.TabIndex = 11
        Me.chkform18.Text = "Form 18 along with ROC receipt"
        Me.chkform18.UseVisualStyleBackColor = True
        '
        'chkRationCard
        '
        Me.chkRationCard.AutoSize = True
        Me.chkRationCard.Enabled = False
        Me.chkRationCard.Location = New System.Drawing.Point(693, 18)
        Me.chkRationCard.Name = "chkRationCard"
        Me.chkRationCard.Size = New System.Drawing.Size(83, 17)
        Me.chkRationCard.TabIndex = 7
        Me.chkRationCard.Text = "Ration Card"
        Me.chkRationCard.UseVisualStyleBackColor = True
        '
        'chkNotary
        '
        Me.chkNotary.AutoSize = True
        Me.chkNotary.Enabled = False
        Me.chkNotary.Location = New System.Drawing.Point(115, 67)
        Me.chkNotary.Name = "chkNotary"
        Me.chkNotary.Size = New System.Drawing.Size(408, 17)
        Me.chkNotary.TabIndex = 12
        Me.chkNotary.Text = "Notarised/Registered Rent Agreement/Sale deed(Not more than 11 months old)"
        Me.chkNotary.UseVisualStyleBackColor = True
        '
        'chkElBill
        '
        Me.chkElBill.AutoSize = True
        Me.chkElBill.Enabled = False
        Me.chkElBill.Location = New System.Drawing.Point(352, 50)
        Me.chkElBill.Name = "chkElBill"
        Me.chkElBill.Size = New System.Drawing.Size(228, 17)
        Me.chkElBill.TabIndex = 10
        Me.chkElBill.Text = "Electricity Bill(Not more than 2 months old)"
        Me.chkElBill.UseVisualStyleBackColor = True
        '
        'chkPhnBill
        '
        Me.chkPhnBill.AutoSize = True
        Me.chkPhnBill.Enabled = False
        Me.chkPhnBill.Location = New System.Drawing.Point(115, 50)
        Me.chkPhnBill.Name = "chkPhnBill"
        Me.chkPhnBill.Size = New System.Drawing.Size(232, 17)
        Me.chkPhnBill.TabIndex = 9
        Me.chkPhnBill.Text = "Telephone Bill(Not more than 2 months old)"
        Me.chkPhnBill.UseVisualStyleBackColor = True
        '
        'ChkBnkPassbooksbmt
        '
        Me.ChkBnkPassbooksbmt.AutoSize = True
        Me.ChkBnkPassbooksbmt.Enabled = False
        Me.ChkBnkPassbooksbmt.Location = New System.Drawing.Point(594, 18)
        Me.ChkBnkPassbooksbmt.Name = "ChkBnkPassbooksbmt"
        Me.ChkBnkPassbooksbmt.Size = New System.Drawing.Size(97, 17)
        Me.ChkBnkPassbooksbmt.TabIndex = 6
        Me.ChkBnkPassbooksbmt.Text = "Bank Passbook"
        Me.ChkBnkPassbooksbmt.UseVisualStyleBackColor = True
        '
        'chkBnkStmntsbmt
        '
        Me.chkBnkStmntsbmt.AutoSize = True
        Me.chkBnkStmntsbmt.Enabled = False
        Me.chkBnkStmntsbmt.Location = New System.Drawing.Point(352, 18)
        Me.chkBnkStmntsbmt.Name = "chkBnkStmntsbmt"
        Me.chkBnkStmntsbmt.Size = New System.Drawing.Size(242, 17)
        Me.chkBnkStmntsbmt.TabIndex = 5
        Me.chkBnkStmntsbmt.Text = "Bank statement(Not more than 6 months old)"
        Me.chkBnkStmntsbmt.UseVisualStyleBackColor = True
        '
        'chkDLsbmt
        '
        Me.chkDLsbmt.AutoSize = True
        Me.chkDLsbmt.Enabled = False
        Me.chkDLsbmt.Location = New System.Drawing.Point(258, 18)
        Me.chkDLsbmt.Name = "chkDLsbmt"
        Me.chkDLsbmt.Size = New System.Drawing.Size(97, 17)
        Me.chkDLsbmt.TabIndex = 4
        Me.chkDLsbmt.Text = "Driving Licence"
        Me.chkDLsbmt.UseVisualStyleBackColor = True
        '
        'chkVoterCardsbmt
        '
        Me.chkVoterCardsbmt.AutoSize = True
        Me.chkVoterCardsbmt.Enabled = False
        Me.chkVoterCardsbmt.Location = New System.Drawing.Point(183, 18)
        Me.chkVoterCardsbmt.Name = "chkVoterCardsbmt"
        Me.chkVoterCardsbmt.Size = New System.Drawing.Size(78, 17)
        Me.chkVoterCardsbmt.TabIndex = 3
        Me.chkVoterCardsbmt.Text = "Voter Card"
        Me.chkVoterCardsbmt.UseVisualStyleBackColor = True
        '
        'chkPassportSbmt
        '
        Me.chkPassportSbmt.AutoSize = True
        Me.chkPassportSbmt.Enabled = False
        Me.chkPassportSbmt.Location = New System.Drawing.Point(115, 18)
        Me.chkPassportSbmt.Name = "chkPassportSbmt"
        Me.chkPassportSbmt.Size = New System.Drawing.Size(68, 17)
        Me.chkPassportSbmt.TabIndex = 2
        Me.chkPassportSbmt.Text = "Passport"
        Me.chkPassportSbmt.UseVisualStyleBackColor = True
        '
        'lblNonIndividual
        '
        Me.lblNonIndividual.AutoSize = True
        Me.lblNonIndividual.Font = New System.Drawing.Font("Tahoma", 8.25!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.lblNonIndividual.Location = New System.Drawing.Point(112, 34)
        Me.lblNonIndividual.Name = "lblNonIndividual"
        Me.lblNonIndividual.Size = New System.Drawing.Size(158, 13)
        Me.lblNonIndividual.TabIndex = 8
        Me.lblNonIndividual.Text = "For Non-Individual account"
        '
        'lblIndividualAcc
        '
        Me.lblIndividualAcc.AutoSize = True
        Me.lblIndividualAcc.Font = New System.Drawing.Font("Tahoma", 8.25!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.lblIndividualAcc.Location = New System.Drawing.Point(112, 3)
        Me.lblIndividualAcc.Name = "lblIndividualAcc"
        Me.lblIndividualAcc.Size = New System.Drawing.Size(132, 13)
        Me.lblIndividualAcc.TabIndex = 1
        Me.lblIndividualAcc.Text = "For Individual account"
        '
        'chkAddressProof
        '
        Me.chkAddressProof.AutoSize = True
        Me.chkAddressProof.Enabled = False
        Me.chkAddressProof.Font = New System.Drawing.Font("Tahoma", 8.25!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.chkAddressProof.Location = New System.Drawing.Point(4, 1)
        Me.chkAddressProof.Name = "chkAddressProof"
        Me.chkAddressProof.Size = New System.Drawing.Size(112, 17)
        Me.chkAddressProof.TabIndex = 0
        Me.chkAddressProof.Text = "Address Proof*"
        Me.chkAddressProof.UseVisualStyleBackColor = True
        '
        'pnlIdentity
        '
        Me.pnlIdentity.Controls.Add(Me.chkPancard)
        Me.pnlIdentity.Controls.Add(Me.chkPhotosigned)
        Me.pnlIdentity.Controls.Add(Me.chkPhotoRequired)
        Me.pnlIdentity.Controls.Add(Me.xtbPlcDLIss)
        Me.pnlIdentity.Controls.Add(Me.xtbDLno)
        Me.pnlIdentity.Controls.Add(Me.xtbPlcIssPass)
        InitializeComponentPart2()
        InitializeComponentPart3()
        InitializeComponentPart4()
        InitializeComponentPart5()
    End Sub

End Class
End Namespace
