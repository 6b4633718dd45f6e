Namespace xHawkEyeClient
Partial Class frmUtility
    Inherits System.Windows.Forms.Form

    'NOTE: The following procedure is required by the Windows Form Designer
    'It can be modified using the Windows Form Designer.  
    'Do not modify it using the code editor.
    <System.Diagnostics.DebuggerStepThrough()> Private Sub InitializeComponent()
        Me.components = New System.ComponentModel.Container
        Dim resources As System.ComponentModel.ComponentResourceManager = New System.ComponentModel.ComponentResourceManager(GetType(frmUtility))
        Me.grpCirculars = New System.Windows.Forms.GroupBox
        Me.c1fgUtility = New C1.Win.C1FlexGrid.C1FlexGrid
        Me.grpChequeRequest = New System.Windows.Forms.GroupBox
        Me.lblPUSrNo = New System.Windows.Forms.Label
        Me.xtbPUSrNo = New xtb.xtb(Me.components)
        Me.btnRej = New System.Windows.Forms.Button
        Me.btnUploadImg = New System.Windows.Forms.Button
        Me.lblchqImg = New System.Windows.Forms.Label
        Me.xtbChqImg = New xtb.xtb(Me.components)
        Me.btnClose = New System.Windows.Forms.Button
        Me.btnSave = New System.Windows.Forms.Button
        Me.XtbBranch = New xtb.xtb(Me.components)
        Me.XtbAmount = New xtb.xtb(Me.components)
        Me.dtLastDatePayment = New System.Windows.Forms.DateTimePicker
        Me.XtbPartyName = New xtb.xtb(Me.components)
        Me.cmbPaymentType = New System.Windows.Forms.ComboBox
        Me.lblBranch = New System.Windows.Forms.Label
        Me.lblPaymentAmt = New System.Windows.Forms.Label
        Me.lblLastDateOfPayment = New System.Windows.Forms.Label
        Me.lblPartyName = New System.Windows.Forms.Label
        Me.lblTypePayment = New System.Windows.Forms.Label
        Me.grpCircular = New System.Windows.Forms.GroupBox
        Me.XtbCircNo = New xtb.xtb(Me.components)
        Me.lblCircNo = New System.Windows.Forms.Label
        Me.btnFileSelect = New System.Windows.Forms.Button
        Me.lblCircFile = New System.Windows.Forms.Label
        Me.XtbFilePath = New xtb.xtb(Me.components)
        Me.btnCircClose = New System.Windows.Forms.Button
        Me.btnCircSave = New System.Windows.Forms.Button
        Me.XtbCircTitle = New xtb.xtb(Me.components)
        Me.xtbCircDetails = New xtb.xtbTextArea(Me.components)
        Me.cmbCircType = New System.Windows.Forms.ComboBox
        Me.lblCircTitle = New System.Windows.Forms.Label
        Me.lblCircDetails = New System.Windows.Forms.Label
        Me.lblCircType = New System.Windows.Forms.Label
        Me.ofdlgUploadImg = New System.Windows.Forms.OpenFileDialog
        Me.grpJvEntry = New System.Windows.Forms.GroupBox
        Me.btnJVRej = New System.Windows.Forms.Button
        Me.xtbJVNo = New xtb.xtb(Me.components)
        Me.lblJVNo = New System.Windows.Forms.Label
        Me.dtJVCreditTo = New System.Windows.Forms.DateTimePicker
        Me.lblTo = New System.Windows.Forms.Label
        Me.dtJVCreditFrom = New System.Windows.Forms.DateTimePicker
        Me.lblCredit = New System.Windows.Forms.Label
        Me.cmbJVReasons = New System.Windows.Forms.ComboBox
        Me.lblJVReason = New System.Windows.Forms.Label
        Me.btnJVClose = New System.Windows.Forms.Button
        Me.btnJVSave = New System.Windows.Forms.Button
        Me.XtbJVRemark = New xtb.xtb(Me.components)
        Me.XtbJVAmt = New xtb.xtb(Me.components)
        Me.dtJVDate = New System.Windows.Forms.DateTimePicker
        Me.XtbJVClientCode = New xtb.xtb(Me.components)
        Me.lblJVRemark = New System.Windows.Forms.Label
        Me.lblJVAmount = New System.Windows.Forms.Label
        Me.lblJVDate = New System.Windows.Forms.Label
        Me.lblJVClientCode = New System.Windows.Forms.Label
        Me.grpJournals = New System.Windows.Forms.GroupBox
        Me.btnJRej = New System.Windows.Forms.Button
        Me.xtbJno = New xtb.xtb(Me.components)
        Me.lblJNo = New System.Windows.Forms.Label
        Me.XtbCrClient = New xtb.xtb(Me.components)
        Me.lblCrClient = New System.Windows.Forms.Label
        Me.btnJourClose = New System.Windows.Forms.Button
        Me.btnJourSave = New System.Windows.Forms.Button
        Me.XtbJournalRemarks = New xtb.xtb(Me.components)
        Me.XtbJournalAmt = New xtb.xtb(Me.components)
        Me.dtJournals = New System.Windows.Forms.DateTimePicker
        Me.XtbDrClient = New xtb.xtb(Me.components)
        Me.lblJournalRemarks = New System.Windows.Forms.Label
        Me.lblJournalAmt = New System.Windows.Forms.Label
        Me.lblJournal = New System.Windows.Forms.Label
        Me.lblDrClient = New System.Windows.Forms.Label
        Me.pnlAssetReg = New System.Windows.Forms.Panel
        Me.grpAssetReg = New System.Windows.Forms.GroupBox
        Me.btnAssetRej = New System.Windows.Forms.Button
        Me.grpWarranty = New System.Windows.Forms.GroupBox
        Me.chkWarranty = New System.Windows.Forms.CheckBox
        Me.lblWarrDesc = New System.Windows.Forms.Label
        Me.xtbWarrDesc = New xtb.xtbTextArea(Me.components)
        Me.dtpWarrExp = New System.Windows.Forms.DateTimePicker
        Me.lblWarrExp = New System.Windows.Forms.Label
        Me.grpHolderInfo = New System.Windows.Forms.GroupBox
        Me.lblLoc = New System.Windows.Forms.Label
        Me.xtbLoc = New xtb.xtb(Me.components)
        Me.lblBillNo = New System.Windows.Forms.Label
        Me.xtbBillNo = New xtb.xtb(Me.components)
        Me.xtbNotes = New xtb.xtbTextArea(Me.components)
        Me.lblAssetBranch = New System.Windows.Forms.Label
        Me.lblNotes = New System.Windows.Forms.Label
        Me.xtbAssetBranch = New xtb.xtb(Me.components)
        Me.grpAssetInfo = New System.Windows.Forms.GroupBox
        Me.lblAssetModel = New System.Windows.Forms.Label
        Me.xtbAssetModel = New xtb.xtb(Me.components)
        Me.lblAssetQty = New System.Windows.Forms.Label
        Me.xtbAssetQty = New xtb.xtb(Me.components)
        Me.lblAssetId = New System.Windows.Forms.Label
        Me.xtbAssetId = New xtb.xtb(Me.components)
        Me.lblGroup = New System.Windows.Forms.Label
        Me.cmbGroup = New System.Windows.Forms.ComboBox
        Me.lblSubGroup = New System.Windows.Forms.Label
        Me.cmbSubGroup = New System.Windows.Forms.ComboBox
        Me.lblSupplier = New System.Windows.Forms.Label
        Me.xtbMake = New xtb.xtb(Me.components)
        Me.lblMake = New System.Windows.Forms.Label
        Me.xtbSupplier = New xtb.xtb(Me.components)
        Me.lblMfrSer = New System.Windows.Forms.Label
        Me.xtbMfrSer = New xtb.xtb(Me.components)
        Me.lblCondn = New System.Windows.Forms.Label
        Me.cmbCondn = New System.Windows.Forms.ComboBox
        Me.lblPurOn = New System.Windows.Forms.Label
        Me.dtpPurchasedOn = New System.Windows.Forms.DateTimePicker
        Me.lblAssetDesc = New System.Windows.Forms.Label
        Me.xtbAssetDesc = New xtb.xtbTextArea(Me.components)
        Me.btnAssetClose = New System.Windows.Forms.Button
        Me.btnAssetSave = New System.Windows.Forms.Button
        Me.grpCMS = New System.Windows.Forms.GroupBox
        Me.xtbCMSBal = New xtb.xtb(Me.components)
        Me.lblCMSBal = New System.Windows.Forms.Label
        Me.btnCMSRej = New System.Windows.Forms.Button
        Me.xtbCMSReqNo = New xtb.xtb(Me.components)
        Me.lblCMSReqNo = New System.Windows.Forms.Label
        Me.btnCMSClose = New System.Windows.Forms.Button
        Me.btnCMSSave = New System.Windows.Forms.Button
        Me.xtbCMSAmt = New xtb.xtb(Me.components)
        Me.lblCMSAmt = New System.Windows.Forms.Label
        Me.grpVoucher = New System.Windows.Forms.GroupBox
        Me.xtbVchrRemarks = New xtb.xtbTextArea(Me.components)
        Me.cmbVchrAccType = New System.Windows.Forms.ComboBox
        Me.lblVchrAccType = New System.Windows.Forms.Label
        Me.xtbVchrNo = New xtb.xtb(Me.components)
        Me.lblVchrNo = New System.Windows.Forms.Label
        Me.cmbVchrExpd = New System.Windows.Forms.ComboBox
        Me.lblVchrExpd = New System.Windows.Forms.Label
        Me.btnVchrClose = New System.Windows.Forms.Button
        Me.btnVchrSave = New System.Windows.Forms.Button
        Me.xtbVchrAmt = New xtb.xtb(Me.components)
        Me.xtbVchrEmpCd = New xtb.xtb(Me.components)
        Me.lblVchrRem = New System.Windows.Forms.Label
        Me.lblVchrAmt = New System.Windows.Forms.Label
        Me.lblVchrEmpCd = New System.Windows.Forms.Label
        Me.grpCirculars.SuspendLayout()
        CType(Me.c1fgUtility, System.ComponentModel.ISupportInitialize).BeginInit()
        Me.grpChequeRequest.SuspendLayout()
        Me.grpCircular.SuspendLayout()
        Me.grpJvEntry.SuspendLayout()
        Me.grpJournals.SuspendLayout()
        Me.pnlAssetReg.SuspendLayout()
        Me.grpAssetReg.SuspendLayout()
        Me.grpWarranty.SuspendLayout()
        Me.grpHolderInfo.SuspendLayout()
        Me.grpAssetInfo.SuspendLayout()
        Me.grpCMS.SuspendLayout()
        Me.grpVoucher.SuspendLayout()
        Me.SuspendLayout()
        '
        'grpCirculars
        '
        Me.grpCirculars.Controls.Add(Me.c1fgUtility)
        Me.grpCirculars.Location = New System.Drawing.Point(5, 0)
        Me.grpCirculars.Name = "grpCirculars"
        Me.grpCirculars.Size = New System.Drawing.Size(686, 150)
        Me.grpCirculars.TabIndex = 0
        Me.grpCirculars.TabStop = False
        Me.grpCirculars.Text = "Circulars"
        '
        'c1fgUtility
        '
        Me.c1fgUtility.ColumnInfo = "1,1,0,0,0,90,Columns:"
        Me.c1fgUtility.Location = New System.Drawing.Point(7, 19)
        Me.c1fgUtility.Name = "c1fgUtility"
        Me.c1fgUtility.Rows.Count = 1
        Me.c1fgUtility.Rows.DefaultSize = 18
        Me.c1fgUtility.Size = New System.Drawing.Size(672, 125)
        Me.c1fgUtility.Styles = New C1.Win.C1FlexGrid.CellStyleCollection(resources.GetString("c1fgUtility.Styles"))
        Me.c1fgUtility.TabIndex = 0
        '
        'grpChequeRequest
        '
        Me.grpChequeRequest.Controls.Add(Me.lblPUSrNo)
        Me.grpChequeRequest.Controls.Add(Me.xtbPUSrNo)
        Me.grpChequeRequest.Controls.Add(Me.btnRej)
        Me.grpChequeRequest.Controls.Add(Me.btnUploadImg)
        Me.grpChequeRequest.Controls.Add(Me.lblchqImg)
        Me.grpChequeRequest.Controls.Add(Me.xtbChqImg)
        Me.grpChequeRequest.Controls.Add(Me.btnClose)
        Me.grpChequeRequest.Controls.Add(Me.btnSave)
        Me.grpChequeRequest.Controls.Add(Me.XtbBranch)
        Me.grpChequeRequest.Controls.Add(Me.XtbAmount)
        Me.grpChequeRequest.Controls.Add(Me.dtLastDatePayment)
        Me.grpChequeRequest.Controls.Add(Me.XtbPartyName)
        Me.grpChequeRequest.Controls.Add(Me.cmbPaymentType)
        Me.grpChequeRequest.Controls.Add(Me.lblBranch)
        Me.grpChequeRequest.Controls.Add(Me.lblPaymentAmt)
        Me.grpChequeRequest.Controls.Add(Me.lblLastDateOfPayment)
        Me.grpChequeRequest.Controls.Add(Me.lblPartyName)
        Me.grpChequeRequest.Controls.Add(Me.lblTypePayment)
        Me.grpChequeRequest.Location = New System.Drawing.Point(5, 156)
        Me.grpChequeRequest.Name = "grpChequeRequest"
        Me.grpChequeRequest.Size = New System.Drawing.Size(475, 233)
        Me.grpChequeRequest.TabIndex = 1
        Me.grpChequeRequest.TabStop = False
        Me.grpChequeRequest.Text = "Cheque Request"
        '
        'lblPUSrNo
        '
        Me.lblPUSrNo.AutoSize = True
        Me.lblPUSrNo.Location = New System.Drawing.Point(92, 19)
        Me.lblPUSrNo.Name = "lblPUSrNo"
        Me.lblPUSrNo.Size = New System.Drawing.Size(63, 13)
        Me.lblPUSrNo.TabIndex = 0
        Me.lblPUSrNo.Text = "Request No"
        '
        'xtbPUSrNo
        '
        Me.xtbPUSrNo.Alignment = 0
        Me.xtbPUSrNo.AllowNegative = False
        Me.xtbPUSrNo.AllowSpaces = True
        Me.xtbPUSrNo.AllowSplChars = False
        Me.xtbPUSrNo.Appearance = 0
        Me.xtbPUSrNo.AssocCtl = ""
        Me.xtbPUSrNo.BackColor = System.Drawing.Color.FromArgb(CType(CType(191, Byte), Integer), CType(CType(227, Byte), Integer), CType(CType(247, Byte), Integer))
        Me.xtbPUSrNo.BorderStyle1 = 1
        Me.xtbPUSrNo.CaseType = xtb.xtb.eCaseType.None
        Me.xtbPUSrNo.DataType = xtb.xtb.eDataType.Text
        Me.xtbPUSrNo.DateMask = "dd/mm/yyyy"
        Me.xtbPUSrNo.DecimalPlaces = 2
        Me.xtbPUSrNo.DefaultText = ""
        Me.xtbPUSrNo.DisabledColor = System.Drawing.Color.FromArgb(CType(CType(221, Byte), Integer), CType(CType(221, Byte), Integer), CType(CType(221, Byte), Integer))
        Me.xtbPUSrNo.Editable = True
        Me.xtbPUSrNo.FieldName = ""
        Me.xtbPUSrNo.ForeColor = System.Drawing.Color.Gray
        Me.xtbPUSrNo.GotFocusColor = System.Drawing.Color.FromArgb(CType(CType(192, Byte), Integer), CType(CType(255, Byte), Integer), CType(CType(255, Byte), Integer))
        Me.xtbPUSrNo.Location = New System.Drawing.Point(209, 16)
        Me.xtbPUSrNo.LockedColor = System.Drawing.Color.FromArgb(CType(CType(190, Byte), Integer), CType(CType(222, Byte), Integer), CType(CType(223, Byte), Integer))
        Me.xtbPUSrNo.LostFocusColor = System.Drawing.Color.FromArgb(CType(CType(220, Byte), Integer), CType(CType(240, Byte), Integer), CType(CType(255, Byte), Integer))
        Me.xtbPUSrNo.MaintainState = True
        Me.xtbPUSrNo.MustFillColor = System.Drawing.Color.FromArgb(CType(CType(191, Byte), Integer), CType(CType(227, Byte), Integer), CType(CType(247, Byte), Integer))
        Me.xtbPUSrNo.Name = "xtbPUSrNo"
        Me.xtbPUSrNo.Persist = False
        Me.xtbPUSrNo.RangeMax = 0.0R
        Me.xtbPUSrNo.RangeMin = 0.0R
        Me.xtbPUSrNo.Required = True
        Me.xtbPUSrNo.SaveData = True
        Me.xtbPUSrNo.Size = New System.Drawing.Size(167, 21)
        Me.xtbPUSrNo.TabIndex = 1
        Me.xtbPUSrNo.TabOnReturnKey = True
        Me.xtbPUSrNo.ValidData = False
        Me.xtbPUSrNo.ValidKeys = ""
        Me.xtbPUSrNo.ValidKeysData = Nothing
        '
        'btnRej
        '
        Me.btnRej.BackColor = System.Drawing.Color.LightSkyBlue
        Me.btnRej.ForeColor = System.Drawing.Color.MidnightBlue
        Me.btnRej.Location = New System.Drawing.Point(309, 206)
        Me.btnRej.Name = "btnRej"
        Me.btnRej.Size = New System.Drawing.Size(67, 23)
        Me.btnRej.TabIndex = 16
        Me.btnRej.Text = "Reject"
        Me.btnRej.UseVisualStyleBackColor = False
        '
        'btnUploadImg
        '
        Me.btnUploadImg.BackColor = System.Drawing.Color.LightSkyBlue
        Me.btnUploadImg.ForeColor = System.Drawing.Color.MidnightBlue
        Me.btnUploadImg.Location = New System.Drawing.Point(431, 174)
        Me.btnUploadImg.Name = "btnUploadImg"
        Me.btnUploadImg.Size = New System.Drawing.Size(24, 23)
        Me.btnUploadImg.TabIndex = 14
        Me.btnUploadImg.Text = "::"
        Me.btnUploadImg.UseVisualStyleBackColor = False
        '
        'lblchqImg
        '
        Me.lblchqImg.AutoSize = True
        Me.lblchqImg.Location = New System.Drawing.Point(92, 178)
        Me.lblchqImg.Name = "lblchqImg"
        Me.lblchqImg.Size = New System.Drawing.Size(73, 13)
        Me.lblchqImg.TabIndex = 12
        Me.lblchqImg.Text = "Upload Image"
        '
        'xtbChqImg
        '
        Me.xtbChqImg.Alignment = 0
        Me.xtbChqImg.AllowNegative = False
        Me.xtbChqImg.AllowSpaces = True
        Me.xtbChqImg.AllowSplChars = False
        Me.xtbChqImg.Appearance = 0
        Me.xtbChqImg.AssocCtl = ""
        Me.xtbChqImg.BackColor = System.Drawing.Color.FromArgb(CType(CType(191, Byte), Integer), CType(CType(227, Byte), Integer), CType(CType(247, Byte), Integer))
        Me.xtbChqImg.BorderStyle1 = 1
        Me.xtbChqImg.CaseType = xtb.xtb.eCaseType.None
        Me.xtbChqImg.DataType = xtb.xtb.eDataType.Text
        Me.xtbChqImg.DateMask = "dd/mm/yyyy"
        Me.xtbChqImg.DecimalPlaces = 2
        Me.xtbChqImg.DefaultText = ""
        Me.xtbChqImg.DisabledColor = System.Drawing.Color.FromArgb(CType(CType(221, Byte), Integer), CType(CType(221, Byte), Integer), CType(CType(221, Byte), Integer))
        Me.xtbChqImg.Editable = True
        Me.xtbChqImg.FieldName = ""
        Me.xtbChqImg.ForeColor = System.Drawing.Color.Gray
        Me.xtbChqImg.GotFocusColor = System.Drawing.Color.FromArgb(CType(CType(192, Byte), Integer), CType(CType(255, Byte), Integer), CType(CType(255, Byte), Integer))
        Me.xtbChqImg.Location = New System.Drawing.Point(209, 175)
        Me.xtbChqImg.LockedColor = System.Drawing.Color.FromArgb(CType(CType(190, Byte), Integer), CType(CType(222, Byte), Integer), CType(CType(223, Byte), Integer))
        Me.xtbChqImg.LostFocusColor = System.Drawing.Color.FromArgb(CType(CType(220, Byte), Integer), CType(CType(240, Byte), Integer), CType(CType(255, Byte), Integer))
        Me.xtbChqImg.MaintainState = True
        Me.xtbChqImg.MustFillColor = System.Drawing.Color.FromArgb(CType(CType(191, Byte), Integer), CType(CType(227, Byte), Integer), CType(CType(247, Byte), Integer))
        Me.xtbChqImg.Name = "xtbChqImg"
        Me.xtbChqImg.Persist = False
        Me.xtbChqImg.RangeMax = 0.0R
        Me.xtbChqImg.RangeMin = 0.0R
        Me.xtbChqImg.Required = True
        Me.xtbChqImg.SaveData = True
        Me.xtbChqImg.Size = New System.Drawing.Size(216, 21)
        Me.xtbChqImg.TabIndex = 13
        Me.xtbChqImg.TabOnReturnKey = True
        Me.xtbChqImg.ValidData = False
        Me.xtbChqImg.ValidKeys = ""
        Me.xtbChqImg.ValidKeysData = Nothing
        '
        'btnClose
        '
        Me.btnClose.BackColor = System.Drawing.Color.LightSkyBlue
        Me.btnClose.ForeColor = System.Drawing.Color.MidnightBlue
        Me.btnClose.Location = New System.Drawing.Point(383, 206)
        Me.btnClose.Name = "btnClose"
        Me.btnClose.Size = New System.Drawing.Size(67, 23)
        Me.btnClose.TabIndex = 17
        Me.btnClose.Text = "&Close"
        Me.btnClose.UseVisualStyleBackColor = False
        '
        'btnSave
        '
        Me.btnSave.BackColor = System.Drawing.Color.LightSkyBlue
        Me.btnSave.ForeColor = System.Drawing.Color.MidnightBlue
        Me.btnSave.Location = New System.Drawing.Point(236, 206)
        Me.btnSave.Name = "btnSave"
        Me.btnSave.Size = New System.Drawing.Size(67, 23)
        Me.btnSave.TabIndex = 15
        Me.btnSave.Text = "&Save"
        Me.btnSave.UseVisualStyleBackColor = False
        '
        'XtbBranch
        '
        Me.XtbBranch.Alignment = 0
        Me.XtbBranch.AllowNegative = False
        Me.XtbBranch.AllowSpaces = True
        Me.XtbBranch.AllowSplChars = False
        Me.XtbBranch.Appearance = 0
        Me.XtbBranch.AssocCtl = ""
        Me.XtbBranch.BackColor = System.Drawing.Color.FromArgb(CType(CType(191, Byte), Integer), CType(CType(227, Byte), Integer), CType(CType(247, Byte), Integer))
        Me.XtbBranch.BorderStyle1 = 1
        Me.XtbBranch.CaseType = xtb.xtb.eCaseType.None
        Me.XtbBranch.DataType = xtb.xtb.eDataType.Text
        Me.XtbBranch.DateMask = "dd/mm/yyyy"
        Me.XtbBranch.DecimalPlaces = 2
        Me.XtbBranch.DefaultText = ""
        Me.XtbBranch.DisabledColor = System.Drawing.Color.FromArgb(CType(CType(221, Byte), Integer), CType(CType(221, Byte), Integer), CType(CType(221, Byte), Integer))
        Me.XtbBranch.Editable = True
        Me.XtbBranch.FieldName = ""
        Me.XtbBranch.ForeColor = System.Drawing.Color.Gray
        Me.XtbBranch.GotFocusColor = System.Drawing.Color.FromArgb(CType(CType(192, Byte), Integer), CType(CType(255, Byte), Integer), CType(CType(255, Byte), Integer))
        Me.XtbBranch.Location = New System.Drawing.Point(209, 147)
        Me.XtbBranch.LockedColor = System.Drawing.Color.FromArgb(CType(CType(190, Byte), Integer), CType(CType(222, Byte), Integer), CType(CType(223, Byte), Integer))
        Me.XtbBranch.LostFocusColor = System.Drawing.Color.FromArgb(CType(CType(220, Byte), Integer), CType(CType(240, Byte), Integer), CType(CType(255, Byte), Integer))
        Me.XtbBranch.MaintainState = True
        Me.XtbBranch.MustFillColor = System.Drawing.Color.FromArgb(CType(CType(191, Byte), Integer), CType(CType(227, Byte), Integer), CType(CType(247, Byte), Integer))
        Me.XtbBranch.Name = "XtbBranch"
        Me.XtbBranch.Persist = False
        Me.XtbBranch.RangeMax = 0.0R
        Me.XtbBranch.RangeMin = 0.0R
        Me.XtbBranch.Required = True
        Me.XtbBranch.SaveData = True
        Me.XtbBranch.Size = New System.Drawing.Size(167, 21)
        Me.XtbBranch.TabIndex = 11
        Me.XtbBranch.TabOnReturnKey = True
        Me.XtbBranch.ValidData = False
        Me.XtbBranch.ValidKeys = ""
        Me.XtbBranch.ValidKeysData = Nothing
        '
        'XtbAmount
        '
        Me.XtbAmount.Alignment = 0
        Me.XtbAmount.AllowNegative = False
        Me.XtbAmount.AllowSpaces = True
        Me.XtbAmount.AllowSplChars = False
        Me.XtbAmount.Appearance = 0
        Me.XtbAmount.AssocCtl = ""
        Me.XtbAmount.BackColor = System.Drawing.Color.FromArgb(CType(CType(191, Byte), Integer), CType(CType(227, Byte), Integer), CType(CType(247, Byte), Integer))
        Me.XtbAmount.BorderStyle1 = 1
        Me.XtbAmount.CaseType = xtb.xtb.eCaseType.None
        Me.XtbAmount.DataType = xtb.xtb.eDataType.Text
        Me.XtbAmount.DateMask = "dd/mm/yyyy"
        Me.XtbAmount.DecimalPlaces = 2
        Me.XtbAmount.DefaultText = ""
        Me.XtbAmount.DisabledColor = System.Drawing.Color.FromArgb(CType(CType(221, Byte), Integer), CType(CType(221, Byte), Integer), CType(CType(221, Byte), Integer))
        Me.XtbAmount.Editable = True
        Me.XtbAmount.FieldName = ""
        Me.XtbAmount.ForeColor = System.Drawing.Color.Gray
        Me.XtbAmount.GotFocusColor = System.Drawing.Color.FromArgb(CType(CType(192, Byte), Integer), CType(CType(255, Byte), Integer), CType(CType(255, Byte), Integer))
        Me.XtbAmount.Location = New System.Drawing.Point(209, 121)
        Me.XtbAmount.LockedColor = System.Drawing.Color.FromArgb(CType(CType(190, Byte), Integer), CType(CType(222, Byte), Integer), CType(CType(223, Byte), Integer))
        Me.XtbAmount.LostFocusColor = System.Drawing.Color.FromArgb(CType(CType(220, Byte), Integer), CType(CType(240, Byte), Integer), CType(CType(255, Byte), Integer))
        Me.XtbAmount.MaintainState = True
        Me.XtbAmount.MustFillColor = System.Drawing.Color.FromArgb(CType(CType(191, Byte), Integer), CType(CType(227, Byte), Integer), CType(CType(247, Byte), Integer))
        Me.XtbAmount.Name = "XtbAmount"
        Me.XtbAmount.Persist = False
        Me.XtbAmount.RangeMax = 0.0R
        Me.XtbAmount.RangeMin = 0.0R
        Me.XtbAmount.Required = True
        Me.XtbAmount.SaveData = True
        Me.XtbAmount.Size = New System.Drawing.Size(167, 21)
        Me.XtbAmount.TabIndex = 9
        Me.XtbAmount.TabOnReturnKey = True
        Me.XtbAmount.ValidData = False
        Me.XtbAmount.ValidKeys = ""
        Me.XtbAmount.ValidKeysData = Nothing
        '
        'dtLastDatePayment
        '
        Me.dtLastDatePayment.CustomFormat = "dd-MMM-yyyy"
        Me.dtLastDatePayment.Format = System.Windows.Forms.DateTimePickerFormat.Custom
        Me.dtLastDatePayment.Location = New System.Drawing.Point(209, 95)
        Me.dtLastDatePayment.Name = "dtLastDatePayment"
        Me.dtLastDatePayment.Size = New System.Drawing.Size(167, 21)
        Me.dtLastDatePayment.TabIndex = 7
        '
        'XtbPartyName
        '
        Me.XtbPartyName.Alignment = 0
        Me.XtbPartyName.AllowNegative = False
        Me.XtbPartyName.AllowSpaces = True
        Me.XtbPartyName.AllowSplChars = False
        Me.XtbPartyName.Appearance = 0
        Me.XtbPartyName.AssocCtl = ""
        Me.XtbPartyName.BackColor = System.Drawing.Color.FromArgb(CType(CType(191, Byte), Integer), CType(CType(227, Byte), Integer), CType(CType(247, Byte), Integer))
        Me.XtbPartyName.BorderStyle1 = 1
        Me.XtbPartyName.CaseType = xtb.xtb.eCaseType.None
        Me.XtbPartyName.DataType = xtb.xtb.eDataType.Text
        Me.XtbPartyName.DateMask = "dd/mm/yyyy"
        Me.XtbPartyName.DecimalPlaces = 2
        Me.XtbPartyName.DefaultText = ""
        Me.XtbPartyName.DisabledColor = System.Drawing.Color.FromArgb(CType(CType(221, Byte), Integer), CType(CType(221, Byte), Integer), CType(CType(221, Byte), Integer))
        Me.XtbPartyName.Editable = True
        Me.XtbPartyName.FieldName = ""
        Me.XtbPartyName.ForeColor = System.Drawing.Color.Gray
        Me.XtbPartyName.GotFocusColor = System.Drawing.Color.FromArgb(CType(CType(192, Byte), Integer), CType(CType(255, Byte), Integer), CType(CType(255, Byte), Integer))
        Me.XtbPartyName.Location = New System.Drawing.Point(209, 69)
        Me.XtbPartyName.LockedColor = System.Drawing.Color.FromArgb(CType(CType(190, Byte), Integer), CType(CType(222, Byte), Integer), CType(CType(223, Byte), Integer))
        Me.XtbPartyName.LostFocusColor = System.Drawing.Color.FromArgb(CType(CType(220, Byte), Integer), CType(CType(240, Byte), Integer), CType(CType(255, Byte), Integer))
        Me.XtbPartyName.MaintainState = True
        Me.XtbPartyName.MustFillColor = System.Drawing.Color.FromArgb(CType(CType(191, Byte), Integer), CType(CType(227, Byte), Integer), CType(CType(247, Byte), Integer))
        Me.XtbPartyName.Name = "XtbPartyName"
        Me.XtbPartyName.Persist = False
        Me.XtbPartyName.RangeMax = 0.0R
        Me.XtbPartyName.RangeMin = 0.0R
        Me.XtbPartyName.Required = True
        Me.XtbPartyName.SaveData = True
        Me.XtbPartyName.Size = New System.Drawing.Size(167, 21)
        Me.XtbPartyName.TabIndex = 5
        Me.XtbPartyName.TabOnReturnKey = True
        Me.XtbPartyName.ValidData = False
        Me.XtbPartyName.ValidKeys = ""
        Me.XtbPartyName.ValidKeysData = Nothing
        '
        'cmbPaymentType
        '
        Me.cmbPaymentType.DropDownStyle = System.Windows.Forms.ComboBoxStyle.DropDownList
        Me.cmbPaymentType.FormattingEnabled = True
        Me.cmbPaymentType.Location = New System.Drawing.Point(209, 43)
        Me.cmbPaymentType.Name = "cmbPaymentType"
        Me.cmbPaymentType.Size = New System.Drawing.Size(167, 21)
        Me.cmbPaymentType.TabIndex = 3
        '
        'lblBranch
        '
        Me.lblBranch.AutoSize = True
        Me.lblBranch.Location = New System.Drawing.Point(92, 151)
        Me.lblBranch.Name = "lblBranch"
        Me.lblBranch.Size = New System.Drawing.Size(40, 13)
        Me.lblBranch.TabIndex = 10
        Me.lblBranch.Text = cBranch
        '
        'lblPaymentAmt
        '
        Me.lblPaymentAmt.AutoSize = True
        Me.lblPaymentAmt.Location = New System.Drawing.Point(92, 124)
        Me.lblPaymentAmt.Name = "lblPaymentAmt"
        Me.lblPaymentAmt.Size = New System.Drawing.Size(89, 13)
        Me.lblPaymentAmt.TabIndex = 8
        Me.lblPaymentAmt.Text = "Payment Amount"
        '
        'lblLastDateOfPayment
        '
        Me.lblLastDateOfPayment.AutoSize = True
        Me.lblLastDateOfPayment.Location = New System.Drawing.Point(92, 97)
        Me.lblLastDateOfPayment.Name = "lblLastDateOfPayment"
        Me.lblLastDateOfPayment.Size = New System.Drawing.Size(111, 13)
        Me.lblLastDateOfPayment.TabIndex = 6
        Me.lblLastDateOfPayment.Text = cLastDt
        '
        'lblPartyName
        '
        Me.lblPartyName.AutoSize = True
        Me.lblPartyName.Location = New System.Drawing.Point(92, 70)
        Me.lblPartyName.Name = "lblPartyName"
        Me.lblPartyName.Size = New System.Drawing.Size(63, 13)
        Me.lblPartyName.TabIndex = 4
        Me.lblPartyName.Text = cPartyName
        '
        'lblTypePayment
        '
        Me.lblTypePayment.AutoSize = True
        Me.lblTypePayment.Location = New System.Drawing.Point(92, 43)
        Me.lblTypePayment.Name = "lblTypePayment"
        Me.lblTypePayment.Size = New System.Drawing.Size(91, 13)
        Me.lblTypePayment.TabIndex = 2
        Me.lblTypePayment.Text = "Type Of Payment"
        '
        'grpCircular
        '
        Me.grpCircular.Controls.Add(Me.XtbCircNo)
        Me.grpCircular.Controls.Add(Me.lblCircNo)
        Me.grpCircular.Controls.Add(Me.btnFileSelect)
        Me.grpCircular.Controls.Add(Me.lblCircFile)
        Me.grpCircular.Controls.Add(Me.XtbFilePath)
        Me.grpCircular.Controls.Add(Me.btnCircClose)
        Me.grpCircular.Controls.Add(Me.btnCircSave)
        Me.grpCircular.Controls.Add(Me.XtbCircTitle)
        Me.grpCircular.Controls.Add(Me.xtbCircDetails)
        Me.grpCircular.Controls.Add(Me.cmbCircType)
        Me.grpCircular.Controls.Add(Me.lblCircTitle)
        Me.grpCircular.Controls.Add(Me.lblCircDetails)
        Me.grpCircular.Controls.Add(Me.lblCircType)
        Me.grpCircular.Location = New System.Drawing.Point(5, 388)
        Me.grpCircular.Name = "grpCircular"
        Me.grpCircular.Size = New System.Drawing.Size(475, 257)
        Me.grpCircular.TabIndex = 2
        Me.grpCircular.TabStop = False
        Me.grpCircular.Text = "Circular Upload"
        '
        'XtbCircNo
        '
        Me.XtbCircNo.Alignment = 0
        Me.XtbCircNo.AllowNegative = False
        Me.XtbCircNo.AllowSpaces = True
        Me.XtbCircNo.AllowSplChars = False
        Me.XtbCircNo.Appearance = 0
        Me.XtbCircNo.AssocCtl = ""
        Me.XtbCircNo.BackColor = System.Drawing.Color.FromArgb(CType(CType(191, Byte), Integer), CType(CType(227, Byte), Integer), CType(CType(247, Byte), Integer))
        Me.XtbCircNo.BorderStyle1 = 1
        Me.XtbCircNo.CaseType = xtb.xtb.eCaseType.None
        Me.XtbCircNo.DataType = xtb.xtb.eDataType.Text
        Me.XtbCircNo.DateMask = "dd/mm/yyyy"
        Me.XtbCircNo.DecimalPlaces = 2
        Me.XtbCircNo.DefaultText = ""
        Me.XtbCircNo.DisabledColor = System.Drawing.Color.FromArgb(CType(CType(221, Byte), Integer), CType(CType(221, Byte), Integer), CType(CType(221, Byte), Integer))
        Me.XtbCircNo.Editable = True
        Me.XtbCircNo.FieldName = ""
        Me.XtbCircNo.ForeColor = System.Drawing.Color.Gray
        Me.XtbCircNo.GotFocusColor = System.Drawing.Color.FromArgb(CType(CType(192, Byte), Integer), CType(CType(255, Byte), Integer), CType(CType(255, Byte), Integer))
        Me.XtbCircNo.Location = New System.Drawing.Point(209, 24)
        Me.XtbCircNo.LockedColor = System.Drawing.Color.FromArgb(CType(CType(190, Byte), Integer), CType(CType(222, Byte), Integer), CType(CType(223, Byte), Integer))
        Me.XtbCircNo.LostFocusColor = System.Drawing.Color.FromArgb(CType(CType(220, Byte), Integer), CType(CType(240, Byte), Integer), CType(CType(255, Byte), Integer))
        Me.XtbCircNo.MaintainState = True
        Me.XtbCircNo.MustFillColor = System.Drawing.Color.FromArgb(CType(CType(191, Byte), Integer), CType(CType(227, Byte), Integer), CType(CType(247, Byte), Integer))
        Me.XtbCircNo.Name = "XtbCircNo"
        Me.XtbCircNo.Persist = False
        Me.XtbCircNo.RangeMax = 0.0R
        Me.XtbCircNo.RangeMin = 0.0R
        Me.XtbCircNo.Required = True
        Me.XtbCircNo.SaveData = True
        Me.XtbCircNo.Size = New System.Drawing.Size(167, 21)
        Me.XtbCircNo.TabIndex = 1
        Me.XtbCircNo.TabOnReturnKey = True
        Me.XtbCircNo.ValidData = False
        Me.XtbCircNo.ValidKeys = ""
        Me.XtbCircNo.ValidKeysData = Nothing
        '
        'lblCircNo
        '
        Me.lblCircNo.AutoSize = True
        Me.lblCircNo.Location = New System.Drawing.Point(92, 27)
        Me.lblCircNo.Name = "lblCircNo"
        Me.lblCircNo.Size = New System.Drawing.Size(83, 13)
        Me.lblCircNo.TabIndex = 0
        Me.lblCircNo.Text = "Circular Number"
        '
        'btnFileSelect
        '
        Me.btnFileSelect.BackColor = System.Drawing.Color.LightSkyBlue
        Me.btnFileSelect.ForeColor = System.Drawing.Color.MidnightBlue
        Me.btnFileSelect.Location = New System.Drawing.Point(431, 183)
        Me.btnFileSelect.Name = "btnFileSelect"
        Me.btnFileSelect.Size = New System.Drawing.Size(24, 23)
        Me.btnFileSelect.TabIndex = 10
        Me.btnFileSelect.Text = "::"
        Me.btnFileSelect.UseVisualStyleBackColor = False
        '
        'lblCircFile
        '
        Me.lblCircFile.AutoSize = True
        Me.lblCircFile.Location = New System.Drawing.Point(92, 187)
        Me.lblCircFile.Name = "lblCircFile"
        Me.lblCircFile.Size = New System.Drawing.Size(55, 13)
        Me.lblCircFile.TabIndex = 8
        Me.lblCircFile.Text = "Select File"
        '
        'XtbFilePath
        '
        Me.XtbFilePath.Alignment = 0
        Me.XtbFilePath.AllowNegative = False
        Me.XtbFilePath.AllowSpaces = True
        Me.XtbFilePath.AllowSplChars = False
        Me.XtbFilePath.Appearance = 0
        Me.XtbFilePath.AssocCtl = ""
        Me.XtbFilePath.BackColor = System.Drawing.Color.FromArgb(CType(CType(191, Byte), Integer), CType(CType(227, Byte), Integer), CType(CType(247, Byte), Integer))
        Me.XtbFilePath.BorderStyle1 = 1
        Me.XtbFilePath.CaseType = xtb.xtb.eCaseType.None
        Me.XtbFilePath.DataType = xtb.xtb.eDataType.Text
        Me.XtbFilePath.DateMask = "dd/mm/yyyy"
        Me.XtbFilePath.DecimalPlaces = 2
        Me.XtbFilePath.DefaultText = ""
        Me.XtbFilePath.DisabledColor = System.Drawing.Color.FromArgb(CType(CType(221, Byte), Integer), CType(CType(221, Byte), Integer), CType(CType(221, Byte), Integer))
        Me.XtbFilePath.Editable = True
        Me.XtbFilePath.FieldName = ""
        Me.XtbFilePath.ForeColor = System.Drawing.Color.Gray
        Me.XtbFilePath.GotFocusColor = System.Drawing.Color.FromArgb(CType(CType(192, Byte), Integer), CType(CType(255, Byte), Integer), CType(CType(255, Byte), Integer))
        Me.XtbFilePath.Location = New System.Drawing.Point(209, 184)
        Me.XtbFilePath.LockedColor = System.Drawing.Color.FromArgb(CType(CType(190, Byte), Integer), CType(CType(222, Byte), Integer), CType(CType(223, Byte), Integer))
        Me.XtbFilePath.LostFocusColor = System.Drawing.Color.FromArgb(CType(CType(220, Byte), Integer), CType(CType(240, Byte), Integer), CType(CType(255, Byte), Integer))
        Me.XtbFilePath.MaintainState = True
        Me.XtbFilePath.MustFillColor = System.Drawing.Color.FromArgb(CType(CType(191, Byte), Integer), CType(CType(227, Byte), Integer), CType(CType(247, Byte), Integer))
        Me.XtbFilePath.Name = "XtbFilePath"
        Me.XtbFilePath.Persist = False
        Me.XtbFilePath.RangeMax = 0.0R
        Me.XtbFilePath.RangeMin = 0.0R
        Me.XtbFilePath.Required = True
        Me.XtbFilePath.SaveData = True
        Me.XtbFilePath.Size = New System.Drawing.Size(216, 21)
        Me.XtbFilePath.TabIndex = 9
        Me.XtbFilePath.TabOnReturnKey = True
        Me.XtbFilePath.ValidData = False
        Me.XtbFilePath.ValidKeys = ""
        Me.XtbFilePath.ValidKeysData = Nothing
        '
        'btnCircClose
        '
        Me.btnCircClose.BackColor = System.Drawing.Color.LightSkyBlue
        Me.btnCircClose.ForeColor = System.Drawing.Color.MidnightBlue
        Me.btnCircClose.Location = New System.Drawing.Point(388, 213)
        Me.btnCircClose.Name = "btnCircClose"
        Me.btnCircClose.Size = New System.Drawing.Size(67, 23)
        Me.btnCircClose.TabIndex = 12
        Me.btnCircClose.Text = "&Close"
        Me.btnCircClose.UseVisualStyleBackColor = False
        '
        'btnCircSave
        '
        Me.btnCircSave.BackColor = System.Drawing.Color.LightSkyBlue
        Me.btnCircSave.ForeColor = System.Drawing.Color.MidnightBlue
        Me.btnCircSave.Location = New System.Drawing.Point(315, 213)
        Me.btnCircSave.Name = "btnCircSave"
        Me.btnCircSave.Size = New System.Drawing.Size(67, 23)
        Me.btnCircSave.TabIndex = 11
        Me.btnCircSave.Text = "&Save"
        Me.btnCircSave.UseVisualStyleBackColor = False
        '
        'XtbCircTitle
        '
        Me.XtbCircTitle.Alignment = 0
        Me.XtbCircTitle.AllowNegative = False
        Me.XtbCircTitle.AllowSpaces = True
        Me.XtbCircTitle.AllowSplChars = False
        Me.XtbCircTitle.Appearance = 0
        Me.XtbCircTitle.AssocCtl = ""
        Me.XtbCircTitle.BackColor = System.Drawing.Color.FromArgb(CType(CType(191, Byte), Integer), CType(CType(227, Byte), Integer), CType(CType(247, Byte), Integer))
        Me.XtbCircTitle.BorderStyle1 = 1
        Me.XtbCircTitle.CaseType = xtb.xtb.eCaseType.None
        Me.XtbCircTitle.DataType = xtb.xtb.eDataType.Text
        Me.XtbCircTitle.DateMask = "dd/mm/yyyy"
        Me.XtbCircTitle.DecimalPlaces = 2
        Me.XtbCircTitle.DefaultText = ""
        Me.XtbCircTitle.DisabledColor = System.Drawing.Color.FromArgb(CType(CType(221, Byte), Integer), CType(CType(221, Byte), Integer), CType(CType(221, Byte), Integer))
        Me.XtbCircTitle.Editable = True
        Me.XtbCircTitle.FieldName = ""
        Me.XtbCircTitle.ForeColor = System.Drawing.Color.Gray
        Me.XtbCircTitle.GotFocusColor = System.Drawing.Color.FromArgb(CType(CType(192, Byte), Integer), CType(CType(255, Byte), Integer), CType(CType(255, Byte), Integer))
        Me.XtbCircTitle.Location = New System.Drawing.Point(209, 82)
        Me.XtbCircTitle.LockedColor = System.Drawing.Color.FromArgb(CType(CType(190, Byte), Integer), CType(CType(222, Byte), Integer), CType(CType(223, Byte), Integer))
        Me.XtbCircTitle.LostFocusColor = System.Drawing.Color.FromArgb(CType(CType(220, Byte), Integer), CType(CType(240, Byte), Integer), CType(CType(255, Byte), Integer))
        Me.XtbCircTitle.MaintainState = True
        Me.XtbCircTitle.MustFillColor = System.Drawing.Color.FromArgb(CType(CType(191, Byte), Integer), CType(CType(227, Byte), Integer), CType(CType(247, Byte), Integer))
        Me.XtbCircTitle.Name = "XtbCircTitle"
        Me.XtbCircTitle.Persist = False
        Me.XtbCircTitle.RangeMax = 0.0R
        Me.XtbCircTitle.RangeMin = 0.0R
        Me.XtbCircTitle.Required = True
        Me.XtbCircTitle.SaveData = True
        Me.XtbCircTitle.Size = New System.Drawing.Size(167, 21)
        Me.XtbCircTitle.TabIndex = 5
        Me.XtbCircTitle.TabOnReturnKey = True
        Me.XtbCircTitle.ValidData = False
        Me.XtbCircTitle.ValidKeys = ""
        Me.XtbCircTitle.ValidKeysData = Nothing
        '
        'xtbCircDetails
        '
        Me.xtbCircDetails.Alignment = 0
        Me.xtbCircDetails.AllowNegative = False
        Me.xtbCircDetails.AllowSpaces = True
        Me.xtbCircDetails.AllowSplChars = False
        Me.xtbCircDetails.Appearance = 0
        Me.xtbCircDetails.AssocCtl = ""
        Me.xtbCircDetails.BackColor = System.Drawing.Color.FromArgb(CType(CType(191, Byte), Integer), CType(CType(227, Byte), Integer), CType(CType(247, Byte), Integer))
        Me.xtbCircDetails.BorderStyle1 = 1
        Me.xtbCircDetails.CaseType = xtb.xtbTextArea.eCaseType.None
        Me.xtbCircDetails.DataType = xtb.xtbTextArea.eDataType.Text
        Me.xtbCircDetails.DateMask = "dd/mm/yyyy"
        Me.xtbCircDetails.DecimalPlaces = 2
        Me.xtbCircDetails.DefaultText = ""
        Me.xtbCircDetails.DisabledColor = System.Drawing.Color.FromArgb(CType(CType(221, Byte), Integer), CType(CType(221, Byte), Integer), CType(CType(221, Byte), Integer))
        Me.xtbCircDetails.Editable = True
        Me.xtbCircDetails.FieldName = ""
        Me.xtbCircDetails.ForeColor = System.Drawing.Color.Gray
        Me.xtbCircDetails.GotFocusColor = System.Drawing.Color.FromArgb(CType(CType(192, Byte), Integer), CType(CType(255, Byte), Integer), CType(CType(255, Byte), Integer))
        Me.xtbCircDetails.Location = New System.Drawing.Point(209, 111)
        Me.xtbCircDetails.LockedColor = System.Drawing.Color.FromArgb(CType(CType(190, Byte), Integer), CType(CType(222, Byte), Integer), CType(CType(223, Byte), Integer))
        Me.xtbCircDetails.LostFocusColor = System.Drawing.Color.FromArgb(CType(CType(220, Byte), Integer), CType(CType(240, Byte), Integer), CType(CType(255, Byte), Integer))
        Me.xtbCircDetails.MaintainState = True
        Me.xtbCircDetails.Multiline = True
        Me.xtbCircDetails.MustFillColor = System.Drawing.Color.FromArgb(CType(CType(191, Byte), Integer), CType(CType(227, Byte), Integer), CType(CType(247, Byte), Integer))
        Me.xtbCircDetails.Name = "xtbCircDetails"
        Me.xtbCircDetails.Persist = False
        Me.xtbCircDetails.RangeMax = 0.0R
        Me.xtbCircDetails.RangeMin = 0.0R
        Me.xtbCircDetails.Required = True
        Me.xtbCircDetails.SaveData = True
        Me.xtbCircDetails.Size = New System.Drawing.Size(246, 65)
        Me.xtbCircDetails.TabIndex = 7
        Me.xtbCircDetails.TabOnReturnKey = True
        Me.xtbCircDetails.ValidData = False
        Me.xtbCircDetails.ValidKeys = ""
        Me.xtbCircDetails.ValidKeysData = Nothing
        '
        'cmbCircType
        '
        Me.cmbCircType.DropDownStyle = System.Windows.Forms.ComboBoxStyle.DropDownList
        Me.cmbCircType.FormattingEnabled = True
        Me.cmbCircType.Location = New System.Drawing.Point(209, 53)
        Me.cmbCircType.Name = "cmbCircType"
        Me.cmbCircType.Size = New System.Drawing.Size(167, 21)
        Me.cmbCircType.TabIndex = 3
        '
        'lblCircTitle
        '
        Me.lblCircTitle.AutoSize = True
        Me.lblCircTitle.Location = New System.Drawing.Point(92, 85)
        Me.lblCircTitle.Name = "lblCircTitle"
        Me.lblCircTitle.Size = New System.Drawing.Size(66, 13)
        Me.lblCircTitle.TabIndex = 4
        Me.lblCircTitle.Text = "Circular Title"
        '
        'lblCircDetails
        '
        Me.lblCircDetails.AutoSize = True
        Me.lblCircDetails.Location = New System.Drawing.Point(92, 114)
        Me.lblCircDetails.Name = "lblCircDetails"
        Me.lblCircDetails.Size = New System.Drawing.Size(78, 13)
        Me.lblCircDetails.TabIndex = 6
        Me.lblCircDetails.Text = "Circular Details"
        '
        'lblCircType
        '
        Me.lblCircType.AutoSize = True
        Me.lblCircType.Location = New System.Drawing.Point(92, 56)
        Me.lblCircType.Name = "lblCircType"
        Me.lblCircType.Size = New System.Drawing.Size(85, 13)
        Me.lblCircType.TabIndex = 2
        Me.lblCircType.Text = "Type Of Circular"
        '
        'ofdlgUploadImg
        '
        Me.ofdlgUploadImg.FileName = "OpenFileDialog1"
        '
        'grpJvEntry
        '
        Me.grpJvEntry.Controls.Add(Me.btnJVRej)
        Me.grpJvEntry.Controls.Add(Me.xtbJVNo)
        Me.grpJvEntry.Controls.Add(Me.lblJVNo)
        Me.grpJvEntry.Controls.Add(Me.dtJVCreditTo)
        Me.grpJvEntry.Controls.Add(Me.lblTo)
        Me.grpJvEntry.Controls.Add(Me.dtJVCreditFrom)
        Me.grpJvEntry.Controls.Add(Me.lblCredit)
        Me.grpJvEntry.Controls.Add(Me.cmbJVReasons)
        Me.grpJvEntry.Controls.Add(Me.lblJVReason)
        Me.grpJvEntry.Controls.Add(Me.btnJVClose)
        Me.grpJvEntry.Controls.Add(Me.btnJVSave)
        Me.grpJvEntry.Controls.Add(Me.XtbJVRemark)
        Me.grpJvEntry.Controls.Add(Me.XtbJVAmt)
        Me.grpJvEntry.Controls.Add(Me.dtJVDate)
        Me.grpJvEntry.Controls.Add(Me.XtbJVClientCode)
        Me.grpJvEntry.Controls.Add(Me.lblJVRemark)
        Me.grpJvEntry.Controls.Add(Me.lblJVAmount)
        Me.grpJvEntry.Controls.Add(Me.lblJVDate)
        Me.grpJvEntry.Controls.Add(Me.lblJVClientCode)
        Me.grpJvEntry.Location = New System.Drawing.Point(486, 156)
        Me.grpJvEntry.Name = "grpJvEntry"
        Me.grpJvEntry.Size = New System.Drawing.Size(475, 226)
        Me.grpJvEntry.TabIndex = 3
        Me.grpJvEntry.TabStop = False
        Me.grpJvEntry.Text = "JV Entry"
        '
        'btnJVRej
        '
        Me.btnJVRej.BackColor = System.Drawing.Color.LightSkyBlue
        Me.btnJVRej.ForeColor = System.Drawing.Color.MidnightBlue
        Me.btnJVRej.Location = New System.Drawing.Point(287, 198)
        Me.btnJVRej.Name = "btnJVRej"
        Me.btnJVRej.Size = New System.Drawing.Size(67, 23)
        Me.btnJVRej.TabIndex = 17
        Me.btnJVRej.Text = "Reject"
        Me.btnJVRej.UseVisualStyleBackColor = False
        '
        'xtbJVNo
        '
        Me.xtbJVNo.Alignment = 0
        Me.xtbJVNo.AllowNegative = False
        Me.xtbJVNo.AllowSpaces = True
        Me.xtbJVNo.AllowSplChars = False
        Me.xtbJVNo.Appearance = 0
        Me.xtbJVNo.AssocCtl = ""
        Me.xtbJVNo.BackColor = System.Drawing.Color.FromArgb(CType(CType(191, Byte), Integer), CType(CType(227, Byte), Integer), CType(CType(247, Byte), Integer))
        Me.xtbJVNo.BorderStyle1 = 1
        Me.xtbJVNo.CaseType = xtb.xtb.eCaseType.None
        Me.xtbJVNo.DataType = xtb.xtb.eDataType.Text
        Me.xtbJVNo.DateMask = "dd/mm/yyyy"
        Me.xtbJVNo.DecimalPlaces = 2
        Me.xtbJVNo.DefaultText = ""
        Me.xtbJVNo.DisabledColor = System.Drawing.Color.FromArgb(CType(CType(221, Byte), Integer), CType(CType(221, Byte), Integer), CType(CType(221, Byte), Integer))
        Me.xtbJVNo.Editable = True
        Me.xtbJVNo.FieldName = ""
        Me.xtbJVNo.ForeColor = System.Drawing.Color.Gray
        Me.xtbJVNo.GotFocusColor = System.Drawing.Color.FromArgb(CType(CType(192, Byte), Integer), CType(CType(255, Byte), Integer), CType(CType(255, Byte), Integer))
        Me.xtbJVNo.Location = New System.Drawing.Point(209, 14)
        Me.xtbJVNo.LockedColor = System.Drawing.Color.FromArgb(CType(CType(190, Byte), Integer), CType(CType(222, Byte), Integer), CType(CType(223, Byte), Integer))
        Me.xtbJVNo.LostFocusColor = System.Drawing.Color.FromArgb(CType(CType(220, Byte), Integer), CType(CType(240, Byte), Integer), CType(CType(255, Byte), Integer))
        Me.xtbJVNo.MaintainState = True
        Me.xtbJVNo.MustFillColor = System.Drawing.Color.FromArgb(CType(CType(191, Byte), Integer), CType(CType(227, Byte), Integer), CType(CType(247, Byte), Integer))
        Me.xtbJVNo.Name = "xtbJVNo"
        Me.xtbJVNo.Persist = False
        Me.xtbJVNo.RangeMax = 0.0R
        Me.xtbJVNo.RangeMin = 0.0R
        Me.xtbJVNo.Required = True
        Me.xtbJVNo.SaveData = True
        Me.xtbJVNo.Size = New System.Drawing.Size(167, 21)
        Me.xtbJVNo.TabIndex = 1
        Me.xtbJVNo.TabOnReturnKey = True
        Me.xtbJVNo.ValidData = False
        Me.xtbJVNo.ValidKeys = ""
        Me.xtbJVNo.ValidKeysData = Nothing
        '
        'lblJVNo
        '
        Me.lblJVNo.AutoSize = True
        Me.lblJVNo.Location = New System.Drawing.Point(92, 15)
        Me.lblJVNo.Name = "lblJVNo"
        Me.lblJVNo.Size = New System.Drawing.Size(38, 13)
        Me.lblJVNo.TabIndex = 0
        Me.lblJVNo.Text = "JV No."
        '
        'dtJVCreditTo
        '
        Me.dtJVCreditTo.CustomFormat = "dd-MMM-yyyy"
        Me.dtJVCreditTo.Format = System.Windows.Forms.DateTimePickerFormat.Custom
        Me.dtJVCreditTo.Location = New System.Drawing.Point(333, 172)
        Me.dtJVCreditTo.Name = "dtJVCreditTo"
        Me.dtJVCreditTo.Size = New System.Drawing.Size(96, 21)
        Me.dtJVCreditTo.TabIndex = 15
        '
        'lblTo
        '
        Me.lblTo.AutoSize = True
        Me.lblTo.Location = New System.Drawing.Point(309, 176)
        Me.lblTo.Name = "lblTo"
        Me.lblTo.Size = New System.Drawing.Size(19, 13)
        Me.lblTo.TabIndex = 14
        Me.lblTo.Text = "To"
        '
        'dtJVCreditFrom
        '
        Me.dtJVCreditFrom.CustomFormat = "dd-MMM-yyyy"
        Me.dtJVCreditFrom.Format = System.Windows.Forms.DateTimePickerFormat.Custom
        Me.dtJVCreditFrom.Location = New System.Drawing.Point(209, 172)
        Me.dtJVCreditFrom.Name = "dtJVCreditFrom"
        Me.dtJVCreditFrom.Size = New System.Drawing.Size(96, 21)
        Me.dtJVCreditFrom.TabIndex = 13
        '
        'lblCredit
        '
        Me.lblCredit.AutoSize = True
        Me.lblCredit.Location = New System.Drawing.Point(92, 176)
        Me.lblCredit.Name = "lblCredit"
        Me.lblCredit.Size = New System.Drawing.Size(88, 13)
        Me.lblCredit.TabIndex = 12
        Me.lblCredit.Text = "Credit For Period"
        '
        'cmbJVReasons
        '
        Me.cmbJVReasons.DropDownStyle = System.Windows.Forms.ComboBoxStyle.DropDownList
        Me.cmbJVReasons.FormattingEnabled = True
        Me.cmbJVReasons.Location = New System.Drawing.Point(209, 145)
        Me.cmbJVReasons.Name = "cmbJVReasons"
        Me.cmbJVReasons.Size = New System.Drawing.Size(220, 21)
        Me.cmbJVReasons.TabIndex = 11
        '
        'lblJVReason
        '
        Me.lblJVReason.AutoSize = True
        Me.lblJVReason.Location = New System.Drawing.Point(92, 148)
        Me.lblJVReason.Name = "lblJVReason"
        Me.lblJVReason.Size = New System.Drawing.Size(48, 13)
        Me.lblJVReason.TabIndex = 10
        Me.lblJVReason.Text = "Reasons"
        '
        'btnJVClose
        '
        Me.btnJVClose.BackColor = System.Drawing.Color.LightSkyBlue
        Me.btnJVClose.ForeColor = System.Drawing.Color.MidnightBlue
        Me.btnJVClose.Location = New System.Drawing.Point(362, 198)
        Me.btnJVClose.Name = "btnJVClose"
        Me.btnJVClose.Size = New System.Drawing.Size(67, 23)
        Me.btnJVClose.TabIndex = 18
        Me.btnJVClose.Text = "&Close"
        Me.btnJVClose.UseVisualStyleBackColor = False
        '
        'btnJVSave
        '
        Me.btnJVSave.BackColor = System.Drawing.Color.LightSkyBlue
        Me.btnJVSave.ForeColor = System.Drawing.Color.MidnightBlue
        Me.btnJVSave.Location = New System.Drawing.Point(209, 198)
        Me.btnJVSave.Name = "btnJVSave"
        Me.btnJVSave.Size = New System.Drawing.Size(67, 23)
        Me.btnJVSave.TabIndex = 16
        Me.btnJVSave.Text = "&Save"
        Me.btnJVSave.UseVisualStyleBackColor = False
        '
        'XtbJVRemark
        '
        Me.XtbJVRemark.Alignment = 0
        Me.XtbJVRemark.AllowNegative = False
        Me.XtbJVRemark.AllowSpaces = True
        Me.XtbJVRemark.AllowSplChars = False
        Me.XtbJVRemark.Appearance = 0
        Me.XtbJVRemark.AssocCtl = ""
        Me.XtbJVRemark.BackColor = System.Drawing.Color.FromArgb(CType(CType(191, Byte), Integer), CType(CType(227, Byte), Integer), CType(CType(247, Byte), Integer))
        Me.XtbJVRemark.BorderStyle1 = 1
        Me.XtbJVRemark.CaseType = xtb.xtb.eCaseType.None
        Me.XtbJVRemark.DataType = xtb.xtb.eDataType.Text
        Me.XtbJVRemark.DateMask = "dd/mm/yyyy"
        Me.XtbJVRemark.DecimalPlaces = 2
        Me.XtbJVRemark.DefaultText = ""
        Me.XtbJVRemark.DisabledColor = System.Drawing.Color.FromArgb(CType(CType(221, Byte), Integer), CType(CType(221, Byte), Integer), CType(CType(221, Byte), Integer))
        Me.XtbJVRemark.Editable = True
        Me.XtbJVRemark.FieldName = ""
        Me.XtbJVRemark.ForeColor = System.Drawing.Color.Gray
        Me.XtbJVRemark.GotFocusColor = System.Drawing.Color.FromArgb(CType(CType(192, Byte), Integer), CType(CType(255, Byte), Integer), CType(CType(255, Byte), Integer))
        Me.XtbJVRemark.Location = New System.Drawing.Point(209, 118)
        Me.XtbJVRemark.LockedColor = System.Drawing.Color.FromArgb(CType(CType(190, Byte), Integer), CType(CType(222, Byte), Integer), CType(CType(223, Byte), Integer))
        Me.XtbJVRemark.LostFocusColor = System.Drawing.Color.FromArgb(CType(CType(220, Byte), Integer), CType(CType(240, Byte), Integer), CType(CType(255, Byte), Integer))
        Me.XtbJVRemark.MaintainState = True
        Me.XtbJVRemark.MustFillColor = System.Drawing.Color.FromArgb(CType(CType(191, Byte), Integer), CType(CType(227, Byte), Integer), CType(CType(247, Byte), Integer))
        Me.XtbJVRemark.Name = "XtbJVRemark"
        Me.XtbJVRemark.Persist = False
        Me.XtbJVRemark.RangeMax = 0.0R
        Me.XtbJVRemark.RangeMin = 0.0R
        Me.XtbJVRemark.Required = True
        Me.XtbJVRemark.SaveData = True
        Me.XtbJVRemark.Size = New System.Drawing.Size(220, 21)
        Me.XtbJVRemark.TabIndex = 9
        Me.XtbJVRemark.TabOnReturnKey = True
        Me.XtbJVRemark.ValidData = False
        Me.XtbJVRemark.ValidKeys = ""
        Me.XtbJVRemark.ValidKeysData = Nothing
        '
        'XtbJVAmt
        '
        Me.XtbJVAmt.Alignment = 0
        Me.XtbJVAmt.AllowNegative = False
        Me.XtbJVAmt.AllowSpaces = True
        Me.XtbJVAmt.AllowSplChars = False
        Me.XtbJVAmt.Appearance = 0
        Me.XtbJVAmt.AssocCtl = ""
        Me.XtbJVAmt.BackColor = System.Drawing.Color.FromArgb(CType(CType(191, Byte), Integer), CType(CType(227, Byte), Integer), CType(CType(247, Byte), Integer))
        Me.XtbJVAmt.BorderStyle1 = 1
        Me.XtbJVAmt.CaseType = xtb.xtb.eCaseType.None
        Me.XtbJVAmt.DataType = xtb.xtb.eDataType.Text
        Me.XtbJVAmt.DateMask = "dd/mm/yyyy"
        Me.XtbJVAmt.DecimalPlaces = 2
        Me.XtbJVAmt.DefaultText = ""
        Me.XtbJVAmt.DisabledColor = System.Drawing.Color.FromArgb(CType(CType(221, Byte), Integer), CType(CType(221, Byte), Integer), CType(CType(221, Byte), Integer))
        Me.XtbJVAmt.Editable = True
        Me.XtbJVAmt.FieldName = ""
        Me.XtbJVAmt.ForeColor = System.Drawing.Color.Gray
        Me.XtbJVAmt.GotFocusColor = System.Drawing.Color.FromArgb(CType(CType(192, Byte), Integer), CType(CType(255, Byte), Integer), CType(CType(255, Byte), Integer))
        Me.XtbJVAmt.Location = New System.Drawing.Point(209, 92)
        Me.XtbJVAmt.LockedColor = System.Drawing.Color.FromArgb(CType(CType(190, Byte), Integer), CType(CType(222, Byte), Integer), CType(CType(223, Byte), Integer))
        Me.XtbJVAmt.LostFocusColor = System.Drawing.Color.FromArgb(CType(CType(220, Byte), Integer), CType(CType(240, Byte), Integer), CType(CType(255, Byte), Integer))
        Me.XtbJVAmt.MaintainState = True
        Me.XtbJVAmt.MustFillColor = System.Drawing.Color.FromArgb(CType(CType(191, Byte), Integer), CType(CType(227, Byte), Integer), CType(CType(247, Byte), Integer))
        Me.XtbJVAmt.Name = "XtbJVAmt"
        Me.XtbJVAmt.Persist = False
        Me.XtbJVAmt.RangeMax = 0.0R
        Me.XtbJVAmt.RangeMin = 0.0R
        Me.XtbJVAmt.Required = True
        Me.XtbJVAmt.SaveData = True
        Me.XtbJVAmt.Size = New System.Drawing.Size(167, 21)
        Me.XtbJVAmt.TabIndex = 7
        Me.XtbJVAmt.TabOnReturnKey = True
        Me.XtbJVAmt.ValidData = False
        Me.XtbJVAmt.ValidKeys = ""
        Me.XtbJVAmt.ValidKeysData = Nothing
        '
        'dtJVDate
        '
        Me.dtJVDate.CustomFormat = "dd-MMM-yyyy"
        Me.dtJVDate.Format = System.Windows.Forms.DateTimePickerFormat.Custom
        Me.dtJVDate.Location = New System.Drawing.Point(209, 66)
        Me.dtJVDate.Name = "dtJVDate"
        Me.dtJVDate.Size = New System.Drawing.Size(167, 21)
        Me.dtJVDate.TabIndex = 5
        '
        'XtbJVClientCode
        '
        Me.XtbJVClientCode.Alignment = 0
        Me.XtbJVClientCode.AllowNegative = False
        Me.XtbJVClientCode.AllowSpaces = True
        Me.XtbJVClientCode.AllowSplChars = False
        Me.XtbJVClientCode.Appearance = 0
        Me.XtbJVClientCode.AssocCtl = ""
        Me.XtbJVClientCode.BackColor = System.Drawing.Color.FromArgb(CType(CType(191, Byte), Integer), CType(CType(227, Byte), Integer), CType(CType(247, Byte), Integer))
        Me.XtbJVClientCode.BorderStyle1 = 1
        Me.XtbJVClientCode.CaseType = xtb.xtb.eCaseType.None
        Me.XtbJVClientCode.DataType = xtb.xtb.eDataType.Text
        Me.XtbJVClientCode.DateMask = "dd/mm/yyyy"
        Me.XtbJVClientCode.DecimalPlaces = 2
        Me.XtbJVClientCode.DefaultText = ""
        Me.XtbJVClientCode.DisabledColor = System.Drawing.Color.FromArgb(CType(CType(221, Byte), Integer), CType(CType(221, Byte), Integer), CType(CType(221, Byte), Integer))
        Me.XtbJVClientCode.Editable = True
        Me.XtbJVClientCode.FieldName = ""
        Me.XtbJVClientCode.ForeColor = System.Drawing.Color.Gray
        Me.XtbJVClientCode.GotFocusColor = System.Drawing.Color.FromArgb(CType(CType(192, Byte), Integer), CType(CType(255, Byte), Integer), CType(CType(255, Byte), Integer))
        Me.XtbJVClientCode.Location = New System.Drawing.Point(209, 40)
        Me.XtbJVClientCode.LockedColor = System.Drawing.Color.FromArgb(CType(CType(190, Byte), Integer), CType(CType(222, Byte), Integer), CType(CType(223, Byte), Integer))
        Me.XtbJVClientCode.LostFocusColor = System.Drawing.Color.FromArgb(CType(CType(220, Byte), Integer), CType(CType(240, Byte), Integer), CType(CType(255, Byte), Integer))
        Me.XtbJVClientCode.MaintainState = True
        Me.XtbJVClientCode.MustFillColor = System.Drawing.Color.FromArgb(CType(CType(191, Byte), Integer), CType(CType(227, Byte), Integer), CType(CType(247, Byte), Integer))
        Me.XtbJVClientCode.Name = "XtbJVClientCode"
        Me.XtbJVClientCode.Persist = False
        Me.XtbJVClientCode.RangeMax = 0.0R
        Me.XtbJVClientCode.RangeMin = 0.0R
        Me.XtbJVClientCode.Required = True
        Me.XtbJVClientCode.SaveData = True
        Me.XtbJVClientCode.Size = New System.Drawing.Size(167, 21)
        Me.XtbJVClientCode.TabIndex = 3
        Me.XtbJVClientCode.TabOnReturnKey = True
        Me.XtbJVClientCode.ValidData = False
        Me.XtbJVClientCode.ValidKeys = ""
        Me.XtbJVClientCode.ValidKeysData = Nothing
        '
        'lblJVRemark
        '
        Me.lblJVRemark.AutoSize = True
        Me.lblJVRemark.Location = New System.Drawing.Point(92, 122)
        Me.lblJVRemark.Name = "lblJVRemark"
        Me.lblJVRemark.Size = New System.Drawing.Size(48, 13)
        Me.lblJVRemark.TabIndex = 8
        Me.lblJVRemark.Text = cRemarks
        '
        'lblJVAmount
        '
        Me.lblJVAmount.AutoSize = True
        Me.lblJVAmount.Location = New System.Drawing.Point(92, 95)
        Me.lblJVAmount.Name = "lblJVAmount"
        Me.lblJVAmount.Size = New System.Drawing.Size(44, 13)
        Me.lblJVAmount.TabIndex = 6
        Me.lblJVAmount.Text = cAMt
        '
        'lblJVDate
        '
        Me.lblJVDate.AutoSize = True
        Me.lblJVDate.Location = New System.Drawing.Point(92, 68)
        Me.lblJVDate.Name = "lblJVDate"
        Me.lblJVDate.Size = New System.Drawing.Size(33, 13)
        Me.lblJVDate.TabIndex = 4
        Me.lblJVDate.Text = "Date "
        '
        'lblJVClientCode
        '
        Me.lblJVClientCode.AutoSize = True
        Me.lblJVClientCode.Location = New System.Drawing.Point(92, 41)
        Me.lblJVClientCode.Name = "lblJVClientCode"
        Me.lblJVClientCode.Size = New System.Drawing.Size(62, 13)
        Me.lblJVClientCode.TabIndex = 2
        Me.lblJVClientCode.Text = "Client Code"
        '
        'grpJournals
        '
        Me.grpJournals.Controls.Add(Me.btnJRej)
        Me.grpJournals.Controls.Add(Me.xtbJno)
        Me.grpJournals.Controls.Add(Me.lblJNo)
        Me.grpJournals.Controls.Add(Me.XtbCrClient)
        Me.grpJournals.Controls.Add(Me.lblCrClient)
        Me.grpJournals.Controls.Add(Me.btnJourClose)
        Me.grpJournals.Controls.Add(Me.btnJourSave)
        Me.grpJournals.Controls.Add(Me.XtbJournalRemarks)
        Me.grpJournals.Controls.Add(Me.XtbJournalAmt)
        Me.grpJournals.Controls.Add(Me.dtJournals)
        Me.grpJournals.Controls.Add(Me.XtbDrClient)
        Me.grpJournals.Controls.Add(Me.lblJournalRemarks)
        Me.grpJournals.Controls.Add(Me.lblJournalAmt)
        Me.grpJournals.Controls.Add(Me.lblJournal)
        Me.grpJournals.Controls.Add(Me.lblDrClient)
        Me.grpJournals.Location = New System.Drawing.Point(486, 388)
        Me.grpJournals.Name = "grpJournals"
        Me.grpJournals.Size = New System.Drawing.Size(475, 226)
        Me.grpJournals.TabIndex = 4
        Me.grpJournals.TabStop = False
        Me.grpJournals.Text = "Journals"
        '
        'btnJRej
        '
        Me.btnJRej.BackColor = System.Drawing.Color.LightSkyBlue
        Me.btnJRej.ForeColor = System.Drawing.Color.MidnightBlue
        Me.btnJRej.Location = New System.Drawing.Point(285, 196)
        Me.btnJRej.Name = "btnJRej"
        Me.btnJRej.Size = New System.Drawing.Size(67, 23)
        Me.btnJRej.TabIndex = 13
        Me.btnJRej.Text = "Reject"
        Me.btnJRej.UseVisualStyleBackColor = False
        '
        'xtbJno
        '
        Me.xtbJno.Alignment = 0
        Me.xtbJno.AllowNegative = False
        Me.xtbJno.AllowSpaces = True
        Me.xtbJno.AllowSplChars = False
        Me.xtbJno.Appearance = 0
        Me.xtbJno.AssocCtl = ""
        Me.xtbJno.BackColor = System.Drawing.Color.FromArgb(CType(CType(191, Byte), Integer), CType(CType(227, Byte), Integer), CType(CType(247, Byte), Integer))
        Me.xtbJno.BorderStyle1 = 1
        Me.xtbJno.CaseType = xtb.xtb.eCaseType.None
        Me.xtbJno.DataType = xtb.xtb.eDataType.Text
        Me.xtbJno.DateMask = "dd/mm/yyyy"
        Me.xtbJno.DecimalPlaces = 2
        Me.xtbJno.DefaultText = ""
        Me.xtbJno.DisabledColor = System.Drawing.Color.FromArgb(CType(CType(221, Byte), Integer), CType(CType(221, Byte), Integer), CType(CType(221, Byte), Integer))
        Me.xtbJno.Editable = True
        Me.xtbJno.FieldName = ""
        Me.xtbJno.ForeColor = System.Drawing.Color.Gray
        Me.xtbJno.GotFocusColor = System.Drawing.Color.FromArgb(CType(CType(192, Byte), Integer), CType(CType(255, Byte), Integer), CType(CType(255, Byte), Integer))
        Me.xtbJno.Location = New System.Drawing.Point(209, 38)
        Me.xtbJno.LockedColor = System.Drawing.Color.FromArgb(CType(CType(190, Byte), Integer), CType(CType(222, Byte), Integer), CType(CType(223, Byte), Integer))
        Me.xtbJno.LostFocusColor = System.Drawing.Color.FromArgb(CType(CType(220, Byte), Integer), CType(CType(240, Byte), Integer), CType(CType(255, Byte), Integer))
        Me.xtbJno.MaintainState = True
        Me.xtbJno.MustFillColor = System.Drawing.Color.FromArgb(CType(CType(191, Byte), Integer), CType(CType(227, Byte), Integer), CType(CType(247, Byte), Integer))
        Me.xtbJno.Name = "xtbJno"
        Me.xtbJno.Persist = False
        Me.xtbJno.RangeMax = 0.0R
        Me.xtbJno.RangeMin = 0.0R
        Me.xtbJno.Required = True
        Me.xtbJno.SaveData = True
        Me.xtbJno.Size = New System.Drawing.Size(167, 21)
        Me.xtbJno.TabIndex = 1
        Me.xtbJno.TabOnReturnKey = True
        Me.xtbJno.ValidData = False
        Me.xtbJno.ValidKeys = ""
        Me.xtbJno.ValidKeysData = Nothing
        '
        'lblJNo
        '
        Me.lblJNo.AutoSize = True
        Me.lblJNo.Location = New System.Drawing.Point(92, 41)
        Me.lblJNo.Name = "lblJNo"
        Me.lblJNo.Size = New System.Drawing.Size(58, 13)
        Me.lblJNo.TabIndex = 0
        Me.lblJNo.Text = "Journal No"
        '
        'XtbCrClient
        '
        Me.XtbCrClient.Alignment = 0
        Me.XtbCrClient.AllowNegative = False
        Me.XtbCrClient.AllowSpaces = True
        Me.XtbCrClient.AllowSplChars = False
        Me.XtbCrClient.Appearance = 0
        Me.XtbCrClient.AssocCtl = ""
        Me.XtbCrClient.BackColor = System.Drawing.Color.FromArgb(CType(CType(191, Byte), Integer), CType(CType(227, Byte), Integer), CType(CType(247, Byte), Integer))
        Me.XtbCrClient.BorderStyle1 = 1
        Me.XtbCrClient.CaseType = xtb.xtb.eCaseType.None
        Me.XtbCrClient.DataType = xtb.xtb.eDataType.Text
        Me.XtbCrClient.DateMask = "dd/mm/yyyy"
        Me.XtbCrClient.DecimalPlaces = 2
        Me.XtbCrClient.DefaultText = ""
        Me.XtbCrClient.DisabledColor = System.Drawing.Color.FromArgb(CType(CType(221, Byte), Integer), CType(CType(221, Byte), Integer), CType(CType(221, Byte), Integer))
        Me.XtbCrClient.Editable = True
        Me.XtbCrClient.FieldName = ""
        Me.XtbCrClient.ForeColor = System.Drawing.Color.Gray
        Me.XtbCrClient.GotFocusColor = System.Drawing.Color.FromArgb(CType(CType(192, Byte), Integer), CType(CType(255, Byte), Integer), CType(CType(255, Byte), Integer))
        Me.XtbCrClient.Location = New System.Drawing.Point(209, 64)
        Me.XtbCrClient.LockedColor = System.Drawing.Color.FromArgb(CType(CType(190, Byte), Integer), CType(CType(222, Byte), Integer), CType(CType(223, Byte), Integer))
        Me.XtbCrClient.LostFocusColor = System.Drawing.Color.FromArgb(CType(CType(220, Byte), Integer), CType(CType(240, Byte), Integer), CType(CType(255, Byte), Integer))
        Me.XtbCrClient.MaintainState = True
        Me.XtbCrClient.MustFillColor = System.Drawing.Color.FromArgb(CType(CType(191, Byte), Integer), CType(CType(227, Byte), Integer), CType(CType(247, Byte), Integer))
        Me.XtbCrClient.Name = "XtbCrClient"
        Me.XtbCrClient.Persist = False
        Me.XtbCrClient.RangeMax = 0.0R
        Me.XtbCrClient.RangeMin = 0.0R
        Me.XtbCrClient.Required = True
        Me.XtbCrClient.SaveData = True
        Me.XtbCrClient.Size = New System.Drawing.Size(167, 21)
        Me.XtbCrClient.TabIndex = 3
        Me.XtbCrClient.TabOnReturnKey = True
        Me.XtbCrClient.ValidData = False
        Me.XtbCrClient.ValidKeys = ""
        Me.XtbCrClient.ValidKeysData = Nothing
        '
        'lblCrClient
        '
        Me.lblCrClient.AutoSize = True
        Me.lblCrClient.Location = New System.Drawing.Point(92, 65)
        Me.lblCrClient.Name = "lblCrClient"
        Me.lblCrClient.Size = New System.Drawing.Size(73, 13)
        Me.lblCrClient.TabIndex = 2
        Me.lblCrClient.Text = "Credit Client :"
        '
        'btnJourClose
        '
        Me.btnJourClose.BackColor = System.Drawing.Color.LightSkyBlue
        Me.btnJourClose.ForeColor = System.Drawing.Color.MidnightBlue
        Me.btnJourClose.Location = New System.Drawing.Point(361, 196)
        Me.btnJourClose.Name = "btnJourClose"
        Me.btnJourClose.Size = New System.Drawing.Size(67, 23)
        Me.btnJourClose.TabIndex = 14
        Me.btnJourClose.Text = "&Close"
        Me.btnJourClose.UseVisualStyleBackColor = False
        '
        'btnJourSave
        '
        Me.btnJourSave.BackColor = System.Drawing.Color.LightSkyBlue
        Me.btnJourSave.ForeColor = System.Drawing.Color.MidnightBlue
        Me.btnJourSave.Location = New System.Drawing.Point(209, 196)
        Me.btnJourSave.Name = "btnJourSave"
        Me.btnJourSave.Size = New System.Drawing.Size(67, 23)
        Me.btnJourSave.TabIndex = 12
        Me.btnJourSave.Text = "&Save"
        Me.btnJourSave.UseVisualStyleBackColor = False
        '
        'XtbJournalRemarks
        '
        Me.XtbJournalRemarks.Alignment = 0
        Me.XtbJournalRemarks.AllowNegative = False
        Me.XtbJournalRemarks.AllowSpaces = True
        Me.XtbJournalRemarks.AllowSplChars = False
        Me.XtbJournalRemarks.Appearance = 0
        Me.XtbJournalRemarks.AssocCtl = ""
        Me.XtbJournalRemarks.BackColor = System.Drawing.Color.FromArgb(CType(CType(191, Byte), Integer), CType(CType(227, Byte), Integer), CType(CType(247, Byte), Integer))
        Me.XtbJournalRemarks.BorderStyle1 = 1
        Me.XtbJournalRemarks.CaseType = xtb.xtb.eCaseType.None
        Me.XtbJournalRemarks.DataType = xtb.xtb.eDataType.Text
        Me.XtbJournalRemarks.DateMask = "dd/mm/yyyy"
        Me.XtbJournalRemarks.DecimalPlaces = 2
        Me.XtbJournalRemarks.DefaultText = ""
        Me.XtbJournalRemarks.DisabledColor = System.Drawing.Color.FromArgb(CType(CType(221, Byte), Integer), CType(CType(221, Byte), Integer), CType(CType(221, Byte), Integer))
        Me.XtbJournalRemarks.Editable = True
        Me.XtbJournalRemarks.FieldName = ""
        Me.XtbJournalRemarks.ForeColor = System.Drawing.Color.Gray
        Me.XtbJournalRemarks.GotFocusColor = System.Drawing.Color.FromArgb(CType(CType(192, Byte), Integer), CType(CType(255, Byte), Integer), CType(CType(255, Byte), Integer))
        Me.XtbJournalRemarks.Location = New System.Drawing.Point(209, 169)
        Me.XtbJournalRemarks.LockedColor = System.Drawing.Color.FromArgb(CType(CType(190, Byte), Integer), CType(CType(222, Byte), Integer), CType(CType(223, Byte), Integer))
        Me.XtbJournalRemarks.LostFocusColor = System.Drawing.Color.FromArgb(CType(CType(220, Byte), Integer), CType(CType(240, Byte), Integer), CType(CType(255, Byte), Integer))
        Me.XtbJournalRemarks.MaintainState = True
        Me.XtbJournalRemarks.MustFillColor = System.Drawing.Color.FromArgb(CType(CType(191, Byte), Integer), CType(CType(227, Byte), Integer), CType(CType(247, Byte), Integer))
        Me.XtbJournalRemarks.Name = "XtbJournalRemarks"
        Me.XtbJournalRemarks.Persist = False
        Me.XtbJournalRemarks.RangeMax = 0.0R
        Me.XtbJournalRemarks.RangeMin = 0.0R
        Me.XtbJournalRemarks.Required = True
        Me.XtbJournalRemarks.SaveData = True
        Me.XtbJournalRemarks.Size = New System.Drawing.Size(220, 21)
        Me.XtbJournalRemarks.TabIndex = 11
        Me.XtbJournalRemarks.TabOnReturnKey = True
        Me.XtbJournalRemarks.ValidData = False
        Me.XtbJournalRemarks.ValidKeys = ""
        Me.XtbJournalRemarks.ValidKeysData = Nothing
        '
        'XtbJournalAmt
        '
        Me.XtbJournalAmt.Alignment = 0
        Me.XtbJournalAmt.AllowNegative = False
        Me.XtbJournalAmt.AllowSpaces = True
        Me.XtbJournalAmt.AllowSplChars = False
        Me.XtbJournalAmt.Appearance = 0
        Me.XtbJournalAmt.AssocCtl = ""
        Me.XtbJournalAmt.BackColor = System.Drawing.Color.FromArgb(CType(CType(191, Byte), Integer), CType(CType(227, Byte), Integer), CType(CType(247, Byte), Integer))
        Me.XtbJournalAmt.BorderStyle1 = 1
        Me.XtbJournalAmt.CaseType = xtb.xtb.eCaseType.None
        Me.XtbJournalAmt.DataType = xtb.xtb.eDataType.Text
        Me.XtbJournalAmt.DateMask = "dd/mm/yyyy"
        Me.XtbJournalAmt.DecimalPlaces = 2
        Me.XtbJournalAmt.DefaultText = ""
        Me.XtbJournalAmt.DisabledColor = System.Drawing.Color.FromArgb(CType(CType(221, Byte), Integer), CType(CType(221, Byte), Integer), CType(CType(221, Byte), Integer))
        Me.XtbJournalAmt.Editable = True
        Me.XtbJournalAmt.FieldName = ""
        Me.XtbJournalAmt.ForeColor = System.Drawing.Color.Gray
        Me.XtbJournalAmt.GotFocusColor = System.Drawing.Color.FromArgb(CType(CType(192, Byte), Integer), CType(CType(255, Byte), Integer), CType(CType(255, Byte), Integer))
        Me.XtbJournalAmt.Location = New System.Drawing.Point(209, 143)
        Me.XtbJournalAmt.LockedColor = System.Drawing.Color.FromArgb(CType(CType(190, Byte), Integer), CType(CType(222, Byte), Integer), CType(CType(223, Byte), Integer))
        Me.XtbJournalAmt.LostFocusColor = System.Drawing.Color.FromArgb(CType(CType(220, Byte), Integer), CType(CType(240, Byte), Integer), CType(CType(255, Byte), Integer))
        Me.XtbJournalAmt.MaintainState = True
        Me.XtbJournalAmt.MustFillColor = System.Drawing.Color.FromArgb(CType(CType(191, Byte), Integer), CType(CType(227, Byte), Integer), CType(CType(247, Byte), Integer))
        Me.XtbJournalAmt.Name = "XtbJournalAmt"
        Me.XtbJournalAmt.Persist = False
        Me.XtbJournalAmt.RangeMax = 0.0R
        Me.XtbJournalAmt.RangeMin = 0.0R
        Me.XtbJournalAmt.Required = True
        Me.XtbJournalAmt.SaveData = True
        Me.XtbJournalAmt.Size = New System.Drawing.Size(167, 21)
        Me.XtbJournalAmt.TabIndex = 9
        Me.XtbJournalAmt.TabOnReturnKey = True
        Me.XtbJournalAmt.ValidData = False
        Me.XtbJournalAmt.ValidKeys = ""
        Me.XtbJournalAmt.ValidKeysData = Nothing
        '
        'dtJournals
        '
        Me.dtJournals.CustomFormat = "dd-MMM-yyyy"
        Me.dtJournals.Format = System.Windows.Forms.DateTimePickerFormat.Custom
        Me.dtJournals.Location = New System.Drawing.Point(209, 117)
        Me.dtJournals.Name = "dtJournals"
        Me.dtJournals.Size = New System.Drawing.Size(167, 21)
        Me.dtJournals.TabIndex = 7
        '
        'XtbDrClient
        '
        Me.XtbDrClient.Alignment = 0
        Me.XtbDrClient.AllowNegative = False
        Me.XtbDrClient.AllowSpaces = True
        Me.XtbDrClient.AllowSplChars = False
        Me.XtbDrClient.Appearance = 0
        Me.XtbDrClient.AssocCtl = ""
        Me.XtbDrClient.BackColor = System.Drawing.Color.FromArgb(CType(CType(191, Byte), Integer), CType(CType(227, Byte), Integer), CType(CType(247, Byte), Integer))
        Me.XtbDrClient.BorderStyle1 = 1
        Me.XtbDrClient.CaseType = xtb.xtb.eCaseType.None
        Me.XtbDrClient.DataType = xtb.xtb.eDataType.Text
        Me.XtbDrClient.DateMask = "dd/mm/yyyy"
        Me.XtbDrClient.DecimalPlaces = 2
        Me.XtbDrClient.DefaultText = ""
        Me.XtbDrClient.DisabledColor = System.Drawing.Color.FromArgb(CType(CType(221, Byte), Integer), CType(CType(221, Byte), Integer), CType(CType(221, Byte), Integer))
        Me.XtbDrClient.Editable = True
        Me.XtbDrClient.FieldName = ""
        Me.XtbDrClient.ForeColor = System.Drawing.Color.Gray
        Me.XtbDrClient.GotFocusColor = System.Drawing.Color.FromArgb(CType(CType(192, Byte), Integer), CType(CType(255, Byte), Integer), CType(CType(255, Byte), Integer))
        Me.XtbDrClient.Location = New System.Drawing.Point(209, 91)
        Me.XtbDrClient.LockedColor = System.Drawing.Color.FromArgb(CType(CType(190, Byte), Integer), CType(CType(222, Byte), Integer), CType(CType(223, Byte), Integer))
        Me.XtbDrClient.LostFocusColor = System.Drawing.Color.FromArgb(CType(CType(220, Byte), Integer), CType(CType(240, Byte), Integer), CType(CType(255, Byte), Integer))
        Me.XtbDrClient.MaintainState = True
        Me.XtbDrClient.MustFillColor = System.Drawing.Color.FromArgb(CType(CType(191, Byte), Integer), CType(CType(227, Byte), Integer), CType(CType(247, Byte), Integer))
        Me.XtbDrClient.Name = "XtbDrClient"
        Me.XtbDrClient.Persist = False
        Me.XtbDrClient.RangeMax = 0.0R
        Me.XtbDrClient.RangeMin = 0.0R
        Me.XtbDrClient.Required = True
        Me.XtbDrClient.SaveData = True
        Me.XtbDrClient.Size = New System.Drawing.Size(167, 21)
        Me.XtbDrClient.TabIndex = 5
        Me.XtbDrClient.TabOnReturnKey = True
        Me.XtbDrClient.ValidData = False
        Me.XtbDrClient.ValidKeys = ""
        Me.XtbDrClient.ValidKeysData = Nothing
        '
        'lblJournalRemarks
        '
        Me.lblJournalRemarks.AutoSize = True
        Me.lblJournalRemarks.Location = New System.Drawing.Point(92, 173)
        Me.lblJournalRemarks.Name = "lblJournalRemarks"
        Me.lblJournalRemarks.Size = New System.Drawing.Size(48, 13)
        Me.lblJournalRemarks.TabIndex = 10
        Me.lblJournalRemarks.Text = cRemarks
        '
        'lblJournalAmt
        '
        Me.lblJournalAmt.AutoSize = True
        Me.lblJournalAmt.Location = New System.Drawing.Point(92, 146)
        Me.lblJournalAmt.Name = "lblJournalAmt"
        Me.lblJournalAmt.Size = New System.Drawing.Size(44, 13)
        Me.lblJournalAmt.TabIndex = 8
        Me.lblJournalAmt.Text = cAmt
        '
        'lblJournal
        '
        Me.lblJournal.AutoSize = True
        Me.lblJournal.Location = New System.Drawing.Point(92, 119)
        Me.lblJournal.Name = "lblJournal"
        Me.lblJournal.Size = New System.Drawing.Size(71, 13)
        Me.lblJournal.TabIndex = 6
        Me.lblJournal.Text = "Journal Date "
        '
        'lblDrClient
        '
        Me.lblDrClient.AutoSize = True
        Me.lblDrClient.Location = New System.Drawing.Point(92, 92)
        Me.lblDrClient.Name = "lblDrClient"
        Me.lblDrClient.Size = New System.Drawing.Size(69, 13)
        Me.lblDrClient.TabIndex = 4
        Me.lblDrClient.Text = "Debit Client :"
        '
        'pnlAssetReg
        '
        Me.pnlAssetReg.Controls.Add(Me.grpAssetReg)
        Me.pnlAssetReg.Location = New System.Drawing.Point(514, 620)
        Me.pnlAssetReg.Name = "pnlAssetReg"
        Me.pnlAssetReg.Size = New System.Drawing.Size(688, 397)
        Me.pnlAssetReg.TabIndex = 6
        '
        'grpAssetReg
        '
        Me.grpAssetReg.Controls.Add(Me.btnAssetRej)
        Me.grpAssetReg.Controls.Add(Me.grpWarranty)
        Me.grpAssetReg.Controls.Add(Me.grpHolderInfo)
        Me.grpAssetReg.Controls.Add(Me.grpAssetInfo)
        Me.grpAssetReg.Controls.Add(Me.btnAssetClose)
        Me.grpAssetReg.Controls.Add(Me.btnAssetSave)
        Me.grpAssetReg.Location = New System.Drawing.Point(3, 3)
        Me.grpAssetReg.Name = "grpAssetReg"
        Me.grpAssetReg.Size = New System.Drawing.Size(681, 385)
        Me.grpAssetReg.TabIndex = 0
        Me.grpAssetReg.TabStop = False
        Me.grpAssetReg.Text = "Asset Register"
        '
        'btnAssetRej
        '
        Me.btnAssetRej.BackColor = System.Drawing.Color.LightSkyBlue
        Me.btnAssetRej.ForeColor = System.Drawing.Color.MidnightBlue
        Me.btnAssetRej.Location = New System.Drawing.Point(308, 360)
        Me.btnAssetRej.Name = "btnAssetRej"
        Me.btnAssetRej.Size = New System.Drawing.Size(67, 23)
        Me.btnAssetRej.TabIndex = 20
        Me.btnAssetRej.Text = "Reject"
        Me.btnAssetRej.UseVisualStyleBackColor = False
        '
        'grpWarranty
        '
        Me.grpWarranty.CausesValidation = False
        Me.grpWarranty.Controls.Add(Me.chkWarranty)
        Me.grpWarranty.Controls.Add(Me.lblWarrDesc)
        Me.grpWarranty.Controls.Add(Me.xtbWarrDesc)
        Me.grpWarranty.Controls.Add(Me.dtpWarrExp)
        Me.grpWarranty.Controls.Add(Me.lblWarrExp)
        Me.grpWarranty.Location = New System.Drawing.Point(357, 191)
        Me.grpWarranty.Name = "grpWarranty"
        Me.grpWarranty.Size = New System.Drawing.Size(318, 166)
        Me.grpWarranty.TabIndex = 3
        Me.grpWarranty.TabStop = False
        Me.grpWarranty.Text = "Warranty "
        '
        'chkWarranty
        '
        Me.chkWarranty.AutoSize = True
        Me.chkWarranty.Location = New System.Drawing.Point(16, 23)
        Me.chkWarranty.Name = "chkWarranty"
        Me.chkWarranty.Size = New System.Drawing.Size(112, 17)
        Me.chkWarranty.TabIndex = 0
        Me.chkWarranty.Text = "Warranty Needed"
        Me.chkWarranty.UseVisualStyleBackColor = True
        '
        'lblWarrDesc
        '
        Me.lblWarrDesc.AutoSize = True
        Me.lblWarrDesc.Location = New System.Drawing.Point(8, 55)
        Me.lblWarrDesc.Name = "lblWarrDesc"
        Me.lblWarrDesc.Size = New System.Drawing.Size(109, 13)
        Me.lblWarrDesc.TabIndex = 1
        Me.lblWarrDesc.Text = "Warranty Description"
        '
        'xtbWarrDesc
        '
        Me.xtbWarrDesc.Alignment = 0
        Me.xtbWarrDesc.AllowNegative = False
        Me.xtbWarrDesc.AllowSpaces = True
        Me.xtbWarrDesc.AllowSplChars = False
        Me.xtbWarrDesc.Appearance = 0
        Me.xtbWarrDesc.AssocCtl = ""
        Me.xtbWarrDesc.BackColor = System.Drawing.Color.FromArgb(CType(CType(191, Byte), Integer), CType(CType(227, Byte), Integer), CType(CType(247, Byte), Integer))
        Me.xtbWarrDesc.BorderStyle1 = 1
        Me.xtbWarrDesc.CaseType = xtb.xtbTextArea.eCaseType.None
        Me.xtbWarrDesc.DataType = xtb.xtbTextArea.eDataType.Text
        Me.xtbWarrDesc.DateMask = "dd/mm/yyyy"
        Me.xtbWarrDesc.DecimalPlaces = 2
        Me.xtbWarrDesc.DefaultText = ""
        Me.xtbWarrDesc.DisabledColor = System.Drawing.Color.FromArgb(CType(CType(221, Byte), Integer), CType(CType(221, Byte), Integer), CType(CType(221, Byte), Integer))
        Me.xtbWarrDesc.Editable = True
        Me.xtbWarrDesc.FieldName = ""
        Me.xtbWarrDesc.ForeColor = System.Drawing.Color.Gray
        Me.xtbWarrDesc.GotFocusColor = System.Drawing.Color.FromArgb(CType(CType(192, Byte), Integer), CType(CType(255, Byte), Integer), CType(CType(255, Byte), Integer))
        Me.xtbWarrDesc.Location = New System.Drawing.Point(118, 50)
        Me.xtbWarrDesc.LockedColor = System.Drawing.Color.FromArgb(CType(CType(190, Byte), Integer), CType(CType(222, Byte), Integer), CType(CType(223, Byte), Integer))
        Me.xtbWarrDesc.LostFocusColor = System.Drawing.Color.FromArgb(CType(CType(220, Byte), Integer), CType(CType(240, Byte), Integer), CType(CType(255, Byte), Integer))
        Me.xtbWarrDesc.MaintainState = True
        Me.xtbWarrDesc.Multiline = True
        Me.xtbWarrDesc.MustFillColor = System.Drawing.Color.FromArgb(CType(CType(191, Byte), Integer), CType(CType(227, Byte), Integer), CType(CType(247, Byte), Integer))
        Me.xtbWarrDesc.Name = "xtbWarrDesc"
        Me.xtbWarrDesc.Persist = False
        Me.xtbWarrDesc.RangeMax = 0.0R
        Me.xtbWarrDesc.RangeMin = 0.0R
        Me.xtbWarrDesc.Required = True
        Me.xtbWarrDesc.SaveData = True
        Me.xtbWarrDesc.Size = New System.Drawing.Size(194, 62)
        Me.xtbWarrDesc.TabIndex = 2
        Me.xtbWarrDesc.TabOnReturnKey = True
        Me.xtbWarrDesc.ValidData = False
        Me.xtbWarrDesc.ValidKeys = ""
        Me.xtbWarrDesc.ValidKeysData = Nothing
        '
        'dtpWarrExp
        '
        Me.dtpWarrExp.CustomFormat = "dd-MMM-yyyy"
        Me.dtpWarrExp.Format = System.Windows.Forms.DateTimePickerFormat.Custom
        Me.dtpWarrExp.Location = New System.Drawing.Point(118, 122)
        Me.dtpWarrExp.Name = "dtpWarrExp"
        Me.dtpWarrExp.Size = New System.Drawing.Size(167, 21)
        Me.dtpWarrExp.TabIndex = 4
        '
        'lblWarrExp
        '
        Me.lblWarrExp.AutoSize = True
        Me.lblWarrExp.Location = New System.Drawing.Point(9, 126)
        Me.lblWarrExp.Name = "lblWarrExp"
        Me.lblWarrExp.Size = New System.Drawing.Size(108, 13)
        Me.lblWarrExp.TabIndex = 3
        Me.lblWarrExp.Text = "Warranty Expires On"
        '
        'grpHolderInfo
        '
        Me.grpHolderInfo.Controls.Add(Me.lblLoc)
        Me.grpHolderInfo.Controls.Add(Me.xtbLoc)
        Me.grpHolderInfo.Controls.Add(Me.lblBillNo)
        Me.grpHolderInfo.Controls.Add(Me.xtbBillNo)
        Me.grpHolderInfo.Controls.Add(Me.xtbNotes)
        Me.grpHolderInfo.Controls.Add(Me.lblAssetBranch)
        Me.grpHolderInfo.Controls.Add(Me.lblNotes)
        Me.grpHolderInfo.Controls.Add(Me.xtbAssetBranch)
        Me.grpHolderInfo.Location = New System.Drawing.Point(7, 191)
        Me.grpHolderInfo.Name = "grpHolderInfo"
        Me.grpHolderInfo.Size = New System.Drawing.Size(344, 166)
        Me.grpHolderInfo.TabIndex = 2
        Me.grpHolderInfo.TabStop = False
        Me.grpHolderInfo.Text = "Asset Holder Information"
        '
        'lblLoc
        '
        Me.lblLoc.AutoSize = True
        Me.lblLoc.Location = New System.Drawing.Point(34, 51)
        Me.lblLoc.Name = "lblLoc"
        Me.lblLoc.Size = New System.Drawing.Size(47, 13)
        Me.lblLoc.TabIndex = 2
        Me.lblLoc.Text = cLocatn
        '
        'xtbLoc
        '
        Me.xtbLoc.Alignment = 0
        Me.xtbLoc.AllowNegative = False
        Me.xtbLoc.AllowSpaces = True
        Me.xtbLoc.AllowSplChars = False
        Me.xtbLoc.Appearance = 0
        Me.xtbLoc.AssocCtl = ""
        Me.xtbLoc.BackColor = System.Drawing.Color.FromArgb(CType(CType(191, Byte), Integer), CType(CType(227, Byte), Integer), CType(CType(247, Byte), Integer))
        Me.xtbLoc.BorderStyle1 = 1
        Me.xtbLoc.CaseType = xtb.xtb.eCaseType.None
        Me.xtbLoc.DataType = xtb.xtb.eDataType.Text
        Me.xtbLoc.DateMask = "dd/mm/yyyy"
        Me.xtbLoc.DecimalPlaces = 2
        Me.xtbLoc.DefaultText = ""
        Me.xtbLoc.DisabledColor = System.Drawing.Color.FromArgb(CType(CType(221, Byte), Integer), CType(CType(221, Byte), Integer), CType(CType(221, Byte), Integer))
        Me.xtbLoc.Editable = True
        Me.xtbLoc.FieldName = ""
        Me.xtbLoc.ForeColor = System.Drawing.Color.Gray
        Me.xtbLoc.GotFocusColor = System.Drawing.Color.FromArgb(CType(CType(192, Byte), Integer), CType(CType(255, Byte), Integer), CType(CType(255, Byte), Integer))
        Me.xtbLoc.Location = New System.Drawing.Point(108, 48)
        Me.xtbLoc.LockedColor = System.Drawing.Color.FromArgb(CType(CType(190, Byte), Integer), CType(CType(222, Byte), Integer), CType(CType(223, Byte), Integer))
        Me.xtbLoc.LostFocusColor = System.Drawing.Color.FromArgb(CType(CType(220, Byte), Integer), CType(CType(240, Byte), Integer), CType(CType(255, Byte), Integer))
        Me.xtbLoc.MaintainState = True
        Me.xtbLoc.MustFillColor = System.Drawing.Color.FromArgb(CType(CType(191, Byte), Integer), CType(CType(227, Byte), Integer), CType(CType(247, Byte), Integer))
        Me.xtbLoc.Name = "xtbLoc"
        Me.xtbLoc.Persist = False
        Me.xtbLoc.RangeMax = 0.0R
        Me.xtbLoc.RangeMin = 0.0R
        Me.xtbLoc.Required = True
        Me.xtbLoc.SaveData = True
        Me.xtbLoc.Size = New System.Drawing.Size(167, 21)
        Me.xtbLoc.TabIndex = 3
        Me.xtbLoc.TabOnReturnKey = True
        Me.xtbLoc.ValidData = False
        Me.xtbLoc.ValidKeys = ""
        Me.xtbLoc.ValidKeysData = Nothing
        '
        'lblBillNo
        '
        Me.lblBillNo.AutoSize = True
        Me.lblBillNo.Location = New System.Drawing.Point(34, 23)
        Me.lblBillNo.Name = "lblBillNo"
        Me.lblBillNo.Size = New System.Drawing.Size(35, 13)
        Me.lblBillNo.TabIndex = 0
        Me.lblBillNo.Text = "Bill No"
        '
        'xtbBillNo
        '
        Me.xtbBillNo.Alignment = 0
        Me.xtbBillNo.AllowNegative = False
        Me.xtbBillNo.AllowSpaces = True
        Me.xtbBillNo.AllowSplChars = False
        Me.xtbBillNo.Appearance = 0
        Me.xtbBillNo.AssocCtl = ""
        Me.xtbBillNo.BackColor = System.Drawing.Color.FromArgb(CType(CType(191, Byte), Integer), CType(CType(227, Byte), Integer), CType(CType(247, Byte), Integer))
        Me.xtbBillNo.BorderStyle1 = 1
        Me.xtbBillNo.CaseType = xtb.xtb.eCaseType.None
        Me.xtbBillNo.DataType = xtb.xtb.eDataType.Text
        Me.xtbBillNo.DateMask = "dd/mm/yyyy"
        Me.xtbBillNo.DecimalPlaces = 2
        Me.xtbBillNo.DefaultText = ""
        Me.xtbBillNo.DisabledColor = System.Drawing.Color.FromArgb(CType(CType(221, Byte), Integer), CType(CType(221, Byte), Integer), CType(CType(221, Byte), Integer))
        Me.xtbBillNo.Editable = True
        Me.xtbBillNo.FieldName = ""
        Me.xtbBillNo.ForeColor = System.Drawing.Color.Gray
        Me.xtbBillNo.GotFocusColor = System.Drawing.Color.FromArgb(CType(CType(192, Byte), Integer), CType(CType(255, Byte), Integer), CType(CType(255, Byte), Integer))
        Me.xtbBillNo.Location = New System.Drawing.Point(108, 19)
        Me.xtbBillNo.LockedColor = System.Drawing.Color.FromArgb(CType(CType(190, Byte), Integer), CType(CType(222, Byte), Integer), CType(CType(223, Byte), Integer))
        Me.xtbBillNo.LostFocusColor = System.Drawing.Color.FromArgb(CType(CType(220, Byte), Integer), CType(CType(240, Byte), Integer), CType(CType(255, Byte), Integer))
        Me.xtbBillNo.MaintainState = True
        Me.xtbBillNo.MustFillColor = System.Drawing.Color.FromArgb(CType(CType(191, Byte), Integer), CType(CType(227, Byte), Integer), CType(CType(247, Byte), Integer))
        Me.xtbBillNo.Name = "xtbBillNo"
        Me.xtbBillNo.Persist = False
        Me.xtbBillNo.RangeMax = 0.0R
        Me.xtbBillNo.RangeMin = 0.0R
        Me.xtbBillNo.Required = True
        Me.xtbBillNo.SaveData = True
        Me.xtbBillNo.Size = New System.Drawing.Size(167, 21)
        Me.xtbBillNo.TabIndex = 1
        Me.xtbBillNo.TabOnReturnKey = True
        Me.xtbBillNo.ValidData = False
        Me.xtbBillNo.ValidKeys = ""
        Me.xtbBillNo.ValidKeysData = Nothing
        '
        'xtbNotes
        '
        Me.xtbNotes.Alignment = 0
        Me.xtbNotes.AllowNegative = False
        Me.xtbNotes.AllowSpaces = True
        Me.xtbNotes.AllowSplChars = False
        Me.xtbNotes.Appearance = 0
        Me.xtbNotes.AssocCtl = ""
        Me.xtbNotes.BackColor = System.Drawing.Color.FromArgb(CType(CType(191, Byte), Integer), CType(CType(227, Byte), Integer), CType(CType(247, Byte), Integer))
        Me.xtbNotes.BorderStyle1 = 1
        Me.xtbNotes.CaseType = xtb.xtbTextArea.eCaseType.None
        Me.xtbNotes.DataType = xtb.xtbTextArea.eDataType.Text
        Me.xtbNotes.DateMask = "dd/mm/yyyy"
        Me.xtbNotes.DecimalPlaces = 2
        Me.xtbNotes.DefaultText = ""
        Me.xtbNotes.DisabledColor = System.Drawing.Color.FromArgb(CType(CType(221, Byte), Integer), CType(CType(221, Byte), Integer), CType(CType(221, Byte), Integer))
        Me.xtbNotes.Editable = True
        Me.xtbNotes.FieldName = ""
        Me.xtbNotes.ForeColor = System.Drawing.Color.Gray
        Me.xtbNotes.GotFocusColor = System.Drawing.Color.FromArgb(CType(CType(192, Byte), Integer), CType(CType(255, Byte), Integer), CType(CType(255, Byte), Integer))
        Me.xtbNotes.Location = New System.Drawing.Point(108, 106)
        Me.xtbNotes.LockedColor = System.Drawing.Color.FromArgb(CType(CType(190, Byte), Integer), CType(CType(222, Byte), Integer), CType(CType(223, Byte), Integer))
        Me.xtbNotes.LostFocusColor = System.Drawing.Color.FromArgb(CType(CType(220, Byte), Integer), CType(CType(240, Byte), Integer), CType(CType(255, Byte), Integer))
        Me.xtbNotes.MaintainState = True
        Me.xtbNotes.Multiline = True
        Me.xtbNotes.MustFillColor = System.Drawing.Color.FromArgb(CType(CType(191, Byte), Integer), CType(CType(227, Byte), Integer), CType(CType(247, Byte), Integer))
        Me.xtbNotes.Name = "xtbNotes"
        Me.xtbNotes.Persist = False
        Me.xtbNotes.RangeMax = 0.0R
        Me.xtbNotes.RangeMin = 0.0R
        Me.xtbNotes.Required = True
        Me.xtbNotes.SaveData = True
        Me.xtbNotes.Size = New System.Drawing.Size(210, 55)
        Me.xtbNotes.TabIndex = 7
        Me.xtbNotes.TabOnReturnKey = True
        Me.xtbNotes.ValidData = False
        Me.xtbNotes.ValidKeys = ""
        Me.xtbNotes.ValidKeysData = Nothing
        '
        'lblAssetBranch
        '
        Me.lblAssetBranch.AutoSize = True
        Me.lblAssetBranch.Location = New System.Drawing.Point(34, 81)
        Me.lblAssetBranch.Name = "lblAssetBranch"
        Me.lblAssetBranch.Size = New System.Drawing.Size(40, 13)
        Me.lblAssetBranch.TabIndex = 4
        Me.lblAssetBranch.Text = cBranch
        '
        'lblNotes
        '
        Me.lblNotes.AutoSize = True
        Me.lblNotes.Location = New System.Drawing.Point(34, 110)
        Me.lblNotes.Name = "lblNotes"
        Me.lblNotes.Size = New System.Drawing.Size(35, 13)
        Me.lblNotes.TabIndex = 6
        Me.lblNotes.Text = cNotes
        '
        'xtbAssetBranch
        '
        Me.xtbAssetBranch.Alignment = 0
        Me.xtbAssetBranch.AllowNegative = False
        Me.xtbAssetBranch.AllowSpaces = True
        Me.xtbAssetBranch.AllowSplChars = False
        Me.xtbAssetBranch.Appearance = 0
        Me.xtbAssetBranch.AssocCtl = ""
        Me.xtbAssetBranch.BackColor = System.Drawing.Color.FromArgb(CType(CType(191, Byte), Integer), CType(CType(227, Byte), Integer), CType(CType(247, Byte), Integer))
        Me.xtbAssetBranch.BorderStyle1 = 1
        Me.xtbAssetBranch.CaseType = xtb.xtb.eCaseType.None
        Me.xtbAssetBranch.DataType = xtb.xtb.eDataType.Text
        Me.xtbAssetBranch.DateMask = "dd/mm/yyyy"
        Me.xtbAssetBranch.DecimalPlaces = 2
        Me.xtbAssetBranch.DefaultText = ""
        Me.xtbAssetBranch.DisabledColor = System.Drawing.Color.FromArgb(CType(CType(221, Byte), Integer), CType(CType(221, Byte), Integer), CType(CType(221, Byte), Integer))
        Me.xtbAssetBranch.Editable = True
        Me.xtbAssetBranch.FieldName = ""
        Me.xtbAssetBranch.ForeColor = System.Drawing.Color.Gray
        Me.xtbAssetBranch.GotFocusColor = System.Drawing.Color.FromArgb(CType(CType(192, Byte), Integer), CType(CType(255, Byte), Integer), CType(CType(255, Byte), Integer))
        Me.xtbAssetBranch.Location = New System.Drawing.Point(108, 77)
        Me.xtbAssetBranch.LockedColor = System.Drawing.Color.FromArgb(CType(CType(190, Byte), Integer), CType(CType(222, Byte), Integer), CType(CType(223, Byte), Integer))
        Me.xtbAssetBranch.LostFocusColor = System.Drawing.Color.FromArgb(CType(CType(220, Byte), Integer), CType(CType(240, Byte), Integer), CType(CType(255, Byte), Integer))
        Me.xtbAssetBranch.MaintainState = True
        Me.xtbAssetBranch.MustFillColor = System.Drawing.Color.FromArgb(CType(CType(191, Byte), Integer), CType(CType(227, Byte), Integer), CType(CType(247, Byte), Integer))
        Me.xtbAssetBranch.Name = "xtbAssetBranch"
        Me.xtbAssetBranch.Persist = False
        Me.xtbAssetBranch.RangeMax = 0.0R
        Me.xtbAssetBranch.RangeMin = 0.0R
        Me.xtbAssetBranch.Required = True
        Me.xtbAssetBranch.SaveData = True
        Me.xtbAssetBranch.Size = New System.Drawing.Size(167, 21)
        Me.xtbAssetBranch.TabIndex = 5
        Me.xtbAssetBranch.TabOnReturnKey = True
        Me.xtbAssetBranch.ValidData = False
        Me.xtbAssetBranch.ValidKeys = ""
        Me.xtbAssetBranch.ValidKeysData = Nothing
        '
        'grpAssetInfo
        '
        Me.grpAssetInfo.Controls.Add(Me.lblAssetModel)
        Me.grpAssetInfo.Controls.Add(Me.xtbAssetModel)
        Me.grpAssetInfo.Controls.Add(Me.lblAssetQty)
        Me.grpAssetInfo.Controls.Add(Me.xtbAssetQty)
        Me.grpAssetInfo.Controls.Add(Me.lblAssetId)
        Me.grpAssetInfo.Controls.Add(Me.xtbAssetId)
        Me.grpAssetInfo.Controls.Add(Me.lblGroup)
        Me.grpAssetInfo.Controls.Add(Me.cmbGroup)
        Me.grpAssetInfo.Controls.Add(Me.lblSubGroup)
        Me.grpAssetInfo.Controls.Add(Me.cmbSubGroup)
        Me.grpAssetInfo.Controls.Add(Me.lblSupplier)
        Me.grpAssetInfo.Controls.Add(Me.xtbMake)
        Me.grpAssetInfo.Controls.Add(Me.lblMake)
        Me.grpAssetInfo.Controls.Add(Me.xtbSupplier)
        Me.grpAssetInfo.Controls.Add(Me.lblMfrSer)
        Me.grpAssetInfo.Controls.Add(Me.xtbMfrSer)
        Me.grpAssetInfo.Controls.Add(Me.lblCondn)
        Me.grpAssetInfo.Controls.Add(Me.cmbCondn)
        Me.grpAssetInfo.Controls.Add(Me.lblPurOn)
        Me.grpAssetInfo.Controls.Add(Me.dtpPurchasedOn)
        Me.grpAssetInfo.Controls.Add(Me.lblAssetDesc)
        Me.grpAssetInfo.Controls.Add(Me.xtbAssetDesc)
        Me.grpAssetInfo.Location = New System.Drawing.Point(7, 13)
        Me.grpAssetInfo.Name = "grpAssetInfo"
        Me.grpAssetInfo.Size = New System.Drawing.Size(668, 177)
        Me.grpAssetInfo.TabIndex = 0
        Me.grpAssetInfo.TabStop = False
        Me.grpAssetInfo.Text = "Asset Information"
        '
        'lblAssetModel
        '
        Me.lblAssetModel.AutoSize = True
        Me.lblAssetModel.Location = New System.Drawing.Point(347, 72)
        Me.lblAssetModel.Name = "lblAssetModel"
        Me.lblAssetModel.Size = New System.Drawing.Size(35, 13)
        Me.lblAssetModel.TabIndex = 10
        Me.lblAssetModel.Text = cModel
        '
        'xtbAssetModel
        '
        Me.xtbAssetModel.Alignment = 0
        Me.xtbAssetModel.AllowNegative = False
        Me.xtbAssetModel.AllowSpaces = True
        Me.xtbAssetModel.AllowSplChars = False
        Me.xtbAssetModel.Appearance = 0
        Me.xtbAssetModel.AssocCtl = ""
        Me.xtbAssetModel.BackColor = System.Drawing.Color.FromArgb(CType(CType(191, Byte), Integer), CType(CType(227, Byte), Integer), CType(CType(247, Byte), Integer))
        Me.xtbAssetModel.BorderStyle1 = 1
        Me.xtbAssetModel.CaseType = xtb.xtb.eCaseType.None
        Me.xtbAssetModel.DataType = xtb.xtb.eDataType.Text
        Me.xtbAssetModel.DateMask = "dd/mm/yyyy"
        Me.xtbAssetModel.DecimalPlaces = 2
        Me.xtbAssetModel.DefaultText = ""
        Me.xtbAssetModel.DisabledColor = System.Drawing.Color.FromArgb(CType(CType(221, Byte), Integer), CType(CType(221, Byte), Integer), CType(CType(221, Byte), Integer))
        Me.xtbAssetModel.Editable = True
        Me.xtbAssetModel.FieldName = ""
        Me.xtbAssetModel.ForeColor = System.Drawing.Color.Gray
        Me.xtbAssetModel.GotFocusColor = System.Drawing.Color.FromArgb(CType(CType(192, Byte), Integer), CType(CType(255, Byte), Integer), CType(CType(255, Byte), Integer))
        Me.xtbAssetModel.Location = New System.Drawing.Point(421, 69)
        Me.xtbAssetModel.LockedColor = System.Drawing.Color.FromArgb(CType(CType(190, Byte), Integer), CType(CType(222, Byte), Integer), CType(CType(223, Byte), Integer))
        Me.xtbAssetModel.LostFocusColor = System.Drawing.Color.FromArgb(CType(CType(220, Byte), Integer), CType(CType(240, Byte), Integer), CType(CType(255, Byte), Integer))
        Me.xtbAssetModel.MaintainState = True
        Me.xtbAssetModel.MustFillColor = System.Drawing.Color.FromArgb(CType(CType(191, Byte), Integer), CType(CType(227, Byte), Integer), CType(CType(247, Byte), Integer))
        Me.xtbAssetModel.Name = "xtbAssetModel"
        Me.xtbAssetModel.Persist = False
        Me.xtbAssetModel.RangeMax = 0.0R
        Me.xtbAssetModel.RangeMin = 0.0R
        Me.xtbAssetModel.Required = True
        Me.xtbAssetModel.SaveData = True
        Me.xtbAssetModel.Size = New System.Drawing.Size(167, 21)
        Me.xtbAssetModel.TabIndex = 11
        Me.xtbAssetModel.TabOnReturnKey = True
        Me.xtbAssetModel.ValidData = False
        Me.xtbAssetModel.ValidKeys = ""
        Me.xtbAssetModel.ValidKeysData = Nothing
        '
        'lblAssetQty
        '
        Me.lblAssetQty.AutoSize = True
        Me.lblAssetQty.Location = New System.Drawing.Point(347, 97)
        Me.lblAssetQty.Name = "lblAssetQty"
        Me.lblAssetQty.Size = New System.Drawing.Size(49, 13)
        Me.lblAssetQty.TabIndex = 14
        Me.lblAssetQty.Text = cQty
        '
        'xtbAssetQty
        '
        Me.xtbAssetQty.Alignment = 0
        Me.xtbAssetQty.AllowNegative = False
        Me.xtbAssetQty.AllowSpaces = True
        Me.xtbAssetQty.AllowSplChars = False
        Me.xtbAssetQty.Appearance = 0
        Me.xtbAssetQty.AssocCtl = ""
        Me.xtbAssetQty.BackColor = System.Drawing.Color.FromArgb(CType(CType(191, Byte), Integer), CType(CType(227, Byte), Integer), CType(CType(247, Byte), Integer))
        Me.xtbAssetQty.BorderStyle1 = 1
        Me.xtbAssetQty.CaseType = xtb.xtb.eCaseType.None
        Me.xtbAssetQty.DataType = xtb.xtb.eDataType.Text
        Me.xtbAssetQty.DateMask = "dd/mm/yyyy"
        Me.xtbAssetQty.DecimalPlaces = 2
        Me.xtbAssetQty.DefaultText = ""
        Me.xtbAssetQty.DisabledColor = System.Drawing.Color.FromArgb(CType(CType(221, Byte), Integer), CType(CType(221, Byte), Integer), CType(CType(221, Byte), Integer))
        Me.xtbAssetQty.Editable = True
        Me.xtbAssetQty.FieldName = ""
        Me.xtbAssetQty.ForeColor = System.Drawing.Color.Gray
        Me.xtbAssetQty.GotFocusColor = System.Drawing.Color.FromArgb(CType(CType(192, Byte), Integer), CType(CType(255, Byte), Integer), CType(CType(255, Byte), Integer))
        Me.xtbAssetQty.Location = New System.Drawing.Point(421, 94)
        Me.xtbAssetQty.LockedColor = System.Drawing.Color.FromArgb(CType(CType(190, Byte), Integer), CType(CType(222, Byte), Integer), CType(CType(223, Byte), Integer))
        Me.xtbAssetQty.LostFocusColor = System.Drawing.Color.FromArgb(CType(CType(220, Byte), Integer), CType(CType(240, Byte), Integer), CType(CType(255, Byte), Integer))
        Me.xtbAssetQty.MaintainState = True
        Me.xtbAssetQty.MustFillColor = System.Drawing.Color.FromArgb(CType(CType(191, Byte), Integer), CType(CType(227, Byte), Integer), CType(CType(247, Byte), Integer))
        Me.xtbAssetQty.Name = "xtbAssetQty"
        Me.xtbAssetQty.Persist = False
        Me.xtbAssetQty.RangeMax = 0.0R
        Me.xtbAssetQty.RangeMin = 0.0R
        Me.xtbAssetQty.Required = True
        Me.xtbAssetQty.SaveData = True
        Me.xtbAssetQty.Size = New System.Drawing.Size(167, 21)
        Me.xtbAssetQty.TabIndex = 15
        Me.xtbAssetQty.TabOnReturnKey = True
        Me.xtbAssetQty.ValidData = False
        Me.xtbAssetQty.ValidKeys = ""
        Me.xtbAssetQty.ValidKeysData = Nothing
        '
        'lblAssetId
        '
        Me.lblAssetId.AutoSize = True
        Me.lblAssetId.Location = New System.Drawing.Point(22, 22)
        Me.lblAssetId.Name = "lblAssetId"
        Me.lblAssetId.Size = New System.Drawing.Size(47, 13)
        Me.lblAssetId.TabIndex = 0
        Me.lblAssetId.Text = cAssetId
        '
        'xtbAssetId
        '
        Me.xtbAssetId.Alignment = 0
        Me.xtbAssetId.AllowNegative = False
        Me.xtbAssetId.AllowSpaces = True
        Me.xtbAssetId.AllowSplChars = False
        Me.xtbAssetId.Appearance = 0
        Me.xtbAssetId.AssocCtl = ""
        Me.xtbAssetId.BackColor = System.Drawing.Color.FromArgb(CType(CType(191, Byte), Integer), CType(CType(227, Byte), Integer), CType(CType(247, Byte), Integer))
        Me.xtbAssetId.BorderStyle1 = 1
        Me.xtbAssetId.CaseType = xtb.xtb.eCaseType.None
        Me.xtbAssetId.DataType = xtb.xtb.eDataType.Text
        Me.xtbAssetId.DateMask = "dd/mm/yyyy"
        Me.xtbAssetId.DecimalPlaces = 2
        Me.xtbAssetId.DefaultText = ""
        Me.xtbAssetId.DisabledColor = System.Drawing.Color.FromArgb(CType(CType(221, Byte), Integer), CType(CType(221, Byte), Integer), CType(CType(221, Byte), Integer))
        Me.xtbAssetId.Editable = True
        Me.xtbAssetId.FieldName = ""
        Me.xtbAssetId.ForeColor = System.Drawing.Color.Gray
        Me.xtbAssetId.GotFocusColor = System.Drawing.Color.FromArgb(CType(CType(192, Byte), Integer), CType(CType(255, Byte), Integer), CType(CType(255, Byte), Integer))
        Me.xtbAssetId.Location = New System.Drawing.Point(108, 19)
        Me.xtbAssetId.LockedColor = System.Drawing.Color.FromArgb(CType(CType(190, Byte), Integer), CType(CType(222, Byte), Integer), CType(CType(223, Byte), Integer))
        Me.xtbAssetId.LostFocusColor = System.Drawing.Color.FromArgb(CType(CType(220, Byte), Integer), CType(CType(240, Byte), Integer), CType(CType(255, Byte), Integer))
        Me.xtbAssetId.MaintainState = True
        Me.xtbAssetId.MustFillColor = System.Drawing.Color.FromArgb(CType(CType(191, Byte), Integer), CType(CType(227, Byte), Integer), CType(CType(247, Byte), Integer))
        Me.xtbAssetId.Name = "xtbAssetId"
        Me.xtbAssetId.Persist = False
        Me.xtbAssetId.RangeMax = 0.0R
        Me.xtbAssetId.RangeMin = 0.0R
        Me.xtbAssetId.Required = True
        Me.xtbAssetId.SaveData = True
        Me.xtbAssetId.Size = New System.Drawing.Size(167, 21)
        Me.xtbAssetId.TabIndex = 1
        Me.xtbAssetId.TabOnReturnKey = True
        Me.xtbAssetId.ValidData = False
        Me.xtbAssetId.ValidKeys = ""
        Me.xtbAssetId.ValidKeysData = Nothing
        '
        'lblGroup
        '
        Me.lblGroup.AutoSize = True
        Me.lblGroup.Location = New System.Drawing.Point(347, 22)
        Me.lblGroup.Name = "lblGroup"
        Me.lblGroup.Size = New System.Drawing.Size(36, 13)
        Me.lblGroup.TabIndex = 2
        Me.lblGroup.Text = cGrp
        '
        'cmbGroup
        '
        Me.cmbGroup.DropDownStyle = System.Windows.Forms.ComboBoxStyle.DropDownList
        Me.cmbGroup.FormattingEnabled = True
        Me.cmbGroup.Location = New System.Drawing.Point(421, 19)
        Me.cmbGroup.Name = "cmbGroup"
        Me.cmbGroup.Size = New System.Drawing.Size(167, 21)
        Me.cmbGroup.TabIndex = 3
        '
        'lblSubGroup
        '
        Me.lblSubGroup.AutoSize = True
        Me.lblSubGroup.Location = New System.Drawing.Point(22, 48)
        Me.lblSubGroup.Name = "lblSubGroup"
        Me.lblSubGroup.Size = New System.Drawing.Size(57, 13)
        Me.lblSubGroup.TabIndex = 4
        Me.lblSubGroup.Text = "Sub Group"
        '
        'cmbSubGroup
        '
        Me.cmbSubGroup.DropDownStyle = System.Windows.Forms.ComboBoxStyle.DropDownList
        Me.cmbSubGroup.FormattingEnabled = True
        Me.cmbSubGroup.Location = New System.Drawing.Point(108, 45)
        Me.cmbSubGroup.Name = "cmbSubGroup"
        Me.cmbSubGroup.Size = New System.Drawing.Size(167, 21)
        Me.cmbSubGroup.TabIndex = 5
        '
        'lblSupplier
        '
        Me.lblSupplier.AutoSize = True
        Me.lblSupplier.Location = New System.Drawing.Point(347, 47)
        Me.lblSupplier.Name = "lblSupplier"
        Me.lblSupplier.Size = New System.Drawing.Size(45, 13)
        Me.lblSupplier.TabIndex = 6
        Me.lblSupplier.Text = cSupplier
        '
        'xtbMake
        '
        Me.xtbMake.Alignment = 0
        Me.xtbMake.AllowNegative = False
        Me.xtbMake.AllowSpaces = True
        Me.xtbMake.AllowSplChars = False
        Me.xtbMake.Appearance = 0
        Me.xtbMake.AssocCtl = ""
        Me.xtbMake.BackColor = System.Drawing.Color.FromArgb(CType(CType(191, Byte), Integer), CType(CType(227, Byte), Integer), CType(CType(247, Byte), Integer))
        Me.xtbMake.BorderStyle1 = 1
        Me.xtbMake.CaseType = xtb.xtb.eCaseType.None
        Me.xtbMake.DataType = xtb.xtb.eDataType.Text
        Me.xtbMake.DateMask = "dd/mm/yyyy"
        Me.xtbMake.DecimalPlaces = 2
        Me.xtbMake.DefaultText = ""
        Me.xtbMake.DisabledColor = System.Drawing.Color.FromArgb(CType(CType(221, Byte), Integer), CType(CType(221, Byte), Integer), CType(CType(221, Byte), Integer))
        Me.xtbMake.Editable = True
        Me.xtbMake.FieldName = ""
        Me.xtbMake.ForeColor = System.Drawing.Color.Gray
        Me.xtbMake.GotFocusColor = System.Drawing.Color.FromArgb(CType(CType(192, Byte), Integer), CType(CType(255, Byte), Integer), CType(CType(255, Byte), Integer))
        Me.xtbMake.Location = New System.Drawing.Point(421, 44)
        Me.xtbMake.LockedColor = System.Drawing.Color.FromArgb(CType(CType(190, Byte), Integer), CType(CType(222, Byte), Integer), CType(CType(223, Byte), Integer))
        Me.xtbMake.LostFocusColor = System.Drawing.Color.FromArgb(CType(CType(220, Byte), Integer), CType(CType(240, Byte), Integer), CType(CType(255, Byte), Integer))
        Me.xtbMake.MaintainState = True
        Me.xtbMake.MustFillColor = System.Drawing.Color.FromArgb(CType(CType(191, Byte), Integer), CType(CType(227, Byte), Integer), CType(CType(247, Byte), Integer))
        Me.xtbMake.Name = "xtbMake"
        Me.xtbMake.Persist = False
        Me.xtbMake.RangeMax = 0.0R
        Me.xtbMake.RangeMin = 0.0R
        Me.xtbMake.Required = True
        Me.xtbMake.SaveData = True
        Me.xtbMake.Size = New System.Drawing.Size(167, 21)
        Me.xtbMake.TabIndex = 7
        Me.xtbMake.TabOnReturnKey = True
        Me.xtbMake.ValidData = False
        Me.xtbMake.ValidKeys = ""
        Me.xtbMake.ValidKeysData = Nothing
        '
        'lblMake
        '
        Me.lblMake.AutoSize = True
        Me.lblMake.Location = New System.Drawing.Point(22, 74)
        Me.lblMake.Name = "lblMake"
        Me.lblMake.Size = New System.Drawing.Size(32, 13)
        Me.lblMake.TabIndex = 8
        Me.lblMake.Text = cMake
        '
        'xtbSupplier
        '
        Me.xtbSupplier.Alignment = 0
        Me.xtbSupplier.AllowNegative = False
        Me.xtbSupplier.AllowSpaces = True
        Me.xtbSupplier.AllowSplChars = False
        Me.xtbSupplier.Appearance = 0
        Me.xtbSupplier.AssocCtl = ""
        Me.xtbSupplier.BackColor = System.Drawing.Color.FromArgb(CType(CType(191, Byte), Integer), CType(CType(227, Byte), Integer), CType(CType(247, Byte), Integer))
        Me.xtbSupplier.BorderStyle1 = 1
        Me.xtbSupplier.CaseType = xtb.xtb.eCaseType.None
        Me.xtbSupplier.DataType = xtb.xtb.eDataType.Text
        Me.xtbSupplier.DateMask = "dd/mm/yyyy"
        Me.xtbSupplier.DecimalPlaces = 2
        Me.xtbSupplier.DefaultText = ""
        Me.xtbSupplier.DisabledColor = System.Drawing.Color.FromArgb(CType(CType(221, Byte), Integer), CType(CType(221, Byte), Integer), CType(CType(221, Byte), Integer))
        Me.xtbSupplier.Editable = True
        Me.xtbSupplier.FieldName = ""
        Me.xtbSupplier.ForeColor = System.Drawing.Color.Gray
        Me.xtbSupplier.GotFocusColor = System.Drawing.Color.FromArgb(CType(CType(192, Byte), Integer), CType(CType(255, Byte), Integer), CType(CType(255, Byte), Integer))
        Me.xtbSupplier.Location = New System.Drawing.Point(108, 71)
        Me.xtbSupplier.LockedColor = System.Drawing.Color.FromArgb(CType(CType(190, Byte), Integer), CType(CType(222, Byte), Integer), CType(CType(223, Byte), Integer))
        Me.xtbSupplier.LostFocusColor = System.Drawing.Color.FromArgb(CType(CType(220, Byte), Integer), CType(CType(240, Byte), Integer), CType(CType(255, Byte), Integer))
        Me.xtbSupplier.MaintainState = True
        Me.xtbSupplier.MustFillColor = System.Drawing.Color.FromArgb(CType(CType(191, Byte), Integer), CType(CType(227, Byte), Integer), CType(CType(247, Byte), Integer))
        Me.xtbSupplier.Name = "xtbSupplier"
        Me.xtbSupplier.Persist = False
        Me.xtbSupplier.RangeMax = 0.0R
        Me.xtbSupplier.RangeMin = 0.0R
        Me.xtbSupplier.Required = True
        Me.xtbSupplier.SaveData = True
        Me.xtbSupplier.Size = New System.Drawing.Size(167, 21)
        Me.xtbSupplier.TabIndex = 9
        Me.xtbSupplier.TabOnReturnKey = True
        Me.xtbSupplier.ValidData = False
        Me.xtbSupplier.ValidKeys = ""
        Me.xtbSupplier.ValidKeysData = Nothing
        '
        'lblMfrSer
        '
        Me.lblMfrSer.AutoSize = True
        Me.lblMfrSer.Location = New System.Drawing.Point(22, 100)
        Me.lblMfrSer.Name = "lblMfrSer"
        Me.lblMfrSer.Size = New System.Drawing.Size(66, 13)
        Me.lblMfrSer.TabIndex = 12
        Me.lblMfrSer.Text = "Mfr. Ser No."
        '
        'xtbMfrSer
        '
        Me.xtbMfrSer.Alignment = 0
        Me.xtbMfrSer.AllowNegative = False
        Me.xtbMfrSer.AllowSpaces = True
        Me.xtbMfrSer.AllowSplChars = False
        Me.xtbMfrSer.Appearance = 0
        Me.xtbMfrSer.AssocCtl = ""
        Me.xtbMfrSer.BackColor = System.Drawing.Color.FromArgb(CType(CType(191, Byte), Integer), CType(CType(227, Byte), Integer), CType(CType(247, Byte), Integer))
        Me.xtbMfrSer.BorderStyle1 = 1
        Me.xtbMfrSer.CaseType = xtb.xtb.eCaseType.None
        Me.xtbMfrSer.DataType = xtb.xtb.eDataType.Text
        Me.xtbMfrSer.DateMask = "dd/mm/yyyy"
        Me.xtbMfrSer.DecimalPlaces = 2
        Me.xtbMfrSer.DefaultText = ""
        Me.xtbMfrSer.DisabledColor = System.Drawing.Color.FromArgb(CType(CType(221, Byte), Integer), CType(CType(221, Byte), Integer), CType(CType(221, Byte), Integer))
        Me.xtbMfrSer.Editable = True
        Me.xtbMfrSer.FieldName = ""
        Me.xtbMfrSer.ForeColor = System.Drawing.Color.Gray
        Me.xtbMfrSer.GotFocusColor = System.Drawing.Color.FromArgb(CType(CType(192, Byte), Integer), CType(CType(255, Byte), Integer), CType(CType(255, Byte), Integer))
        Me.xtbMfrSer.Location = New System.Drawing.Point(108, 97)
        Me.xtbMfrSer.LockedColor = System.Drawing.Color.FromArgb(CType(CType(190, Byte), Integer), CType(CType(222, Byte), Integer), CType(CType(223, Byte), Integer))
        Me.xtbMfrSer.LostFocusColor = System.Drawing.Color.FromArgb(CType(CType(220, Byte), Integer), CType(CType(240, Byte), Integer), CType(CType(255, Byte), Integer))
        Me.xtbMfrSer.MaintainState = True
        Me.xtbMfrSer.MustFillColor = System.Drawing.Color.FromArgb(CType(CType(191, Byte), Integer), CType(CType(227, Byte), Integer), CType(CType(247, Byte), Integer))
        Me.xtbMfrSer.Name = "xtbMfrSer"
        Me.xtbMfrSer.Persist = False
        Me.xtbMfrSer.RangeMax = 0.0R
        Me.xtbMfrSer.RangeMin = 0.0R
        Me.xtbMfrSer.Required = True
        Me.xtbMfrSer.SaveData = True
        Me.xtbMfrSer.Size = New System.Drawing.Size(167, 21)
        Me.xtbMfrSer.TabIndex = 13
        Me.xtbMfrSer.TabOnReturnKey = True
        Me.xtbMfrSer.ValidData = False
        Me.xtbMfrSer.ValidKeys = ""
        Me.xtbMfrSer.ValidKeysData = Nothing
        '
        'lblCondn
        '
        Me.lblCondn.AutoSize = True
        Me.lblCondn.Location = New System.Drawing.Point(22, 126)
        Me.lblCondn.Name = "lblCondn"
        Me.lblCondn.Size = New System.Drawing.Size(52, 13)
        Me.lblCondn.TabIndex = 16
        Me.lblCondn.Text = cCond
        '
        'cmbCondn
        '
        Me.cmbCondn.DropDownStyle = System.Windows.Forms.ComboBoxStyle.DropDownList
        Me.cmbCondn.FormattingEnabled = True
        Me.cmbCondn.Location = New System.Drawing.Point(108, 123)
        Me.cmbCondn.Name = "cmbCondn"
        Me.cmbCondn.Size = New System.Drawing.Size(167, 21)
        Me.cmbCondn.TabIndex = 17
        '
        'lblPurOn
        '
        Me.lblPurOn.AutoSize = True
        Me.lblPurOn.Location = New System.Drawing.Point(22, 152)
        Me.lblPurOn.Name = "lblPurOn"
        Me.lblPurOn.Size = New System.Drawing.Size(72, 13)
        Me.lblPurOn.TabIndex = 20
        Me.lblPurOn.Text = "Purchased on"
        '
        'dtpPurchasedOn
        '
        Me.dtpPurchasedOn.CustomFormat = "dd-MMM-yyyy"
        Me.dtpPurchasedOn.Format = System.Windows.Forms.DateTimePickerFormat.Custom
        Me.dtpPurchasedOn.Location = New System.Drawing.Point(108, 149)
        Me.dtpPurchasedOn.Name = "dtpPurchasedOn"
        Me.dtpPurchasedOn.Size = New System.Drawing.Size(167, 21)
        Me.dtpPurchasedOn.TabIndex = 21
        '
        'lblAssetDesc
        '
        Me.lblAssetDesc.AutoSize = True
        Me.lblAssetDesc.Location = New System.Drawing.Point(347, 122)
        Me.lblAssetDesc.Name = "lblAssetDesc"
        Me.lblAssetDesc.Size = New System.Drawing.Size(60, 13)
        Me.lblAssetDesc.TabIndex = 18
        Me.lblAssetDesc.Text = cDescriptn
        '
        'xtbAssetDesc
        '
        Me.xtbAssetDesc.Alignment = 0
        Me.xtbAssetDesc.AllowNegative = False
        Me.xtbAssetDesc.AllowSpaces = True
        Me.xtbAssetDesc.AllowSplChars = False
        Me.xtbAssetDesc.Appearance = 0
        Me.xtbAssetDesc.AssocCtl = ""
        Me.xtbAssetDesc.BackColor = System.Drawing.Color.FromArgb(CType(CType(191, Byte), Integer), CType(CType(227, Byte), Integer), CType(CType(247, Byte), Integer))
        Me.xtbAssetDesc.BorderStyle1 = 1
        Me.xtbAssetDesc.CaseType = xtb.xtbTextArea.eCaseType.None
        Me.xtbAssetDesc.DataType = xtb.xtbTextArea.eDataType.Text
        Me.xtbAssetDesc.DateMask = "dd/mm/yyyy"
        Me.xtbAssetDesc.DecimalPlaces = 2
        Me.xtbAssetDesc.DefaultText = ""
        Me.xtbAssetDesc.DisabledColor = System.Drawing.Color.FromArgb(CType(CType(221, Byte), Integer), CType(CType(221, Byte), Integer), CType(CType(221, Byte), Integer))
        Me.xtbAssetDesc.Editable = True
        Me.xtbAssetDesc.FieldName = ""
        Me.xtbAssetDesc.ForeColor = System.Drawing.Color.Gray
        Me.xtbAssetDesc.GotFocusColor = System.Drawing.Color.FromArgb(CType(CType(192, Byte), Integer), CType(CType(255, Byte), Integer), CType(CType(255, Byte), Integer))
        Me.xtbAssetDesc.Location = New System.Drawing.Point(421, 119)
        Me.xtbAssetDesc.LockedColor = System.Drawing.Color.FromArgb(CType(CType(190, Byte), Integer), CType(CType(222, Byte), Integer), CType(CType(223, Byte), Integer))
        Me.xtbAssetDesc.LostFocusColor = System.Drawing.Color.FromArgb(CType(CType(220, Byte), Integer), CType(CType(240, Byte), Integer), CType(CType(255, Byte), Integer))
        Me.xtbAssetDesc.MaintainState = True
        Me.xtbAssetDesc.Multiline = True
        Me.xtbAssetDesc.MustFillColor = System.Drawing.Color.FromArgb(CType(CType(191, Byte), Integer), CType(CType(227, Byte), Integer), CType(CType(247, Byte), Integer))
        Me.xtbAssetDesc.Name = "xtbAssetDesc"
        Me.xtbAssetDesc.Persist = False
        Me.xtbAssetDesc.RangeMax = 0.0R
        Me.xtbAssetDesc.RangeMin = 0.0R
        Me.xtbAssetDesc.Required = True
        Me.xtbAssetDesc.SaveData = True
        Me.xtbAssetDesc.Size = New System.Drawing.Size(210, 51)
        Me.xtbAssetDesc.TabIndex = 19
        Me.xtbAssetDesc.TabOnReturnKey = True
        Me.xtbAssetDesc.ValidData = False
        Me.xtbAssetDesc.ValidKeys = ""
        Me.xtbAssetDesc.ValidKeysData = Nothing
        '
        'btnAssetClose
        '
        Me.btnAssetClose.BackColor = System.Drawing.Color.LightSkyBlue
        Me.btnAssetClose.ForeColor = System.Drawing.Color.MidnightBlue
        Me.btnAssetClose.Location = New System.Drawing.Point(381, 360)
        Me.btnAssetClose.Name = "btnAssetClose"
        Me.btnAssetClose.Size = New System.Drawing.Size(67, 23)
        Me.btnAssetClose.TabIndex = 11
        Me.btnAssetClose.Text = "&Close"
        Me.btnAssetClose.UseVisualStyleBackColor = False
        '
        'btnAssetSave
        '
        Me.btnAssetSave.BackColor = System.Drawing.Color.LightSkyBlue
        Me.btnAssetSave.ForeColor = System.Drawing.Color.MidnightBlue
        Me.btnAssetSave.Location = New System.Drawing.Point(232, 360)
        Me.btnAssetSave.Name = "btnAssetSave"
        Me.btnAssetSave.Size = New System.Drawing.Size(67, 23)
        Me.btnAssetSave.TabIndex = 10
        Me.btnAssetSave.Text = "&Save"
        Me.btnAssetSave.UseVisualStyleBackColor = False
        '
        'grpCMS
        '
        Me.grpCMS.Controls.Add(Me.xtbCMSBal)
        Me.grpCMS.Controls.Add(Me.lblCMSBal)
        Me.grpCMS.Controls.Add(Me.btnCMSRej)
        Me.grpCMS.Controls.Add(Me.xtbCMSReqNo)
        Me.grpCMS.Controls.Add(Me.lblCMSReqNo)
        Me.grpCMS.Controls.Add(Me.btnCMSClose)
        Me.grpCMS.Controls.Add(Me.btnCMSSave)
        Me.grpCMS.Controls.Add(Me.xtbCMSAmt)
        Me.grpCMS.Controls.Add(Me.lblCMSAmt)
        Me.grpCMS.Location = New System.Drawing.Point(12, 733)
        Me.grpCMS.Name = "grpCMS"
        Me.grpCMS.Size = New System.Drawing.Size(475, 167)
        Me.grpCMS.TabIndex = 7
        Me.grpCMS.TabStop = False
        Me.grpCMS.Text = "CMS"
        '
        'xtbCMSBal
        '
        Me.xtbCMSBal.Alignment = 0
        Me.xtbCMSBal.AllowNegative = False
        Me.xtbCMSBal.AllowSpaces = True
        Me.xtbCMSBal.AllowSplChars = False
        Me.xtbCMSBal.Appearance = 0
        Me.xtbCMSBal.AssocCtl = ""
        Me.xtbCMSBal.BackColor = System.Drawing.Color.FromArgb(CType(CType(191, Byte), Integer), CType(CType(227, Byte), Integer), CType(CType(247, Byte), Integer))
        Me.xtbCMSBal.BorderStyle1 = 1
        Me.xtbCMSBal.CaseType = xtb.xtb.eCaseType.None
        Me.xtbCMSBal.DataType = xtb.xtb.eDataType.Text
        Me.xtbCMSBal.DateMask = "dd/mm/yyyy"
        Me.xtbCMSBal.DecimalPlaces = 2
        Me.xtbCMSBal.DefaultText = ""
        Me.xtbCMSBal.DisabledColor = System.Drawing.Color.FromArgb(CType(CType(221, Byte), Integer), CType(CType(221, Byte), Integer), CType(CType(221, Byte), Integer))
        Me.xtbCMSBal.Editable = True
        Me.xtbCMSBal.FieldName = ""
        Me.xtbCMSBal.ForeColor = System.Drawing.Color.Gray
        Me.xtbCMSBal.GotFocusColor = System.Drawing.Color.FromArgb(CType(CType(192, Byte), Integer), CType(CType(255, Byte), Integer), CType(CType(255, Byte), Integer))
        Me.xtbCMSBal.Location = New System.Drawing.Point(209, 62)
        Me.xtbCMSBal.LockedColor = System.Drawing.Color.FromArgb(CType(CType(190, Byte), Integer), CType(CType(222, Byte), Integer), CType(CType(223, Byte), Integer))
        Me.xtbCMSBal.LostFocusColor = System.Drawing.Color.FromArgb(CType(CType(220, Byte), Integer), CType(CType(240, Byte), Integer), CType(CType(255, Byte), Integer))
        Me.xtbCMSBal.MaintainState = True
        Me.xtbCMSBal.MustFillColor = System.Drawing.Color.FromArgb(CType(CType(191, Byte), Integer), CType(CType(227, Byte), Integer), CType(CType(247, Byte), Integer))
        Me.xtbCMSBal.Name = "xtbCMSBal"
        Me.xtbCMSBal.Persist = False
        Me.xtbCMSBal.RangeMax = 0.0R
        Me.xtbCMSBal.RangeMin = 0.0R
        Me.xtbCMSBal.Required = True
        Me.xtbCMSBal.SaveData = True
        Me.xtbCMSBal.Size = New System.Drawing.Size(167, 21)
        Me.xtbCMSBal.TabIndex = 3
        Me.xtbCMSBal.TabOnReturnKey = True
        Me.xtbCMSBal.ValidData = False
        Me.xtbCMSBal.ValidKeys = ""
        Me.xtbCMSBal.ValidKeysData = Nothing
        '
        'lblCMSBal
        '
        Me.lblCMSBal.AutoSize = True
        Me.lblCMSBal.Location = New System.Drawing.Point(84, 65)
        Me.lblCMSBal.Name = "lblCMSBal"
        Me.lblCMSBal.Size = New System.Drawing.Size(90, 13)
        Me.lblCMSBal.TabIndex = 2
        Me.lblCMSBal.Text = "Available Balance"
        '
        'btnCMSRej
        '
        Me.btnCMSRej.BackColor = System.Drawing.Color.LightSkyBlue
        Me.btnCMSRej.ForeColor = System.Drawing.Color.MidnightBlue
        Me.btnCMSRej.Location = New System.Drawing.Point(282, 128)
        Me.btnCMSRej.Name = "btnCMSRej"
        Me.btnCMSRej.Size = New System.Drawing.Size(67, 23)
        Me.btnCMSRej.TabIndex = 7
        Me.btnCMSRej.Text = "Reject"
        Me.btnCMSRej.UseVisualStyleBackColor = False
        '
        'xtbCMSReqNo
        '
        Me.xtbCMSReqNo.Alignment = 0
        Me.xtbCMSReqNo.AllowNegative = False
        Me.xtbCMSReqNo.AllowSpaces = True
        Me.xtbCMSReqNo.AllowSplChars = False
        Me.xtbCMSReqNo.Appearance = 0
        Me.xtbCMSReqNo.AssocCtl = ""
        Me.xtbCMSReqNo.BackColor = System.Drawing.Color.FromArgb(CType(CType(191, Byte), Integer), CType(CType(227, Byte), Integer), CType(CType(247, Byte), Integer))
        Me.xtbCMSReqNo.BorderStyle1 = 1
        Me.xtbCMSReqNo.CaseType = xtb.xtb.eCaseType.None
        Me.xtbCMSReqNo.DataType = xtb.xtb.eDataType.Text
        Me.xtbCMSReqNo.DateMask = "dd/mm/yyyy"
        Me.xtbCMSReqNo.DecimalPlaces = 2
        Me.xtbCMSReqNo.DefaultText = ""
        Me.xtbCMSReqNo.DisabledColor = System.Drawing.Color.FromArgb(CType(CType(221, Byte), Integer), CType(CType(221, Byte), Integer), CType(CType(221, Byte), Integer))
        Me.xtbCMSReqNo.Editable = True
        Me.xtbCMSReqNo.FieldName = ""
        Me.xtbCMSReqNo.ForeColor = System.Drawing.Color.Gray
        Me.xtbCMSReqNo.GotFocusColor = System.Drawing.Color.FromArgb(CType(CType(192, Byte), Integer), CType(CType(255, Byte), Integer), CType(CType(255, Byte), Integer))
        Me.xtbCMSReqNo.Location = New System.Drawing.Point(209, 35)
        Me.xtbCMSReqNo.LockedColor = System.Drawing.Color.FromArgb(CType(CType(190, Byte), Integer), CType(CType(222, Byte), Integer), CType(CType(223, Byte), Integer))
        Me.xtbCMSReqNo.LostFocusColor = System.Drawing.Color.FromArgb(CType(CType(220, Byte), Integer), CType(CType(240, Byte), Integer), CType(CType(255, Byte), Integer))
        Me.xtbCMSReqNo.MaintainState = True
        Me.xtbCMSReqNo.MustFillColor = System.Drawing.Color.FromArgb(CType(CType(191, Byte), Integer), CType(CType(227, Byte), Integer), CType(CType(247, Byte), Integer))
        Me.xtbCMSReqNo.Name = "xtbCMSReqNo"
        Me.xtbCMSReqNo.Persist = False
        Me.xtbCMSReqNo.RangeMax = 0.0R
        Me.xtbCMSReqNo.RangeMin = 0.0R
        Me.xtbCMSReqNo.Required = True
        Me.xtbCMSReqNo.SaveData = True
        Me.xtbCMSReqNo.Size = New System.Drawing.Size(167, 21)
        Me.xtbCMSReqNo.TabIndex = 1
        Me.xtbCMSReqNo.TabOnReturnKey = True
        Me.xtbCMSReqNo.ValidData = False
        Me.xtbCMSReqNo.ValidKeys = ""
        Me.xtbCMSReqNo.ValidKeysData = Nothing
        '
        'lblCMSReqNo
        '
        Me.lblCMSReqNo.AutoSize = True
        Me.lblCMSReqNo.Location = New System.Drawing.Point(84, 38)
        Me.lblCMSReqNo.Name = "lblCMSReqNo"
        Me.lblCMSReqNo.Size = New System.Drawing.Size(86, 13)
        Me.lblCMSReqNo.TabIndex = 0
        Me.lblCMSReqNo.Text = "Request number"
        '
        'btnCMSClose
        '
        Me.btnCMSClose.BackColor = System.Drawing.Color.LightSkyBlue
        Me.btnCMSClose.ForeColor = System.Drawing.Color.MidnightBlue
        Me.btnCMSClose.Location = New System.Drawing.Point(356, 128)
        Me.btnCMSClose.Name = "btnCMSClose"
        Me.btnCMSClose.Size = New System.Drawing.Size(67, 23)
        Me.btnCMSClose.TabIndex = 8
        Me.btnCMSClose.Text = "&Close"
        Me.btnCMSClose.UseVisualStyleBackColor = False
        '
        'btnCMSSave
        '
        Me.btnCMSSave.BackColor = System.Drawing.Color.LightSkyBlue
        Me.btnCMSSave.ForeColor = System.Drawing.Color.MidnightBlue
        Me.btnCMSSave.Location = New System.Drawing.Point(209, 128)
        Me.btnCMSSave.Name = "btnCMSSave"
        Me.btnCMSSave.Size = New System.Drawing.Size(67, 23)
        Me.btnCMSSave.TabIndex = 6
        Me.btnCMSSave.Text = "&Save"
        Me.btnCMSSave.UseVisualStyleBackColor = False
        '
        'xtbCMSAmt
        '
        Me.xtbCMSAmt.Alignment = 0
        Me.xtbCMSAmt.AllowNegative = False
        Me.xtbCMSAmt.AllowSpaces = True
        Me.xtbCMSAmt.AllowSplChars = False
        Me.xtbCMSAmt.Appearance = 0
        Me.xtbCMSAmt.AssocCtl = ""
        Me.xtbCMSAmt.BackColor = System.Drawing.Color.FromArgb(CType(CType(191, Byte), Integer), CType(CType(227, Byte), Integer), CType(CType(247, Byte), Integer))
        Me.xtbCMSAmt.BorderStyle1 = 1
        Me.xtbCMSAmt.CaseType = xtb.xtb.eCaseType.None
        Me.xtbCMSAmt.DataType = xtb.xtb.eDataType.Text
        Me.xtbCMSAmt.DateMask = "dd/mm/yyyy"
        Me.xtbCMSAmt.DecimalPlaces = 2
        Me.xtbCMSAmt.DefaultText = ""
        Me.xtbCMSAmt.DisabledColor = System.Drawing.Color.FromArgb(CType(CType(221, Byte), Integer), CType(CType(221, Byte), Integer), CType(CType(221, Byte), Integer))
        Me.xtbCMSAmt.Editable = True
        Me.xtbCMSAmt.FieldName = ""
        Me.xtbCMSAmt.ForeColor = System.Drawing.Color.Gray
        Me.xtbCMSAmt.GotFocusColor = System.Drawing.Color.FromArgb(CType(CType(192, Byte), Integer), CType(CType(255, Byte), Integer), CType(CType(255, Byte), Integer))
        Me.xtbCMSAmt.Location = New System.Drawing.Point(209, 89)
        Me.xtbCMSAmt.LockedColor = System.Drawing.Color.FromArgb(CType(CType(190, Byte), Integer), CType(CType(222, Byte), Integer), CType(CType(223, Byte), Integer))
        Me.xtbCMSAmt.LostFocusColor = System.Drawing.Color.FromArgb(CType(CType(220, Byte), Integer), CType(CType(240, Byte), Integer), CType(CType(255, Byte), Integer))
        Me.xtbCMSAmt.MaintainState = True
        Me.xtbCMSAmt.MustFillColor = System.Drawing.Color.FromArgb(CType(CType(191, Byte), Integer), CType(CType(227, Byte), Integer), CType(CType(247, Byte), Integer))
        Me.xtbCMSAmt.Name = "xtbCMSAmt"
        Me.xtbCMSAmt.Persist = False
        Me.xtbCMSAmt.RangeMax = 0.0R
        Me.xtbCMSAmt.RangeMin = 0.0R
        Me.xtbCMSAmt.Required = True
        Me.xtbCMSAmt.SaveData = True
        Me.xtbCMSAmt.Size = New System.Drawing.Size(167, 21)
        Me.xtbCMSAmt.TabIndex = 5
        Me.xtbCMSAmt.TabOnReturnKey = True
        Me.xtbCMSAmt.ValidData = False
        Me.xtbCMSAmt.ValidKeys = ""
        Me.xtbCMSAmt.ValidKeysData = Nothing
        '
        'lblCMSAmt
        '
        Me.lblCMSAmt.AutoSize = True
        Me.lblCMSAmt.Location = New System.Drawing.Point(84, 92)
        Me.lblCMSAmt.Name = "lblCMSAmt"
        Me.lblCMSAmt.Size = New System.Drawing.Size(44, 13)
        Me.lblCMSAmt.TabIndex = 4
        Me.lblCMSAmt.Text = cAMt
        '
        'grpVoucher
        '
        Me.grpVoucher.Controls.Add(Me.xtbVchrRemarks)
        Me.grpVoucher.Controls.Add(Me.cmbVchrAccType)
        Me.grpVoucher.Controls.Add(Me.lblVchrAccType)
        Me.grpVoucher.Controls.Add(Me.xtbVchrNo)
        Me.grpVoucher.Controls.Add(Me.lblVchrNo)
        Me.grpVoucher.Controls.Add(Me.cmbVchrExpd)
        Me.grpVoucher.Controls.Add(Me.lblVchrExpd)
        Me.grpVoucher.Controls.Add(Me.btnVchrClose)
        Me.grpVoucher.Controls.Add(Me.btnVchrSave)
        Me.grpVoucher.Controls.Add(Me.xtbVchrAmt)
        Me.grpVoucher.Controls.Add(Me.xtbVchrEmpCd)
        Me.grpVoucher.Controls.Add(Me.lblVchrRem)
        Me.grpVoucher.Controls.Add(Me.lblVchrAmt)
        Me.grpVoucher.Controls.Add(Me.lblVchrEmpCd)
        Me.grpVoucher.Location = New System.Drawing.Point(33, 655)
        Me.grpVoucher.Name = "grpVoucher"
        Me.grpVoucher.Size = New System.Drawing.Size(475, 262)
        Me.grpVoucher.TabIndex = 8
        Me.grpVoucher.TabStop = False
        Me.grpVoucher.Text = "Voucher"
        '
        'xtbVchrRemarks
        '
        Me.xtbVchrRemarks.Alignment = 0
        Me.xtbVchrRemarks.AllowNegative = False
        Me.xtbVchrRemarks.AllowSpaces = True
        Me.xtbVchrRemarks.AllowSplChars = False
        Me.xtbVchrRemarks.Appearance = 0
        Me.xtbVchrRemarks.AssocCtl = ""
        Me.xtbVchrRemarks.BackColor = System.Drawing.Color.FromArgb(CType(CType(191, Byte), Integer), CType(CType(227, Byte), Integer), CType(CType(247, Byte), Integer))
        Me.xtbVchrRemarks.BorderStyle1 = 1
        Me.xtbVchrRemarks.CaseType = xtb.xtbTextArea.eCaseType.None
        Me.xtbVchrRemarks.DataType = xtb.xtbTextArea.eDataType.Text
        Me.xtbVchrRemarks.DateMask = "dd/mm/yyyy"
        Me.xtbVchrRemarks.DecimalPlaces = 2
        Me.xtbVchrRemarks.DefaultText = ""
        Me.xtbVchrRemarks.DisabledColor = System.Drawing.Color.FromArgb(CType(CType(221, Byte), Integer), CType(CType(221, Byte), Integer), CType(CType(221, Byte), Integer))
        Me.xtbVchrRemarks.Editable = True
        Me.xtbVchrRemarks.FieldName = ""
        Me.xtbVchrRemarks.ForeColor = System.Drawing.Color.Gray
        Me.xtbVchrRemarks.GotFocusColor = System.Drawing.Color.FromArgb(CType(CType(192, Byte), Integer), CType(CType(255, Byte), Integer), CType(CType(255, Byte), Integer))
        Me.xtbVchrRemarks.Location = New System.Drawing.Point(190, 133)
        Me.xtbVchrRemarks.LockedColor = System.Drawing.Color.FromArgb(CType(CType(190, Byte), Integer), CType(CType(222, Byte), Integer), CType(CType(223, Byte), Integer))
        Me.xtbVchrRemarks.LostFocusColor = System.Drawing.Color.FromArgb(CType(CType(220, Byte), Integer), CType(CType(240, Byte), Integer), CType(CType(255, Byte), Integer))
        Me.xtbVchrRemarks.MaintainState = True
        Me.xtbVchrRemarks.Multiline = True
        Me.xtbVchrRemarks.MustFillColor = System.Drawing.Color.FromArgb(CType(CType(191, Byte), Integer), CType(CType(227, Byte), Integer), CType(CType(247, Byte), Integer))
        Me.xtbVchrRemarks.Name = "xtbVchrRemarks"
        Me.xtbVchrRemarks.Persist = False
        Me.xtbVchrRemarks.RangeMax = 0.0R
        Me.xtbVchrRemarks.RangeMin = 0.0R
        Me.xtbVchrRemarks.Required = True
        Me.xtbVchrRemarks.SaveData = True
        Me.xtbVchrRemarks.Size = New System.Drawing.Size(246, 65)
        Me.xtbVchrRemarks.TabIndex = 9
        Me.xtbVchrRemarks.TabOnReturnKey = True
        Me.xtbVchrRemarks.ValidData = False
        Me.xtbVchrRemarks.ValidKeys = ""
        Me.xtbVchrRemarks.ValidKeysData = Nothing
        '
        'cmbVchrAccType
        '
        Me.cmbVchrAccType.DropDownStyle = System.Windows.Forms.ComboBoxStyle.DropDownList
        Me.cmbVchrAccType.FormattingEnabled = True
        Me.cmbVchrAccType.Location = New System.Drawing.Point(190, 105)
        Me.cmbVchrAccType.Name = "cmbVchrAccType"
        Me.cmbVchrAccType.Size = New System.Drawing.Size(167, 21)
        Me.cmbVchrAccType.TabIndex = 7
        '
        'lblVchrAccType
        '
        Me.lblVchrAccType.AutoSize = True
        Me.lblVchrAccType.Location = New System.Drawing.Point(88, 108)
        Me.lblVchrAccType.Name = "lblVchrAccType"
        Me.lblVchrAccType.Size = New System.Drawing.Size(88, 13)
        Me.lblVchrAccType.TabIndex = 6
        Me.lblVchrAccType.Text = "Type Of Account"
        '
        'xtbVchrNo
        '
        Me.xtbVchrNo.Alignment = 0
        Me.xtbVchrNo.AllowNegative = False
        Me.xtbVchrNo.AllowSpaces = True
        Me.xtbVchrNo.AllowSplChars = False
        Me.xtbVchrNo.Appearance = 0
        Me.xtbVchrNo.AssocCtl = ""
        Me.xtbVchrNo.BackColor = System.Drawing.Color.FromArgb(CType(CType(191, Byte), Integer), CType(CType(227, Byte), Integer), CType(CType(247, Byte), Integer))
        Me.xtbVchrNo.BorderStyle1 = 1
        Me.xtbVchrNo.CaseType = xtb.xtb.eCaseType.None
        Me.xtbVchrNo.DataType = xtb.xtb.eDataType.Text
        Me.xtbVchrNo.DateMask = "dd/mm/yyyy"
        Me.xtbVchrNo.DecimalPlaces = 2
        Me.xtbVchrNo.DefaultText = ""
        Me.xtbVchrNo.DisabledColor = System.Drawing.Color.FromArgb(CType(CType(221, Byte), Integer), CType(CType(221, Byte), Integer), CType(CType(221, Byte), Integer))
        Me.xtbVchrNo.Editable = True
        Me.xtbVchrNo.FieldName = ""
        Me.xtbVchrNo.ForeColor = System.Drawing.Color.Gray
        Me.xtbVchrNo.GotFocusColor = System.Drawing.Color.FromArgb(CType(CType(192, Byte), Integer), CType(CType(255, Byte), Integer), CType(CType(255, Byte), Integer))
        Me.xtbVchrNo.Location = New System.Drawing.Point(190, 21)
        Me.xtbVchrNo.LockedColor = System.Drawing.Color.FromArgb(CType(CType(190, Byte), Integer), CType(CType(222, Byte), Integer), CType(CType(223, Byte), Integer))
        Me.xtbVchrNo.LostFocusColor = System.Drawing.Color.FromArgb(CType(CType(220, Byte), Integer), CType(CType(240, Byte), Integer), CType(CType(255, Byte), Integer))
        Me.xtbVchrNo.MaintainState = True
        Me.xtbVchrNo.MustFillColor = System.Drawing.Color.FromArgb(CType(CType(191, Byte), Integer), CType(CType(227, Byte), Integer), CType(CType(247, Byte), Integer))
        Me.xtbVchrNo.Name = "xtbVchrNo"
        Me.xtbVchrNo.Persist = False
        Me.xtbVchrNo.RangeMax = 0.0R
        Me.xtbVchrNo.RangeMin = 0.0R
        Me.xtbVchrNo.Required = True
        Me.xtbVchrNo.SaveData = True
        Me.xtbVchrNo.Size = New System.Drawing.Size(167, 21)
        Me.xtbVchrNo.TabIndex = 1
        Me.xtbVchrNo.TabOnReturnKey = True
        Me.xtbVchrNo.ValidData = False
        Me.xtbVchrNo.ValidKeys = ""
        Me.xtbVchrNo.ValidKeysData = Nothing
        '
        'lblVchrNo
        '
        Me.lblVchrNo.AutoSize = True
        Me.lblVchrNo.Location = New System.Drawing.Point(88, 25)
        Me.lblVchrNo.Name = "lblVchrNo"
        Me.lblVchrNo.Size = New System.Drawing.Size(66, 13)
        Me.lblVchrNo.TabIndex = 0
        Me.lblVchrNo.Text = "Voucher No."
        '
        'cmbVchrExpd
        '
        Me.cmbVchrExpd.DropDownStyle = System.Windows.Forms.ComboBoxStyle.DropDownList
        Me.cmbVchrExpd.FormattingEnabled = True
        Me.cmbVchrExpd.Location = New System.Drawing.Point(190, 77)
        Me.cmbVchrExpd.Name = "cmbVchrExpd"
        Me.cmbVchrExpd.Size = New System.Drawing.Size(167, 21)
        Me.cmbVchrExpd.TabIndex = 5
        '
        'lblVchrExpd
        '
        Me.lblVchrExpd.AutoSize = True
        Me.lblVchrExpd.Location = New System.Drawing.Point(88, 80)
        Me.lblVchrExpd.Name = "lblVchrExpd"
        Me.lblVchrExpd.Size = New System.Drawing.Size(65, 13)
        Me.lblVchrExpd.TabIndex = 4
        Me.lblVchrExpd.Text = cVchrExpnd
        '
        'btnVchrClose
        '
        Me.btnVchrClose.BackColor = System.Drawing.Color.LightSkyBlue
        Me.btnVchrClose.ForeColor = System.Drawing.Color.MidnightBlue
        Me.btnVchrClose.Location = New System.Drawing.Point(343, 232)
        Me.btnVchrClose.Name = "btnVchrClose"
        Me.btnVchrClose.Size = New System.Drawing.Size(67, 23)
        Me.btnVchrClose.TabIndex = 14
        Me.btnVchrClose.Text = "&Close"
        Me.btnVchrClose.UseVisualStyleBackColor = False
        '
        'btnVchrSave
        '
        Me.btnVchrSave.BackColor = System.Drawing.Color.LightSkyBlue
        Me.btnVchrSave.ForeColor = System.Drawing.Color.MidnightBlue
        Me.btnVchrSave.Location = New System.Drawing.Point(270, 232)
        Me.btnVchrSave.Name = "btnVchrSave"
        Me.btnVchrSave.Size = New System.Drawing.Size(67, 23)
        Me.btnVchrSave.TabIndex = 12
        Me.btnVchrSave.Text = "&Save"
        Me.btnVchrSave.UseVisualStyleBackColor = False
        '
        'xtbVchrAmt
        '
        Me.xtbVchrAmt.Alignment = 0
        Me.xtbVchrAmt.AllowNegative = False
        Me.xtbVchrAmt.AllowSpaces = True
        Me.xtbVchrAmt.AllowSplChars = False
        Me.xtbVchrAmt.Appearance = 0
        Me.xtbVchrAmt.AssocCtl = ""
        Me.xtbVchrAmt.BackColor = System.Drawing.Color.FromArgb(CType(CType(191, Byte), Integer), CType(CType(227, Byte), Integer), CType(CType(247, Byte), Integer))
        Me.xtbVchrAmt.BorderStyle1 = 1
        Me.xtbVchrAmt.CaseType = xtb.xtb.eCaseType.None
        Me.xtbVchrAmt.DataType = xtb.xtb.eDataType.Text
        Me.xtbVchrAmt.DateMask = "dd/mm/yyyy"
        Me.xtbVchrAmt.DecimalPlaces = 2
        Me.xtbVchrAmt.DefaultText = ""
        Me.xtbVchrAmt.DisabledColor = System.Drawing.Color.FromArgb(CType(CType(221, Byte), Integer), CType(CType(221, Byte), Integer), CType(CType(221, Byte), Integer))
        Me.xtbVchrAmt.Editable = True
        Me.xtbVchrAmt.FieldName = ""
        Me.xtbVchrAmt.ForeColor = System.Drawing.Color.Gray
        Me.xtbVchrAmt.GotFocusColor = System.Drawing.Color.FromArgb(CType(CType(192, Byte), Integer), CType(CType(255, Byte), Integer), CType(CType(255, Byte), Integer))
        Me.xtbVchrAmt.Location = New System.Drawing.Point(190, 49)
        Me.xtbVchrAmt.LockedColor = System.Drawing.Color.FromArgb(CType(CType(190, Byte), Integer), CType(CType(222, Byte), Integer), CType(CType(223, Byte), Integer))
        Me.xtbVchrAmt.LostFocusColor = System.Drawing.Color.FromArgb(CType(CType(220, Byte), Integer), CType(CType(240, Byte), Integer), CType(CType(255, Byte), Integer))
        Me.xtbVchrAmt.MaintainState = True
        Me.xtbVchrAmt.MustFillColor = System.Drawing.Color.FromArgb(CType(CType(191, Byte), Integer), CType(CType(227, Byte), Integer), CType(CType(247, Byte), Integer))
        Me.xtbVchrAmt.Name = "xtbVchrAmt"
        Me.xtbVchrAmt.Persist = False
        Me.xtbVchrAmt.RangeMax = 0.0R
        Me.xtbVchrAmt.RangeMin = 0.0R
        Me.xtbVchrAmt.Required = True
        Me.xtbVchrAmt.SaveData = True
        Me.xtbVchrAmt.Size = New System.Drawing.Size(167, 21)
        Me.xtbVchrAmt.TabIndex = 3
        Me.xtbVchrAmt.TabOnReturnKey = True
        Me.xtbVchrAmt.ValidData = False
        Me.xtbVchrAmt.ValidKeys = ""
        Me.xtbVchrAmt.ValidKeysData = Nothing
        '
        'xtbVchrEmpCd
        '
        Me.xtbVchrEmpCd.Alignment = 0
        Me.xtbVchrEmpCd.AllowNegative = False
        Me.xtbVchrEmpCd.AllowSpaces = True
        Me.xtbVchrEmpCd.AllowSplChars = False
        Me.xtbVchrEmpCd.Appearance = 0
        Me.xtbVchrEmpCd.AssocCtl = ""
        Me.xtbVchrEmpCd.BackColor = System.Drawing.Color.FromArgb(CType(CType(191, Byte), Integer), CType(CType(227, Byte), Integer), CType(CType(247, Byte), Integer))
        Me.xtbVchrEmpCd.BorderStyle1 = 1
        Me.xtbVchrEmpCd.CaseType = xtb.xtb.eCaseType.None
        Me.xtbVchrEmpCd.DataType = xtb.xtb.eDataType.Text
        Me.xtbVchrEmpCd.DateMask = "dd/mm/yyyy"
        Me.xtbVchrEmpCd.DecimalPlaces = 2
        Me.xtbVchrEmpCd.DefaultText = ""
        Me.xtbVchrEmpCd.DisabledColor = System.Drawing.Color.FromArgb(CType(CType(221, Byte), Integer), CType(CType(221, Byte), Integer), CType(CType(221, Byte), Integer))
        Me.xtbVchrEmpCd.Editable = True
        Me.xtbVchrEmpCd.FieldName = ""
        Me.xtbVchrEmpCd.ForeColor = System.Drawing.Color.Gray
        Me.xtbVchrEmpCd.GotFocusColor = System.Drawing.Color.FromArgb(CType(CType(192, Byte), Integer), CType(CType(255, Byte), Integer), CType(CType(255, Byte), Integer))
        Me.xtbVchrEmpCd.Location = New System.Drawing.Point(190, 205)
        Me.xtbVchrEmpCd.LockedColor = System.Drawing.Color.FromArgb(CType(CType(190, Byte), Integer), CType(CType(222, Byte), Integer), CType(CType(223, Byte), Integer))
        Me.xtbVchrEmpCd.LostFocusColor = System.Drawing.Color.FromArgb(CType(CType(220, Byte), Integer), CType(CType(240, Byte), Integer), CType(CType(255, Byte), Integer))
        Me.xtbVchrEmpCd.MaintainState = True
        Me.xtbVchrEmpCd.MustFillColor = System.Drawing.Color.FromArgb(CType(CType(191, Byte), Integer), CType(CType(227, Byte), Integer), CType(CType(247, Byte), Integer))
        Me.xtbVchrEmpCd.Name = "xtbVchrEmpCd"
        Me.xtbVchrEmpCd.Persist = False
        Me.xtbVchrEmpCd.RangeMax = 0.0R
        Me.xtbVchrEmpCd.RangeMin = 0.0R
        Me.xtbVchrEmpCd.Required = True
        Me.xtbVchrEmpCd.SaveData = True
        Me.xtbVchrEmpCd.Size = New System.Drawing.Size(167, 21)
        Me.xtbVchrEmpCd.TabIndex = 11
        Me.xtbVchrEmpCd.TabOnReturnKey = True
        Me.xtbVchrEmpCd.ValidData = False
        Me.xtbVchrEmpCd.ValidKeys = ""
        Me.xtbVchrEmpCd.ValidKeysData = Nothing
        '
        'lblVchrRem
        '
        Me.lblVchrRem.AutoSize = True
        Me.lblVchrRem.Location = New System.Drawing.Point(88, 136)
        Me.lblVchrRem.Name = "lblVchrRem"
        Me.lblVchrRem.Size = New System.Drawing.Size(48, 13)
        Me.lblVchrRem.TabIndex = 8
        Me.lblVchrRem.Text = cRemarks
        '
        'lblVchrAmt
        '
        Me.lblVchrAmt.AutoSize = True
        Me.lblVchrAmt.Location = New System.Drawing.Point(88, 52)
        Me.lblVchrAmt.Name = "lblVchrAmt"
        Me.lblVchrAmt.Size = New System.Drawing.Size(44, 13)
        Me.lblVchrAmt.TabIndex = 2
        Me.lblVchrAmt.Text = cAMt
        '
        'lblVchrEmpCd
        '
        Me.lblVchrEmpCd.AutoSize = True
        Me.lblVchrEmpCd.Location = New System.Drawing.Point(88, 208)
        Me.lblVchrEmpCd.Name = "lblVchrEmpCd"
        Me.lblVchrEmpCd.Size = New System.Drawing.Size(84, 13)
        Me.lblVchrEmpCd.TabIndex = 10
        Me.lblVchrEmpCd.Text = "Employee  Code"
        '
        'frmUtility
        '
        Me.AutoScaleDimensions = New System.Drawing.SizeF(6.0!, 13.0!)
        Me.AutoScaleMode = System.Windows.Forms.AutoScaleMode.Font
        Me.BackColor = System.Drawing.Color.Azure
        Me.ClientSize = New System.Drawing.Size(1214, 1002)
        Me.Controls.Add(Me.grpVoucher)
        Me.Controls.Add(Me.grpCMS)
        Me.Controls.Add(Me.pnlAssetReg)
        Me.Controls.Add(Me.grpJournals)
        Me.Controls.Add(Me.grpJvEntry)
        Me.Controls.Add(Me.grpCircular)
        Me.Controls.Add(Me.grpChequeRequest)
        Me.Controls.Add(Me.grpCirculars)
        Me.Font = New System.Drawing.Font("Tahoma", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.FormBorderStyle = System.Windows.Forms.FormBorderStyle.FixedSingle
        Me.KeyPreview = True
        Me.MaximizeBox = False
        Me.Name = "frmUtility"
        Me.grpCirculars.ResumeLayout(False)
        CType(Me.c1fgUtility, System.ComponentModel.ISupportInitialize).EndInit()
        Me.grpChequeRequest.ResumeLayout(False)
        Me.grpChequeRequest.PerformLayout()
        Me.grpCircular.ResumeLayout(False)
        Me.grpCircular.PerformLayout()
        Me.grpJvEntry.ResumeLayout(False)
        Me.grpJvEntry.PerformLayout()
        Me.grpJournals.ResumeLayout(False)
        Me.grpJournals.PerformLayout()
        Me.pnlAssetReg.ResumeLayout(False)
        Me.grpAssetReg.ResumeLayout(False)
        Me.grpWarranty.ResumeLayout(False)
        Me.grpWarranty.PerformLayout()
        Me.grpHolderInfo.ResumeLayout(False)
        Me.grpHolderInfo.PerformLayout()
        Me.grpAssetInfo.ResumeLayout(False)
        Me.grpAssetInfo.PerformLayout()
        Me.grpCMS.ResumeLayout(False)
        Me.grpCMS.PerformLayout()
        Me.grpVoucher.ResumeLayout(False)
        Me.grpVoucher.PerformLayout()
        Me.ResumeLayout(False)

    End Sub
End Class
End Namespace
