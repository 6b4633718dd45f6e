<Global.Microsoft.VisualBasic.CompilerServices.DesignerGenerated()> _
Partial Class frmLimitStation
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
        Dim resources As System.ComponentModel.ComponentResourceManager = New System.ComponentModel.ComponentResourceManager(GetType(frmLimitStation))
        Me.cfgParams = New C1.Win.C1FlexGrid.C1FlexGrid()
        Me.cmnuGrid = New System.Windows.Forms.ContextMenuStrip(Me.components)
        Me.cmnuCancel = New System.Windows.Forms.ToolStripMenuItem()
        Me.xtbFnoOption = New xtb.xtb(Me.components)
        Me.lblClientCode = New System.Windows.Forms.Label()
        Me.lblFnoOption = New System.Windows.Forms.Label()
        Me.cmbClientCode = New System.Windows.Forms.ComboBox()
        Me.lblCashBuy = New System.Windows.Forms.Label()
        Me.lblBranchName = New System.Windows.Forms.Label()
        Me.lblCashSell = New System.Windows.Forms.Label()
        Me.lblBranch = New System.Windows.Forms.Label()
        Me.lblM2M = New System.Windows.Forms.Label()
        Me.lnlFnoExposure = New System.Windows.Forms.Label()
        Me.lblChequeNo = New System.Windows.Forms.Label()
        Me.xtbM2M = New xtb.xtb(Me.components)
        Me.xtbCashSell = New xtb.xtb(Me.components)
        Me.xtbCashBuy = New xtb.xtb(Me.components)
        Me.lblMode = New System.Windows.Forms.Label()
        Me.xtbChequeNo = New xtb.xtb(Me.components)
        Me.cmbMode = New System.Windows.Forms.ComboBox()
        Me.cmbBankName = New System.Windows.Forms.ComboBox()
        Me.lblBankName = New System.Windows.Forms.Label()
        Me.lblChequeDate = New System.Windows.Forms.Label()
        Me.dtpForBankCheque = New System.Windows.Forms.DateTimePicker()
        Me.lblBranchRemarks = New System.Windows.Forms.Label()
        Me.xtbBranchRemarks = New xtb.xtb(Me.components)
        Me.xtbFnoExposure = New xtb.xtb(Me.components)
        Me.btnBrowse = New System.Windows.Forms.Button()
        Me.btnSave = New System.Windows.Forms.Button()
        Me.picImageUploaded = New System.Windows.Forms.PictureBox()
        Me.lblUploadChequeImage = New System.Windows.Forms.Label()
        Me.xtbFilePath = New xtb.xtb(Me.components)
        Me.lblclname = New System.Windows.Forms.Label()
        Me.lblclientname = New System.Windows.Forms.Label()
        Me.lblMargin = New System.Windows.Forms.Label()
        Me.xtbLimitAmount = New xtb.xtb(Me.components)
        Me.grpAmount = New System.Windows.Forms.GroupBox()
        Me.radCommodity = New System.Windows.Forms.RadioButton()
        Me.radEquity = New System.Windows.Forms.RadioButton()
        Me.lblSegment = New System.Windows.Forms.Label()
        Me.lblLimitClosed = New System.Windows.Forms.Label()
        Me.lblValue = New System.Windows.Forms.Label()
        Me.xtbValue = New xtb.xtb(Me.components)
        Me.StatusStrip1 = New System.Windows.Forms.StatusStrip()
        Me.tlpDepositCash = New System.Windows.Forms.ToolStripStatusLabel()
        Me.tlpSpace = New System.Windows.Forms.ToolStripStatusLabel()
        Me.tlpDepositFNO = New System.Windows.Forms.ToolStripStatusLabel()
        Me.ToolStripStatusLabel1 = New System.Windows.Forms.ToolStripStatusLabel()
        Me.tlpTotalLimit = New System.Windows.Forms.ToolStripStatusLabel()
        Me.ToolStripStatusLabel2 = New System.Windows.Forms.ToolStripStatusLabel()
        Me.tlpLimitAvailed = New System.Windows.Forms.ToolStripStatusLabel()
        Me.ToolStripStatusLabel3 = New System.Windows.Forms.ToolStripStatusLabel()
        Me.tlpAvailableLimit = New System.Windows.Forms.ToolStripStatusLabel()
        Me.lblMargin1 = New System.Windows.Forms.Label()
        Me.lblMarginAmt = New System.Windows.Forms.Label()
        CType(Me.cfgParams, System.ComponentModel.ISupportInitialize).BeginInit()
        Me.cmnuGrid.SuspendLayout()
        CType(Me.picImageUploaded, System.ComponentModel.ISupportInitialize).BeginInit()
        Me.grpAmount.SuspendLayout()
        Me.StatusStrip1.SuspendLayout()
        Me.SuspendLayout()
        '
        'cfgParams
        '
        Me.cfgParams.Anchor = CType(((System.Windows.Forms.AnchorStyles.Top Or System.Windows.Forms.AnchorStyles.Bottom) _
            Or System.Windows.Forms.AnchorStyles.Left) _
            Or System.Windows.Forms.AnchorStyles.Right, System.Windows.Forms.AnchorStyles)
        Me.cfgParams.ColumnInfo = "10,0,0,0,0,90,Columns:"
        Me.cfgParams.Location = New System.Drawing.Point(0, 233)
        Me.cfgParams.Name = "cfgParams"
        Me.cfgParams.Rows.Count = 1
        Me.cfgParams.Rows.DefaultSize = 18
        Me.cfgParams.Size = New System.Drawing.Size(857, 224)
        Me.cfgParams.Styles = New C1.Win.C1FlexGrid.CellStyleCollection(resources.GetString("cfgParams.Styles"))
        Me.cfgParams.TabIndex = 1
        Me.cfgParams.Tag = "NewLimitReqTest"
        '
        'cmnuGrid
        '
        Me.cmnuGrid.Items.AddRange(New System.Windows.Forms.ToolStripItem() {Me.cmnuCancel})
        Me.cmnuGrid.Name = "cmnuGrid"
        Me.cmnuGrid.Size = New System.Drawing.Size(118, 26)
        '
        'cmnuCancel
        '
        Me.cmnuCancel.Name = "cmnuCancel"
        Me.cmnuCancel.Size = New System.Drawing.Size(117, 22)
        Me.cmnuCancel.Text = "Cancel"
        '
        'xtbFnoOption
        '
        Me.xtbFnoOption.Alignment = 0
        Me.xtbFnoOption.AllowNegative = False
        Me.xtbFnoOption.AllowSpaces = False
        Me.xtbFnoOption.AllowSplChars = False
        Me.xtbFnoOption.Appearance = 0
        Me.xtbFnoOption.AssocCtl = ""
        Me.xtbFnoOption.BackColor = System.Drawing.Color.FromArgb(CType(CType(191, Byte), Integer), CType(CType(227, Byte), Integer), CType(CType(247, Byte), Integer))
        Me.xtbFnoOption.BorderStyle1 = 1
        Me.xtbFnoOption.CaseType = xtb.xtb.eCaseType.xxNormal
        Me.xtbFnoOption.DataType = xtb.xtb.eDataType.xxNumeric
        Me.xtbFnoOption.DateMask = "dd/mm/yyyy"
        Me.xtbFnoOption.DecimalPlaces = CType(2, Short)
        Me.xtbFnoOption.DefaultText = "0"
        Me.xtbFnoOption.DisabledColor = System.Drawing.Color.FromArgb(CType(CType(221, Byte), Integer), CType(CType(221, Byte), Integer), CType(CType(221, Byte), Integer))
        Me.xtbFnoOption.Editable = True
        Me.xtbFnoOption.Enabled = False
        Me.xtbFnoOption.FieldName = ""
        Me.xtbFnoOption.ForeColor = System.Drawing.Color.Gray
        Me.xtbFnoOption.GotFocusColor = System.Drawing.Color.FromArgb(CType(CType(192, Byte), Integer), CType(CType(255, Byte), Integer), CType(CType(255, Byte), Integer))
        Me.xtbFnoOption.Location = New System.Drawing.Point(92, 205)
        Me.xtbFnoOption.LockedColor = System.Drawing.Color.FromArgb(CType(CType(190, Byte), Integer), CType(CType(222, Byte), Integer), CType(CType(223, Byte), Integer))
        Me.xtbFnoOption.LostFocusColor = System.Drawing.Color.FromArgb(CType(CType(220, Byte), Integer), CType(CType(240, Byte), Integer), CType(CType(255, Byte), Integer))
        Me.xtbFnoOption.MaintainState = True
        Me.xtbFnoOption.MustFillColor = System.Drawing.Color.FromArgb(CType(CType(191, Byte), Integer), CType(CType(227, Byte), Integer), CType(CType(247, Byte), Integer))
        Me.xtbFnoOption.Name = "xtbFnoOption"
        Me.xtbFnoOption.Persist = False
        Me.xtbFnoOption.RangeMax = 0.0R
        Me.xtbFnoOption.RangeMin = 0.0R
        Me.xtbFnoOption.Required = False
        Me.xtbFnoOption.SaveData = True
        Me.xtbFnoOption.Size = New System.Drawing.Size(63, 21)
        Me.xtbFnoOption.TabIndex = 21
        Me.xtbFnoOption.TabOnReturnKey = True
        Me.xtbFnoOption.Tag = "*"
        Me.xtbFnoOption.Text = "0"
        Me.xtbFnoOption.TextAlign = System.Windows.Forms.HorizontalAlignment.Right
        Me.xtbFnoOption.ValidData = False
        Me.xtbFnoOption.ValidKeys = ""
        Me.xtbFnoOption.ValidKeysData = Nothing
        Me.xtbFnoOption.Visible = False
        '
        'lblClientCode
        '
        Me.lblClientCode.AutoSize = True
        Me.lblClientCode.Font = New System.Drawing.Font("Tahoma", 8.25!)
        Me.lblClientCode.Location = New System.Drawing.Point(6, 18)
        Me.lblClientCode.Name = "lblClientCode"
        Me.lblClientCode.Size = New System.Drawing.Size(62, 13)
        Me.lblClientCode.TabIndex = 0
        Me.lblClientCode.Text = "Client Code"
        '
        'lblFnoOption
        '
        Me.lblFnoOption.AutoSize = True
        Me.lblFnoOption.Font = New System.Drawing.Font("Tahoma", 8.25!)
        Me.lblFnoOption.Location = New System.Drawing.Point(7, 208)
        Me.lblFnoOption.Name = "lblFnoOption"
        Me.lblFnoOption.Size = New System.Drawing.Size(63, 13)
        Me.lblFnoOption.TabIndex = 20
        Me.lblFnoOption.Text = "FNO Option"
        Me.lblFnoOption.Visible = False
        '
        'cmbClientCode
        '
        Me.cmbClientCode.AutoCompleteMode = System.Windows.Forms.AutoCompleteMode.SuggestAppend
        Me.cmbClientCode.AutoCompleteSource = System.Windows.Forms.AutoCompleteSource.CustomSource
        Me.cmbClientCode.BackColor = System.Drawing.Color.FromArgb(CType(CType(191, Byte), Integer), CType(CType(227, Byte), Integer), CType(CType(247, Byte), Integer))
        Me.cmbClientCode.Location = New System.Drawing.Point(92, 15)
        Me.cmbClientCode.Name = "cmbClientCode"
        Me.cmbClientCode.Size = New System.Drawing.Size(139, 21)
        Me.cmbClientCode.TabIndex = 1
        Me.cmbClientCode.Tag = "*"
        '
        'lblCashBuy
        '
        Me.lblCashBuy.AutoSize = True
        Me.lblCashBuy.Font = New System.Drawing.Font("Tahoma", 8.25!)
        Me.lblCashBuy.Location = New System.Drawing.Point(6, 128)
        Me.lblCashBuy.Name = "lblCashBuy"
        Me.lblCashBuy.Size = New System.Drawing.Size(52, 13)
        Me.lblCashBuy.TabIndex = 14
        Me.lblCashBuy.Text = "Cash Buy"
        Me.lblCashBuy.Visible = False
        '
        'lblBranchName
        '
        Me.lblBranchName.AutoSize = True
        Me.lblBranchName.Font = New System.Drawing.Font("Tahoma", 8.25!)
        Me.lblBranchName.Location = New System.Drawing.Point(259, 18)
        Me.lblBranchName.Name = "lblBranchName"
        Me.lblBranchName.Size = New System.Drawing.Size(70, 13)
        Me.lblBranchName.TabIndex = 2
        Me.lblBranchName.Text = "Branch Name"
        '
        'lblCashSell
        '
        Me.lblCashSell.AutoSize = True
        Me.lblCashSell.Font = New System.Drawing.Font("Tahoma", 8.25!)
        Me.lblCashSell.Location = New System.Drawing.Point(7, 154)
        Me.lblCashSell.Name = "lblCashSell"
        Me.lblCashSell.Size = New System.Drawing.Size(50, 13)
        Me.lblCashSell.TabIndex = 16
        Me.lblCashSell.Text = "Cash Sell"
        Me.lblCashSell.Visible = False
        '
        'lblBranch
        '
        Me.lblBranch.AutoSize = True
        Me.lblBranch.Font = New System.Drawing.Font("Tahoma", 8.25!, System.Drawing.FontStyle.Bold)
        Me.lblBranch.Location = New System.Drawing.Point(335, 18)
        Me.lblBranch.Name = "lblBranch"
        Me.lblBranch.Size = New System.Drawing.Size(24, 13)
        Me.lblBranch.TabIndex = 3
        Me.lblBranch.Text = "dsf"
        '
        'lblM2M
        '
        Me.lblM2M.AutoSize = True
        Me.lblM2M.Font = New System.Drawing.Font("Tahoma", 8.25!)
        Me.lblM2M.Location = New System.Drawing.Point(11, 115)
        Me.lblM2M.Name = "lblM2M"
        Me.lblM2M.Size = New System.Drawing.Size(29, 13)
        Me.lblM2M.TabIndex = 12
        Me.lblM2M.Text = "M2M"
        Me.lblM2M.Visible = False
        '
        'lnlFnoExposure
        '
        Me.lnlFnoExposure.AutoSize = True
        Me.lnlFnoExposure.Font = New System.Drawing.Font("Tahoma", 8.25!)
        Me.lnlFnoExposure.Location = New System.Drawing.Point(6, 181)
        Me.lnlFnoExposure.Name = "lnlFnoExposure"
        Me.lnlFnoExposure.Size = New System.Drawing.Size(76, 13)
        Me.lnlFnoExposure.TabIndex = 18
        Me.lnlFnoExposure.Text = "FNO Exposure"
        Me.lnlFnoExposure.Visible = False
        '
        'lblChequeNo
        '
        Me.lblChequeNo.AutoSize = True
        Me.lblChequeNo.Location = New System.Drawing.Point(215, 103)
        Me.lblChequeNo.Name = "lblChequeNo"
        Me.lblChequeNo.Size = New System.Drawing.Size(60, 13)
        Me.lblChequeNo.TabIndex = 26
        Me.lblChequeNo.Text = "Cheque No"
        '
        'xtbM2M
        '
        Me.xtbM2M.Alignment = 0
        Me.xtbM2M.AllowNegative = False
        Me.xtbM2M.AllowSpaces = False
        Me.xtbM2M.AllowSplChars = False
        Me.xtbM2M.Appearance = 0
        Me.xtbM2M.AssocCtl = ""
        Me.xtbM2M.BackColor = System.Drawing.Color.FromArgb(CType(CType(191, Byte), Integer), CType(CType(227, Byte), Integer), CType(CType(247, Byte), Integer))
        Me.xtbM2M.BorderStyle1 = 1
        Me.xtbM2M.CaseType = xtb.xtb.eCaseType.xxNormal
        Me.xtbM2M.DataType = xtb.xtb.eDataType.xxNumeric
        Me.xtbM2M.DateMask = "dd/mm/yyyy"
        Me.xtbM2M.DecimalPlaces = CType(2, Short)
        Me.xtbM2M.DefaultText = "0"
        Me.xtbM2M.DisabledColor = System.Drawing.Color.FromArgb(CType(CType(221, Byte), Integer), CType(CType(221, Byte), Integer), CType(CType(221, Byte), Integer))
        Me.xtbM2M.Editable = True
        Me.xtbM2M.Enabled = False
        Me.xtbM2M.FieldName = ""
        Me.xtbM2M.ForeColor = System.Drawing.Color.Gray
        Me.xtbM2M.GotFocusColor = System.Drawing.Color.FromArgb(CType(CType(192, Byte), Integer), CType(CType(255, Byte), Integer), CType(CType(255, Byte), Integer))
        Me.xtbM2M.Location = New System.Drawing.Point(92, 131)
        Me.xtbM2M.LockedColor = System.Drawing.Color.FromArgb(CType(CType(190, Byte), Integer), CType(CType(222, Byte), Integer), CType(CType(223, Byte), Integer))
        Me.xtbM2M.LostFocusColor = System.Drawing.Color.FromArgb(CType(CType(220, Byte), Integer), CType(CType(240, Byte), Integer), CType(CType(255, Byte), Integer))
        Me.xtbM2M.MaintainState = True
        Me.xtbM2M.MaxLength = 7
        Me.xtbM2M.MustFillColor = System.Drawing.Color.FromArgb(CType(CType(191, Byte), Integer), CType(CType(227, Byte), Integer), CType(CType(247, Byte), Integer))
        Me.xtbM2M.Name = "xtbM2M"
        Me.xtbM2M.Persist = False
        Me.xtbM2M.RangeMax = 0.0R
        Me.xtbM2M.RangeMin = 0.0R
        Me.xtbM2M.Required = False
        Me.xtbM2M.SaveData = True
        Me.xtbM2M.Size = New System.Drawing.Size(63, 21)
        Me.xtbM2M.TabIndex = 13
        Me.xtbM2M.TabOnReturnKey = True
        Me.xtbM2M.Tag = "*"
        Me.xtbM2M.Text = "0"
        Me.xtbM2M.TextAlign = System.Windows.Forms.HorizontalAlignment.Right
        Me.xtbM2M.ValidData = False
        Me.xtbM2M.ValidKeys = ""
        Me.xtbM2M.ValidKeysData = Nothing
        Me.xtbM2M.Visible = False
        '
        'xtbCashSell
        '
        Me.xtbCashSell.Alignment = 0
        Me.xtbCashSell.AllowNegative = False
        Me.xtbCashSell.AllowSpaces = False
        Me.xtbCashSell.AllowSplChars = False
        Me.xtbCashSell.Appearance = 0
        Me.xtbCashSell.AssocCtl = ""
        Me.xtbCashSell.BackColor = System.Drawing.Color.FromArgb(CType(CType(191, Byte), Integer), CType(CType(227, Byte), Integer), CType(CType(247, Byte), Integer))
        Me.xtbCashSell.BorderStyle1 = 1
        Me.xtbCashSell.CaseType = xtb.xtb.eCaseType.xxNormal
        Me.xtbCashSell.DataType = xtb.xtb.eDataType.xxNumeric
        Me.xtbCashSell.DateMask = "dd/mm/yyyy"
        Me.xtbCashSell.DecimalPlaces = CType(2, Short)
        Me.xtbCashSell.DefaultText = "0"
        Me.xtbCashSell.DisabledColor = System.Drawing.Color.FromArgb(CType(CType(221, Byte), Integer), CType(CType(221, Byte), Integer), CType(CType(221, Byte), Integer))
        Me.xtbCashSell.Editable = True
        Me.xtbCashSell.Enabled = False
        Me.xtbCashSell.FieldName = ""
        Me.xtbCashSell.ForeColor = System.Drawing.Color.Gray
        Me.xtbCashSell.GotFocusColor = System.Drawing.Color.FromArgb(CType(CType(192, Byte), Integer), CType(CType(255, Byte), Integer), CType(CType(255, Byte), Integer))
        Me.xtbCashSell.Location = New System.Drawing.Point(92, 151)
        Me.xtbCashSell.LockedColor = System.Drawing.Color.FromArgb(CType(CType(190, Byte), Integer), CType(CType(222, Byte), Integer), CType(CType(223, Byte), Integer))
        Me.xtbCashSell.LostFocusColor = System.Drawing.Color.FromArgb(CType(CType(220, Byte), Integer), CType(CType(240, Byte), Integer), CType(CType(255, Byte), Integer))
        Me.xtbCashSell.MaintainState = True
        Me.xtbCashSell.MustFillColor = System.Drawing.Color.FromArgb(CType(CType(191, Byte), Integer), CType(CType(227, Byte), Integer), CType(CType(247, Byte), Integer))
        Me.xtbCashSell.Name = "xtbCashSell"
        Me.xtbCashSell.Persist = False
        Me.xtbCashSell.RangeMax = 0.0R
        Me.xtbCashSell.RangeMin = 0.0R
        Me.xtbCashSell.Required = False
        Me.xtbCashSell.SaveData = True
        Me.xtbCashSell.Size = New System.Drawing.Size(63, 21)
        Me.xtbCashSell.TabIndex = 17
        Me.xtbCashSell.TabOnReturnKey = True
        Me.xtbCashSell.Tag = "*"
        Me.xtbCashSell.Text = "0"
        Me.xtbCashSell.TextAlign = System.Windows.Forms.HorizontalAlignment.Right
        Me.xtbCashSell.ValidData = False
        Me.xtbCashSell.ValidKeys = ""
        Me.xtbCashSell.ValidKeysData = Nothing
        Me.xtbCashSell.Visible = False
        '
        'xtbCashBuy
        '
        Me.xtbCashBuy.Alignment = 0
        Me.xtbCashBuy.AllowNegative = False
        Me.xtbCashBuy.AllowSpaces = False
        Me.xtbCashBuy.AllowSplChars = False
        Me.xtbCashBuy.Appearance = 0
        Me.xtbCashBuy.AssocCtl = ""
        Me.xtbCashBuy.BackColor = System.Drawing.Color.FromArgb(CType(CType(191, Byte), Integer), CType(CType(227, Byte), Integer), CType(CType(247, Byte), Integer))
        Me.xtbCashBuy.BorderStyle1 = 1
        Me.xtbCashBuy.CaseType = xtb.xtb.eCaseType.xxNormal
        Me.xtbCashBuy.DataType = xtb.xtb.eDataType.xxNumeric
        Me.xtbCashBuy.DateMask = "dd/mm/yyyy"
        Me.xtbCashBuy.DecimalPlaces = CType(2, Short)
        Me.xtbCashBuy.DefaultText = "0"
        Me.xtbCashBuy.DisabledColor = System.Drawing.Color.FromArgb(CType(CType(221, Byte), Integer), CType(CType(221, Byte), Integer), CType(CType(221, Byte), Integer))
        Me.xtbCashBuy.Editable = True
        Me.xtbCashBuy.Enabled = False
        Me.xtbCashBuy.FieldName = ""
        Me.xtbCashBuy.ForeColor = System.Drawing.Color.Gray
        Me.xtbCashBuy.GotFocusColor = System.Drawing.Color.FromArgb(CType(CType(192, Byte), Integer), CType(CType(255, Byte), Integer), CType(CType(255, Byte), Integer))
        Me.xtbCashBuy.Location = New System.Drawing.Point(92, 124)
        Me.xtbCashBuy.LockedColor = System.Drawing.Color.FromArgb(CType(CType(190, Byte), Integer), CType(CType(222, Byte), Integer), CType(CType(223, Byte), Integer))
        Me.xtbCashBuy.LostFocusColor = System.Drawing.Color.FromArgb(CType(CType(220, Byte), Integer), CType(CType(240, Byte), Integer), CType(CType(255, Byte), Integer))
        Me.xtbCashBuy.MaintainState = True
        Me.xtbCashBuy.MustFillColor = System.Drawing.Color.FromArgb(CType(CType(191, Byte), Integer), CType(CType(227, Byte), Integer), CType(CType(247, Byte), Integer))
        Me.xtbCashBuy.Name = "xtbCashBuy"
        Me.xtbCashBuy.Persist = False
        Me.xtbCashBuy.RangeMax = 0.0R
        Me.xtbCashBuy.RangeMin = 0.0R
        Me.xtbCashBuy.Required = False
        Me.xtbCashBuy.SaveData = True
        Me.xtbCashBuy.Size = New System.Drawing.Size(63, 21)
        Me.xtbCashBuy.TabIndex = 15
        Me.xtbCashBuy.TabOnReturnKey = True
        Me.xtbCashBuy.Tag = "*"
        Me.xtbCashBuy.Text = "0"
        Me.xtbCashBuy.TextAlign = System.Windows.Forms.HorizontalAlignment.Right
        Me.xtbCashBuy.ValidData = True
        Me.xtbCashBuy.ValidKeys = ""
        Me.xtbCashBuy.ValidKeysData = New String() {"1", "2", "3", "4", "5", "6", "7", "8", "9", "0"}
        Me.xtbCashBuy.Visible = False
        '
        'lblMode
        '
        Me.lblMode.AutoSize = True
        Me.lblMode.Location = New System.Drawing.Point(242, 70)
        Me.lblMode.Name = "lblMode"
        Me.lblMode.Size = New System.Drawing.Size(33, 13)
        Me.lblMode.TabIndex = 22
        Me.lblMode.Text = "Mode"
        '
        'xtbChequeNo
        '
        Me.xtbChequeNo.Alignment = 0
        Me.xtbChequeNo.AllowNegative = False
        Me.xtbChequeNo.AllowSpaces = True
        Me.xtbChequeNo.AllowSplChars = False
        Me.xtbChequeNo.Appearance = 0
        Me.xtbChequeNo.AssocCtl = ""
        Me.xtbChequeNo.BackColor = System.Drawing.Color.FromArgb(CType(CType(191, Byte), Integer), CType(CType(227, Byte), Integer), CType(CType(247, Byte), Integer))
        Me.xtbChequeNo.BorderStyle1 = 1
        Me.xtbChequeNo.CaseType = xtb.xtb.eCaseType.xxNormal
        Me.xtbChequeNo.CharacterCasing = System.Windows.Forms.CharacterCasing.Upper
        Me.xtbChequeNo.DataType = xtb.xtb.eDataType.xxChar
        Me.xtbChequeNo.DateMask = "dd/mm/yyyy"
        Me.xtbChequeNo.DecimalPlaces = CType(0, Short)
        Me.xtbChequeNo.DefaultText = ""
        Me.xtbChequeNo.DisabledColor = System.Drawing.Color.FromArgb(CType(CType(221, Byte), Integer), CType(CType(221, Byte), Integer), CType(CType(221, Byte), Integer))
        Me.xtbChequeNo.Editable = True
        Me.xtbChequeNo.Enabled = False
        Me.xtbChequeNo.FieldName = ""
        Me.xtbChequeNo.ForeColor = System.Drawing.Color.Gray
        Me.xtbChequeNo.GotFocusColor = System.Drawing.Color.FromArgb(CType(CType(192, Byte), Integer), CType(CType(255, Byte), Integer), CType(CType(255, Byte), Integer))
        Me.xtbChequeNo.Location = New System.Drawing.Point(288, 97)
        Me.xtbChequeNo.LockedColor = System.Drawing.Color.FromArgb(CType(CType(190, Byte), Integer), CType(CType(222, Byte), Integer), CType(CType(223, Byte), Integer))
        Me.xtbChequeNo.LostFocusColor = System.Drawing.Color.FromArgb(CType(CType(220, Byte), Integer), CType(CType(240, Byte), Integer), CType(CType(255, Byte), Integer))
        Me.xtbChequeNo.MaintainState = True
        Me.xtbChequeNo.MaxLength = 20
        Me.xtbChequeNo.MustFillColor = System.Drawing.Color.FromArgb(CType(CType(191, Byte), Integer), CType(CType(227, Byte), Integer), CType(CType(247, Byte), Integer))
        Me.xtbChequeNo.Name = "xtbChequeNo"
        Me.xtbChequeNo.Persist = False
        Me.xtbChequeNo.RangeMax = 0.0R
        Me.xtbChequeNo.RangeMin = 0.0R
        Me.xtbChequeNo.Required = False
        Me.xtbChequeNo.SaveData = True
        Me.xtbChequeNo.Size = New System.Drawing.Size(94, 21)
        Me.xtbChequeNo.TabIndex = 27
        Me.xtbChequeNo.TabOnReturnKey = True
        Me.xtbChequeNo.Tag = "*"
        Me.xtbChequeNo.ValidData = False
        Me.xtbChequeNo.ValidKeys = ""
        Me.xtbChequeNo.ValidKeysData = Nothing
        '
        'cmbMode
        '
        Me.cmbMode.BackColor = System.Drawing.Color.FromArgb(CType(CType(191, Byte), Integer), CType(CType(227, Byte), Integer), CType(CType(247, Byte), Integer))
        Me.cmbMode.DropDownStyle = System.Windows.Forms.ComboBoxStyle.DropDownList
        Me.cmbMode.FormattingEnabled = True
        Me.cmbMode.Location = New System.Drawing.Point(288, 69)
        Me.cmbMode.Name = "cmbMode"
        Me.cmbMode.Size = New System.Drawing.Size(135, 21)
        Me.cmbMode.TabIndex = 23
        Me.cmbMode.Tag = "*"
        '
        'cmbBankName
        '
        Me.cmbBankName.AutoCompleteSource = System.Windows.Forms.AutoCompleteSource.CustomSource
        Me.cmbBankName.BackColor = System.Drawing.Color.FromArgb(CType(CType(191, Byte), Integer), CType(CType(227, Byte), Integer), CType(CType(247, Byte), Integer))
        Me.cmbBankName.DropDownStyle = System.Windows.Forms.ComboBoxStyle.DropDownList
        Me.cmbBankName.Enabled = False
        Me.cmbBankName.FormattingEnabled = True
        Me.cmbBankName.Location = New System.Drawing.Point(495, 70)
        Me.cmbBankName.Name = "cmbBankName"
        Me.cmbBankName.Size = New System.Drawing.Size(260, 21)
        Me.cmbBankName.TabIndex = 25
        '
        'lblBankName
        '
        Me.lblBankName.AutoSize = True
        Me.lblBankName.Location = New System.Drawing.Point(429, 75)
        Me.lblBankName.Name = "lblBankName"
        Me.lblBankName.Size = New System.Drawing.Size(60, 13)
        Me.lblBankName.TabIndex = 24
        Me.lblBankName.Text = "Bank Name"
        '
        'lblChequeDate
        '
        Me.lblChequeDate.AutoSize = True
        Me.lblChequeDate.Location = New System.Drawing.Point(429, 103)
        Me.lblChequeDate.Name = "lblChequeDate"
        Me.lblChequeDate.Size = New System.Drawing.Size(70, 13)
        Me.lblChequeDate.TabIndex = 28
        Me.lblChequeDate.Text = "Cheque Date"
        '
        'dtpForBankCheque
        '
        Me.dtpForBankCheque.CalendarMonthBackground = System.Drawing.Color.FromArgb(CType(CType(191, Byte), Integer), CType(CType(227, Byte), Integer), CType(CType(247, Byte), Integer))
        Me.dtpForBankCheque.Enabled = False
        Me.dtpForBankCheque.Location = New System.Drawing.Point(555, 97)
        Me.dtpForBankCheque.Name = "dtpForBankCheque"
        Me.dtpForBankCheque.Size = New System.Drawing.Size(200, 21)
        Me.dtpForBankCheque.TabIndex = 29
        '
        'lblBranchRemarks
        '
        Me.lblBranchRemarks.AutoSize = True
        Me.lblBranchRemarks.Location = New System.Drawing.Point(198, 159)
        Me.lblBranchRemarks.Name = "lblBranchRemarks"
        Me.lblBranchRemarks.Size = New System.Drawing.Size(84, 13)
        Me.lblBranchRemarks.TabIndex = 33
        Me.lblBranchRemarks.Text = "Branch Remarks"
        '
        'xtbBranchRemarks
        '
        Me.xtbBranchRemarks.Alignment = 0
        Me.xtbBranchRemarks.AllowNegative = False
        Me.xtbBranchRemarks.AllowSpaces = True
        Me.xtbBranchRemarks.AllowSplChars = False
        Me.xtbBranchRemarks.Appearance = 0
        Me.xtbBranchRemarks.AssocCtl = ""
        Me.xtbBranchRemarks.BackColor = System.Drawing.Color.FromArgb(CType(CType(191, Byte), Integer), CType(CType(227, Byte), Integer), CType(CType(247, Byte), Integer))
        Me.xtbBranchRemarks.BorderStyle1 = 1
        Me.xtbBranchRemarks.CaseType = xtb.xtb.eCaseType.xxNormal
        Me.xtbBranchRemarks.DataType = xtb.xtb.eDataType.xxChar
        Me.xtbBranchRemarks.DateMask = "dd/mm/yyyy"
        Me.xtbBranchRemarks.DecimalPlaces = CType(0, Short)
        Me.xtbBranchRemarks.DefaultText = ""
        Me.xtbBranchRemarks.DisabledColor = System.Drawing.Color.FromArgb(CType(CType(221, Byte), Integer), CType(CType(221, Byte), Integer), CType(CType(221, Byte), Integer))
        Me.xtbBranchRemarks.Editable = True
        Me.xtbBranchRemarks.FieldName = ""
        Me.xtbBranchRemarks.ForeColor = System.Drawing.Color.Gray
        Me.xtbBranchRemarks.GotFocusColor = System.Drawing.Color.FromArgb(CType(CType(192, Byte), Integer), CType(CType(255, Byte), Integer), CType(CType(255, Byte), Integer))
        Me.xtbBranchRemarks.Location = New System.Drawing.Point(288, 156)
        Me.xtbBranchRemarks.LockedColor = System.Drawing.Color.FromArgb(CType(CType(190, Byte), Integer), CType(CType(222, Byte), Integer), CType(CType(223, Byte), Integer))
        Me.xtbBranchRemarks.LostFocusColor = System.Drawing.Color.FromArgb(CType(CType(220, Byte), Integer), CType(CType(240, Byte), Integer), CType(CType(255, Byte), Integer))
        Me.xtbBranchRemarks.MaintainState = True
        Me.xtbBranchRemarks.MaxLength = 200
        Me.xtbBranchRemarks.Multiline = True
        Me.xtbBranchRemarks.MustFillColor = System.Drawing.Color.FromArgb(CType(CType(191, Byte), Integer), CType(CType(227, Byte), Integer), CType(CType(247, Byte), Integer))
        Me.xtbBranchRemarks.Name = "xtbBranchRemarks"
        Me.xtbBranchRemarks.Persist = False
        Me.xtbBranchRemarks.RangeMax = 0.0R
        Me.xtbBranchRemarks.RangeMin = 0.0R
        Me.xtbBranchRemarks.Required = False
        Me.xtbBranchRemarks.SaveData = True
        Me.xtbBranchRemarks.Size = New System.Drawing.Size(467, 60)
        Me.xtbBranchRemarks.TabIndex = 34
        Me.xtbBranchRemarks.TabOnReturnKey = True
        Me.xtbBranchRemarks.Tag = "*"
        Me.xtbBranchRemarks.ValidData = False
        Me.xtbBranchRemarks.ValidKeys = ""
        Me.xtbBranchRemarks.ValidKeysData = Nothing
        '
        'xtbFnoExposure
        '
        Me.xtbFnoExposure.Alignment = 0
        Me.xtbFnoExposure.AllowNegative = False
        Me.xtbFnoExposure.AllowSpaces = False
        Me.xtbFnoExposure.AllowSplChars = False
        Me.xtbFnoExposure.Appearance = 0
        Me.xtbFnoExposure.AssocCtl = ""
        Me.xtbFnoExposure.BackColor = System.Drawing.Color.FromArgb(CType(CType(191, Byte), Integer), CType(CType(227, Byte), Integer), CType(CType(247, Byte), Integer))
        Me.xtbFnoExposure.BorderStyle1 = 1
        Me.xtbFnoExposure.CaseType = xtb.xtb.eCaseType.xxNormal
        Me.xtbFnoExposure.DataType = xtb.xtb.eDataType.xxNumeric
        Me.xtbFnoExposure.DateMask = "dd/mm/yyyy"
        Me.xtbFnoExposure.DecimalPlaces = CType(2, Short)
        Me.xtbFnoExposure.DefaultText = "0"
        Me.xtbFnoExposure.DisabledColor = System.Drawing.Color.FromArgb(CType(CType(221, Byte), Integer), CType(CType(221, Byte), Integer), CType(CType(221, Byte), Integer))
        Me.xtbFnoExposure.Editable = True
        Me.xtbFnoExposure.Enabled = False
        Me.xtbFnoExposure.FieldName = ""
        Me.xtbFnoExposure.ForeColor = System.Drawing.Color.Gray
        Me.xtbFnoExposure.GotFocusColor = System.Drawing.Color.FromArgb(CType(CType(192, Byte), Integer), CType(CType(255, Byte), Integer), CType(CType(255, Byte), Integer))
        Me.xtbFnoExposure.Location = New System.Drawing.Point(92, 178)
        Me.xtbFnoExposure.LockedColor = System.Drawing.Color.FromArgb(CType(CType(190, Byte), Integer), CType(CType(222, Byte), Integer), CType(CType(223, Byte), Integer))
        Me.xtbFnoExposure.LostFocusColor = System.Drawing.Color.FromArgb(CType(CType(220, Byte), Integer), CType(CType(240, Byte), Integer), CType(CType(255, Byte), Integer))
        Me.xtbFnoExposure.MaintainState = True
        Me.xtbFnoExposure.MustFillColor = System.Drawing.Color.FromArgb(CType(CType(191, Byte), Integer), CType(CType(227, Byte), Integer), CType(CType(247, Byte), Integer))
        Me.xtbFnoExposure.Name = "xtbFnoExposure"
        Me.xtbFnoExposure.Persist = False
        Me.xtbFnoExposure.RangeMax = 0.0R
        Me.xtbFnoExposure.RangeMin = 0.0R
        Me.xtbFnoExposure.Required = False
        Me.xtbFnoExposure.SaveData = True
        Me.xtbFnoExposure.Size = New System.Drawing.Size(63, 21)
        Me.xtbFnoExposure.TabIndex = 19
        Me.xtbFnoExposure.TabOnReturnKey = True
        Me.xtbFnoExposure.Tag = "*"
        Me.xtbFnoExposure.Text = "0"
        Me.xtbFnoExposure.TextAlign = System.Windows.Forms.HorizontalAlignment.Right
        Me.xtbFnoExposure.ValidData = False
        Me.xtbFnoExposure.ValidKeys = ""
        Me.xtbFnoExposure.ValidKeysData = Nothing
        Me.xtbFnoExposure.Visible = False
        '
        'btnBrowse
        '
        Me.btnBrowse.Enabled = False
        Me.btnBrowse.Location = New System.Drawing.Point(692, 128)
        Me.btnBrowse.Name = "btnBrowse"
        Me.btnBrowse.Size = New System.Drawing.Size(27, 23)
        Me.btnBrowse.TabIndex = 32
        Me.btnBrowse.Text = "..."
        Me.btnBrowse.UseVisualStyleBackColor = True
        '
        'btnSave
        '
        Me.btnSave.Location = New System.Drawing.Point(761, 193)
        Me.btnSave.Name = "btnSave"
        Me.btnSave.Size = New System.Drawing.Size(75, 23)
        Me.btnSave.TabIndex = 35
        Me.btnSave.Text = "&Save"
        Me.btnSave.UseVisualStyleBackColor = True
        '
        'picImageUploaded
        '
        Me.picImageUploaded.Enabled = False
        Me.picImageUploaded.Location = New System.Drawing.Point(723, 124)
        Me.picImageUploaded.Name = "picImageUploaded"
        Me.picImageUploaded.Size = New System.Drawing.Size(21, 26)
        Me.picImageUploaded.SizeMode = System.Windows.Forms.PictureBoxSizeMode.StretchImage
        Me.picImageUploaded.TabIndex = 27
        Me.picImageUploaded.TabStop = False
        '
        'lblUploadChequeImage
        '
        Me.lblUploadChequeImage.AutoSize = True
        Me.lblUploadChequeImage.Enabled = False
        Me.lblUploadChequeImage.Location = New System.Drawing.Point(198, 131)
        Me.lblUploadChequeImage.Name = "lblUploadChequeImage"
        Me.lblUploadChequeImage.Size = New System.Drawing.Size(77, 13)
        Me.lblUploadChequeImage.TabIndex = 30
        Me.lblUploadChequeImage.Text = "Cheque Image"
        '
        'xtbFilePath
        '
        Me.xtbFilePath.Alignment = 0
        Me.xtbFilePath.AllowNegative = False
        Me.xtbFilePath.AllowSpaces = True
        Me.xtbFilePath.AllowSplChars = False
        Me.xtbFilePath.Appearance = 0
        Me.xtbFilePath.AssocCtl = ""
        Me.xtbFilePath.BackColor = System.Drawing.Color.FromArgb(CType(CType(191, Byte), Integer), CType(CType(227, Byte), Integer), CType(CType(247, Byte), Integer))
        Me.xtbFilePath.BorderStyle1 = 1
        Me.xtbFilePath.CaseType = xtb.xtb.eCaseType.xxNormal
        Me.xtbFilePath.DataType = CType(0, xtb.xtb.eDataType)
        Me.xtbFilePath.DateMask = "dd/mm/yyyy"
        Me.xtbFilePath.DecimalPlaces = CType(2, Short)
        Me.xtbFilePath.DefaultText = ""
        Me.xtbFilePath.DisabledColor = System.Drawing.Color.FromArgb(CType(CType(221, Byte), Integer), CType(CType(221, Byte), Integer), CType(CType(221, Byte), Integer))
        Me.xtbFilePath.Editable = True
        Me.xtbFilePath.Enabled = False
        Me.xtbFilePath.FieldName = ""
        Me.xtbFilePath.ForeColor = System.Drawing.Color.Gray
        Me.xtbFilePath.GotFocusColor = System.Drawing.Color.FromArgb(CType(CType(192, Byte), Integer), CType(CType(255, Byte), Integer), CType(CType(255, Byte), Integer))
        Me.xtbFilePath.Location = New System.Drawing.Point(288, 128)
        Me.xtbFilePath.LockedColor = System.Drawing.Color.FromArgb(CType(CType(190, Byte), Integer), CType(CType(222, Byte), Integer), CType(CType(223, Byte), Integer))
        Me.xtbFilePath.LostFocusColor = System.Drawing.Color.FromArgb(CType(CType(220, Byte), Integer), CType(CType(240, Byte), Integer), CType(CType(255, Byte), Integer))
        Me.xtbFilePath.MaintainState = True
        Me.xtbFilePath.MustFillColor = System.Drawing.Color.FromArgb(CType(CType(191, Byte), Integer), CType(CType(227, Byte), Integer), CType(CType(247, Byte), Integer))
        Me.xtbFilePath.Name = "xtbFilePath"
        Me.xtbFilePath.Persist = False
        Me.xtbFilePath.RangeMax = 0.0R
        Me.xtbFilePath.RangeMin = 0.0R
        Me.xtbFilePath.Required = False
        Me.xtbFilePath.SaveData = True
        Me.xtbFilePath.Size = New System.Drawing.Size(398, 21)
        Me.xtbFilePath.TabIndex = 31
        Me.xtbFilePath.TabOnReturnKey = True
        Me.xtbFilePath.ValidData = False
        Me.xtbFilePath.ValidKeys = ""
        Me.xtbFilePath.ValidKeysData = Nothing
        '
        'lblclname
        '
        Me.lblclname.AutoSize = True
        Me.lblclname.Location = New System.Drawing.Point(552, 18)
        Me.lblclname.Name = "lblclname"
        Me.lblclname.Size = New System.Drawing.Size(64, 13)
        Me.lblclname.TabIndex = 4
        Me.lblclname.Text = "Client Name"
        '
        'lblclientname
        '
        Me.lblclientname.AutoSize = True
        Me.lblclientname.Location = New System.Drawing.Point(622, 18)
        Me.lblclientname.Name = "lblclientname"
        Me.lblclientname.Size = New System.Drawing.Size(0, 13)
        Me.lblclientname.TabIndex = 5
        '
        'lblMargin
        '
        Me.lblMargin.AutoSize = True
        Me.lblMargin.Location = New System.Drawing.Point(7, 67)
        Me.lblMargin.Name = "lblMargin"
        Me.lblMargin.Size = New System.Drawing.Size(68, 13)
        Me.lblMargin.TabIndex = 9
        Me.lblMargin.Text = "Limit Amount"
        '
        'xtbLimitAmount
        '
        Me.xtbLimitAmount.Alignment = 0
        Me.xtbLimitAmount.AllowNegative = False
        Me.xtbLimitAmount.AllowSpaces = False
        Me.xtbLimitAmount.AllowSplChars = False
        Me.xtbLimitAmount.Appearance = 0
        Me.xtbLimitAmount.AssocCtl = ""
        Me.xtbLimitAmount.BackColor = System.Drawing.Color.FromArgb(CType(CType(191, Byte), Integer), CType(CType(227, Byte), Integer), CType(CType(247, Byte), Integer))
        Me.xtbLimitAmount.BorderStyle1 = 1
        Me.xtbLimitAmount.CaseType = xtb.xtb.eCaseType.xxNormal
        Me.xtbLimitAmount.DataType = xtb.xtb.eDataType.xxNumeric
        Me.xtbLimitAmount.DateMask = "dd/mm/yyyy"
        Me.xtbLimitAmount.DecimalPlaces = CType(2, Short)
        Me.xtbLimitAmount.DefaultText = "0"
        Me.xtbLimitAmount.DisabledColor = System.Drawing.Color.FromArgb(CType(CType(221, Byte), Integer), CType(CType(221, Byte), Integer), CType(CType(221, Byte), Integer))
        Me.xtbLimitAmount.Editable = True
        Me.xtbLimitAmount.FieldName = ""
        Me.xtbLimitAmount.ForeColor = System.Drawing.Color.Gray
        Me.xtbLimitAmount.GotFocusColor = System.Drawing.Color.FromArgb(CType(CType(192, Byte), Integer), CType(CType(255, Byte), Integer), CType(CType(255, Byte), Integer))
        Me.xtbLimitAmount.Location = New System.Drawing.Point(92, 64)
        Me.xtbLimitAmount.LockedColor = System.Drawing.Color.FromArgb(CType(CType(190, Byte), Integer), CType(CType(222, Byte), Integer), CType(CType(223, Byte), Integer))
        Me.xtbLimitAmount.LostFocusColor = System.Drawing.Color.FromArgb(CType(CType(220, Byte), Integer), CType(CType(240, Byte), Integer), CType(CType(255, Byte), Integer))
        Me.xtbLimitAmount.MaintainState = True
        Me.xtbLimitAmount.MaxLength = 7
        Me.xtbLimitAmount.MustFillColor = System.Drawing.Color.FromArgb(CType(CType(191, Byte), Integer), CType(CType(227, Byte), Integer), CType(CType(247, Byte), Integer))
        Me.xtbLimitAmount.Name = "xtbLimitAmount"
        Me.xtbLimitAmount.Persist = False
        Me.xtbLimitAmount.RangeMax = 0.0R
        Me.xtbLimitAmount.RangeMin = 0.0R
        Me.xtbLimitAmount.Required = False
        Me.xtbLimitAmount.SaveData = True
        Me.xtbLimitAmount.Size = New System.Drawing.Size(81, 21)
        Me.xtbLimitAmount.TabIndex = 10
        Me.xtbLimitAmount.TabOnReturnKey = True
        Me.xtbLimitAmount.Tag = "*"
        Me.xtbLimitAmount.Text = "0"
        Me.xtbLimitAmount.TextAlign = System.Windows.Forms.HorizontalAlignment.Right
        Me.xtbLimitAmount.ValidData = False
        Me.xtbLimitAmount.ValidKeys = ""
        Me.xtbLimitAmount.ValidKeysData = Nothing
        '
        'grpAmount
        '
        Me.grpAmount.Controls.Add(Me.lblMarginAmt)
        Me.grpAmount.Controls.Add(Me.lblMargin1)
        Me.grpAmount.Controls.Add(Me.radCommodity)
        Me.grpAmount.Controls.Add(Me.radEquity)
        Me.grpAmount.Controls.Add(Me.lblSegment)
        Me.grpAmount.Controls.Add(Me.lblLimitClosed)
        Me.grpAmount.Controls.Add(Me.lblValue)
        Me.grpAmount.Controls.Add(Me.xtbValue)
        Me.grpAmount.Controls.Add(Me.xtbLimitAmount)
        Me.grpAmount.Controls.Add(Me.lblMargin)
        Me.grpAmount.Controls.Add(Me.lblclientname)
        Me.grpAmount.Controls.Add(Me.lblclname)
        Me.grpAmount.Controls.Add(Me.xtbFilePath)
        Me.grpAmount.Controls.Add(Me.lblUploadChequeImage)
        Me.grpAmount.Controls.Add(Me.picImageUploaded)
        Me.grpAmount.Controls.Add(Me.btnSave)
        Me.grpAmount.Controls.Add(Me.btnBrowse)
        Me.grpAmount.Controls.Add(Me.xtbFnoExposure)
        Me.grpAmount.Controls.Add(Me.xtbBranchRemarks)
        Me.grpAmount.Controls.Add(Me.lblBranchRemarks)
        Me.grpAmount.Controls.Add(Me.dtpForBankCheque)
        Me.grpAmount.Controls.Add(Me.lblChequeDate)
        Me.grpAmount.Controls.Add(Me.lblBankName)
        Me.grpAmount.Controls.Add(Me.cmbBankName)
        Me.grpAmount.Controls.Add(Me.cmbMode)
        Me.grpAmount.Controls.Add(Me.xtbChequeNo)
        Me.grpAmount.Controls.Add(Me.lblMode)
        Me.grpAmount.Controls.Add(Me.xtbCashBuy)
        Me.grpAmount.Controls.Add(Me.xtbCashSell)
        Me.grpAmount.Controls.Add(Me.xtbM2M)
        Me.grpAmount.Controls.Add(Me.lblChequeNo)
        Me.grpAmount.Controls.Add(Me.lnlFnoExposure)
        Me.grpAmount.Controls.Add(Me.lblM2M)
        Me.grpAmount.Controls.Add(Me.lblBranch)
        Me.grpAmount.Controls.Add(Me.lblCashSell)
        Me.grpAmount.Controls.Add(Me.lblBranchName)
        Me.grpAmount.Controls.Add(Me.lblCashBuy)
        Me.grpAmount.Controls.Add(Me.cmbClientCode)
        Me.grpAmount.Controls.Add(Me.lblFnoOption)
        Me.grpAmount.Controls.Add(Me.lblClientCode)
        Me.grpAmount.Controls.Add(Me.xtbFnoOption)
        Me.grpAmount.Location = New System.Drawing.Point(5, 0)
        Me.grpAmount.Name = "grpAmount"
        Me.grpAmount.Size = New System.Drawing.Size(846, 238)
        Me.grpAmount.TabIndex = 0
        Me.grpAmount.TabStop = False
        '
        'radCommodity
        '
        Me.radCommodity.AutoSize = True
        Me.radCommodity.Location = New System.Drawing.Point(146, 40)
        Me.radCommodity.Name = "radCommodity"
        Me.radCommodity.Size = New System.Drawing.Size(78, 17)
        Me.radCommodity.TabIndex = 40
        Me.radCommodity.TabStop = True
        Me.radCommodity.Text = "Commodity"
        Me.radCommodity.UseVisualStyleBackColor = True
        '
        'radEquity
        '
        Me.radEquity.AutoSize = True
        Me.radEquity.Location = New System.Drawing.Point(92, 41)
        Me.radEquity.Name = "radEquity"
        Me.radEquity.Size = New System.Drawing.Size(55, 17)
        Me.radEquity.TabIndex = 39
        Me.radEquity.TabStop = True
        Me.radEquity.Text = "Equity"
        Me.radEquity.UseVisualStyleBackColor = True
        '
        'lblSegment
        '
        Me.lblSegment.AutoSize = True
        Me.lblSegment.Location = New System.Drawing.Point(7, 42)
        Me.lblSegment.Name = "lblSegment"
        Me.lblSegment.Size = New System.Drawing.Size(49, 13)
        Me.lblSegment.TabIndex = 38
        Me.lblSegment.Text = "Segment"
        '
        'lblLimitClosed
        '
        Me.lblLimitClosed.AutoSize = True
        Me.lblLimitClosed.Font = New System.Drawing.Font("Tahoma", 8.25!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.lblLimitClosed.ForeColor = System.Drawing.Color.Red
        Me.lblLimitClosed.Location = New System.Drawing.Point(552, 42)
        Me.lblLimitClosed.Name = "lblLimitClosed"
        Me.lblLimitClosed.Size = New System.Drawing.Size(0, 13)
        Me.lblLimitClosed.TabIndex = 37
        '
        'lblValue
        '
        Me.lblValue.AutoSize = True
        Me.lblValue.Location = New System.Drawing.Point(7, 195)
        Me.lblValue.Name = "lblValue"
        Me.lblValue.Size = New System.Drawing.Size(33, 13)
        Me.lblValue.TabIndex = 36
        Me.lblValue.Text = "Value"
        Me.lblValue.Visible = False
        '
        'xtbValue
        '
        Me.xtbValue.Alignment = 0
        Me.xtbValue.AllowNegative = False
        Me.xtbValue.AllowSpaces = False
        Me.xtbValue.AllowSplChars = False
        Me.xtbValue.Appearance = 0
        Me.xtbValue.AssocCtl = ""
        Me.xtbValue.BackColor = System.Drawing.Color.FromArgb(CType(CType(191, Byte), Integer), CType(CType(227, Byte), Integer), CType(CType(247, Byte), Integer))
        Me.xtbValue.BorderStyle1 = 1
        Me.xtbValue.CaseType = xtb.xtb.eCaseType.xxNormal
        Me.xtbValue.DataType = xtb.xtb.eDataType.xxNumeric
        Me.xtbValue.DateMask = "dd/mm/yyyy"
        Me.xtbValue.DecimalPlaces = CType(2, Short)
        Me.xtbValue.DefaultText = "0"
        Me.xtbValue.DisabledColor = System.Drawing.Color.FromArgb(CType(CType(221, Byte), Integer), CType(CType(221, Byte), Integer), CType(CType(221, Byte), Integer))
        Me.xtbValue.Editable = True
        Me.xtbValue.Enabled = False
        Me.xtbValue.FieldName = ""
        Me.xtbValue.ForeColor = System.Drawing.Color.Gray
        Me.xtbValue.GotFocusColor = System.Drawing.Color.FromArgb(CType(CType(192, Byte), Integer), CType(CType(255, Byte), Integer), CType(CType(255, Byte), Integer))
        Me.xtbValue.Location = New System.Drawing.Point(88, 193)
        Me.xtbValue.LockedColor = System.Drawing.Color.FromArgb(CType(CType(190, Byte), Integer), CType(CType(222, Byte), Integer), CType(CType(223, Byte), Integer))
        Me.xtbValue.LostFocusColor = System.Drawing.Color.FromArgb(CType(CType(220, Byte), Integer), CType(CType(240, Byte), Integer), CType(CType(255, Byte), Integer))
        Me.xtbValue.MaintainState = True
        Me.xtbValue.MustFillColor = System.Drawing.Color.FromArgb(CType(CType(191, Byte), Integer), CType(CType(227, Byte), Integer), CType(CType(247, Byte), Integer))
        Me.xtbValue.Name = "xtbValue"
        Me.xtbValue.Persist = False
        Me.xtbValue.RangeMax = 0.0R
        Me.xtbValue.RangeMin = 0.0R
        Me.xtbValue.Required = False
        Me.xtbValue.SaveData = True
        Me.xtbValue.Size = New System.Drawing.Size(63, 21)
        Me.xtbValue.TabIndex = 11
        Me.xtbValue.TabOnReturnKey = True
        Me.xtbValue.Tag = "*"
        Me.xtbValue.Text = "0"
        Me.xtbValue.TextAlign = System.Windows.Forms.HorizontalAlignment.Right
        Me.xtbValue.ValidData = False
        Me.xtbValue.ValidKeys = ""
        Me.xtbValue.ValidKeysData = Nothing
        Me.xtbValue.Visible = False
        '
        'StatusStrip1
        '
        Me.StatusStrip1.Items.AddRange(New System.Windows.Forms.ToolStripItem() {Me.tlpDepositCash, Me.tlpSpace, Me.tlpDepositFNO, Me.ToolStripStatusLabel1, Me.tlpTotalLimit, Me.ToolStripStatusLabel2, Me.tlpLimitAvailed, Me.ToolStripStatusLabel3, Me.tlpAvailableLimit})
        Me.StatusStrip1.Location = New System.Drawing.Point(0, 460)
        Me.StatusStrip1.Name = "StatusStrip1"
        Me.StatusStrip1.Size = New System.Drawing.Size(857, 22)
        Me.StatusStrip1.TabIndex = 2
        Me.StatusStrip1.Text = "StatusStrip1"
        '
        'tlpDepositCash
        '
        Me.tlpDepositCash.BackColor = System.Drawing.Color.Black
        Me.tlpDepositCash.ForeColor = System.Drawing.Color.Lime
        Me.tlpDepositCash.Name = "tlpDepositCash"
        Me.tlpDepositCash.Size = New System.Drawing.Size(77, 17)
        Me.tlpDepositCash.Text = "Deposit Cash :"
        '
        'tlpSpace
        '
        Me.tlpSpace.BackColor = System.Drawing.Color.Transparent
        Me.tlpSpace.Name = "tlpSpace"
        Me.tlpSpace.Size = New System.Drawing.Size(37, 17)
        Me.tlpSpace.Text = "          "
        Me.tlpSpace.ToolTipText = "                                                                                              "
        '
        'tlpDepositFNO
        '
        Me.tlpDepositFNO.BackColor = System.Drawing.Color.Black
        Me.tlpDepositFNO.ForeColor = System.Drawing.Color.Lime
        Me.tlpDepositFNO.Name = "tlpDepositFNO"
        Me.tlpDepositFNO.Size = New System.Drawing.Size(46, 17)
        Me.tlpDepositFNO.Text = "Margin :"
        '
        'ToolStripStatusLabel1
        '
        Me.ToolStripStatusLabel1.BackColor = System.Drawing.Color.Transparent
        Me.ToolStripStatusLabel1.Name = "ToolStripStatusLabel1"
        Me.ToolStripStatusLabel1.Size = New System.Drawing.Size(46, 17)
        Me.ToolStripStatusLabel1.Text = "             "
        '
        'tlpTotalLimit
        '
        Me.tlpTotalLimit.ActiveLinkColor = System.Drawing.Color.Red
        Me.tlpTotalLimit.BackColor = System.Drawing.Color.Black
        Me.tlpTotalLimit.ForeColor = System.Drawing.Color.Lime
        Me.tlpTotalLimit.Name = "tlpTotalLimit"
        Me.tlpTotalLimit.Size = New System.Drawing.Size(62, 17)
        Me.tlpTotalLimit.Text = "Total Limit :"
        '
        'ToolStripStatusLabel2
        '
        Me.ToolStripStatusLabel2.BackColor = System.Drawing.Color.Transparent
        Me.ToolStripStatusLabel2.Name = "ToolStripStatusLabel2"
        Me.ToolStripStatusLabel2.Size = New System.Drawing.Size(52, 17)
        Me.ToolStripStatusLabel2.Text = "               "
        Me.ToolStripStatusLabel2.ToolTipText = "                          "
        '
        'tlpLimitAvailed
        '
        Me.tlpLimitAvailed.BackColor = System.Drawing.Color.Black
        Me.tlpLimitAvailed.ForeColor = System.Drawing.Color.Lime
        Me.tlpLimitAvailed.Name = "tlpLimitAvailed"
        Me.tlpLimitAvailed.Size = New System.Drawing.Size(73, 17)
        Me.tlpLimitAvailed.Text = "Limit Availed :"
        '
        'ToolStripStatusLabel3
        '
        Me.ToolStripStatusLabel3.BackColor = System.Drawing.Color.Transparent
        Me.ToolStripStatusLabel3.Name = "ToolStripStatusLabel3"
        Me.ToolStripStatusLabel3.Size = New System.Drawing.Size(52, 17)
        Me.ToolStripStatusLabel3.Text = "               "
        '
        'tlpAvailableLimit
        '
        Me.tlpAvailableLimit.BackColor = System.Drawing.Color.Black
        Me.tlpAvailableLimit.ForeColor = System.Drawing.Color.Lime
        Me.tlpAvailableLimit.Name = "tlpAvailableLimit"
        Me.tlpAvailableLimit.Size = New System.Drawing.Size(81, 17)
        Me.tlpAvailableLimit.Text = "Available Limit :"
        '
        'lblMargin1
        '
        Me.lblMargin1.AutoSize = True
        Me.lblMargin1.Location = New System.Drawing.Point(7, 97)
        Me.lblMargin1.Name = "lblMargin1"
        Me.lblMargin1.Size = New System.Drawing.Size(39, 13)
        Me.lblMargin1.TabIndex = 41
        Me.lblMargin1.Text = "Margin"
        '
        'lblMarginAmt
        '
        Me.lblMarginAmt.AutoSize = True
        Me.lblMarginAmt.Location = New System.Drawing.Point(89, 97)
        Me.lblMarginAmt.Name = "lblMarginAmt"
        Me.lblMarginAmt.Size = New System.Drawing.Size(0, 13)
        Me.lblMarginAmt.TabIndex = 42
        '
        'frmLimitStation
        '
        Me.AcceptButton = Me.btnSave
        Me.AutoScaleDimensions = New System.Drawing.SizeF(6.0!, 13.0!)
        Me.AutoScaleMode = System.Windows.Forms.AutoScaleMode.Font
        Me.BackColor = System.Drawing.Color.Azure
        Me.ClientSize = New System.Drawing.Size(857, 482)
        Me.Controls.Add(Me.StatusStrip1)
        Me.Controls.Add(Me.cfgParams)
        Me.Controls.Add(Me.grpAmount)
        Me.Font = New System.Drawing.Font("Tahoma", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Icon = CType(resources.GetObject("$this.Icon"), System.Drawing.Icon)
        Me.KeyPreview = True
        Me.MinimumSize = New System.Drawing.Size(865, 516)
        Me.Name = "frmLimitStation"
        Me.Text = "-"
        Me.WindowState = System.Windows.Forms.FormWindowState.Maximized
        CType(Me.cfgParams, System.ComponentModel.ISupportInitialize).EndInit()
        Me.cmnuGrid.ResumeLayout(False)
        CType(Me.picImageUploaded, System.ComponentModel.ISupportInitialize).EndInit()
        Me.grpAmount.ResumeLayout(False)
        Me.grpAmount.PerformLayout()
        Me.StatusStrip1.ResumeLayout(False)
        Me.StatusStrip1.PerformLayout()
        Me.ResumeLayout(False)
        Me.PerformLayout()

    End Sub
    Friend WithEvents cfgParams As C1.Win.C1FlexGrid.C1FlexGrid
    Friend WithEvents cmnuGrid As System.Windows.Forms.ContextMenuStrip
    Friend WithEvents cmnuCancel As System.Windows.Forms.ToolStripMenuItem
    Friend WithEvents xtbFnoOption As xtb.xtb
    Friend WithEvents lblClientCode As System.Windows.Forms.Label
    Friend WithEvents lblFnoOption As System.Windows.Forms.Label
    Friend WithEvents cmbClientCode As System.Windows.Forms.ComboBox
    Friend WithEvents lblCashBuy As System.Windows.Forms.Label
    Friend WithEvents lblBranchName As System.Windows.Forms.Label
    Friend WithEvents lblCashSell As System.Windows.Forms.Label
    Friend WithEvents lblBranch As System.Windows.Forms.Label
    Friend WithEvents lblM2M As System.Windows.Forms.Label
    Friend WithEvents lnlFnoExposure As System.Windows.Forms.Label
    Friend WithEvents lblChequeNo As System.Windows.Forms.Label
    Friend WithEvents xtbM2M As xtb.xtb
    Friend WithEvents xtbCashSell As xtb.xtb
    Friend WithEvents xtbCashBuy As xtb.xtb
    Friend WithEvents lblMode As System.Windows.Forms.Label
    Friend WithEvents xtbChequeNo As xtb.xtb
    Friend WithEvents cmbMode As System.Windows.Forms.ComboBox
    Friend WithEvents cmbBankName As System.Windows.Forms.ComboBox
    Friend WithEvents lblBankName As System.Windows.Forms.Label
    Friend WithEvents lblChequeDate As System.Windows.Forms.Label
    Friend WithEvents dtpForBankCheque As System.Windows.Forms.DateTimePicker
    Friend WithEvents lblBranchRemarks As System.Windows.Forms.Label
    Friend WithEvents xtbBranchRemarks As xtb.xtb
    Friend WithEvents xtbFnoExposure As xtb.xtb
    Friend WithEvents btnBrowse As System.Windows.Forms.Button
    Friend WithEvents btnSave As System.Windows.Forms.Button
    Friend WithEvents picImageUploaded As System.Windows.Forms.PictureBox
    Friend WithEvents lblUploadChequeImage As System.Windows.Forms.Label
    Friend WithEvents xtbFilePath As xtb.xtb
    Friend WithEvents lblclname As System.Windows.Forms.Label
    Friend WithEvents lblclientname As System.Windows.Forms.Label
    Friend WithEvents lblMargin As System.Windows.Forms.Label
    Friend WithEvents xtbLimitAmount As xtb.xtb
    Friend WithEvents grpAmount As System.Windows.Forms.GroupBox
    Friend WithEvents StatusStrip1 As System.Windows.Forms.StatusStrip
    Friend WithEvents tlpDepositCash As System.Windows.Forms.ToolStripStatusLabel
    Friend WithEvents tlpSpace As System.Windows.Forms.ToolStripStatusLabel
    Friend WithEvents tlpDepositFNO As System.Windows.Forms.ToolStripStatusLabel
    Friend WithEvents xtbValue As xtb.xtb
    Friend WithEvents lblValue As System.Windows.Forms.Label
    Friend WithEvents ToolStripStatusLabel1 As System.Windows.Forms.ToolStripStatusLabel
    Friend WithEvents tlpTotalLimit As System.Windows.Forms.ToolStripStatusLabel
    Friend WithEvents ToolStripStatusLabel2 As System.Windows.Forms.ToolStripStatusLabel
    Friend WithEvents tlpLimitAvailed As System.Windows.Forms.ToolStripStatusLabel
    Friend WithEvents ToolStripStatusLabel3 As System.Windows.Forms.ToolStripStatusLabel
    Friend WithEvents tlpAvailableLimit As System.Windows.Forms.ToolStripStatusLabel
    Friend WithEvents lblLimitClosed As System.Windows.Forms.Label
    Friend WithEvents radCommodity As System.Windows.Forms.RadioButton
    Friend WithEvents radEquity As System.Windows.Forms.RadioButton
    Friend WithEvents lblSegment As System.Windows.Forms.Label
    Friend WithEvents lblMarginAmt As System.Windows.Forms.Label
    Friend WithEvents lblMargin1 As System.Windows.Forms.Label
End Class
