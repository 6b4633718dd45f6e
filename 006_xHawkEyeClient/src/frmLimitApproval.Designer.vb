Namespace xHawkEyeClient
Partial Class frmLimitApproval
    Inherits System.Windows.Forms.Form

    'NOTE: The following procedure is required by the Windows Form Designer
    'It can be modified using the Windows Form Designer.  
    'Do not modify it using the code editor.
    <System.Diagnostics.DebuggerStepThrough()> Private Sub InitializeComponent()
        Me.components = New System.ComponentModel.Container()
        Dim resources As System.ComponentModel.ComponentResourceManager = New System.ComponentModel.ComponentResourceManager(GetType(frmLimitApproval))
        Me.c1fgLimitRequest = New C1.Win.C1FlexGrid.C1FlexGrid()
        Me.btnClose = New System.Windows.Forms.Button()
        Me.btnSearch = New System.Windows.Forms.Button()
        Me.xtbCustomerID = New xtb.xtb(Me.components)
        Me.lblCustomerID = New System.Windows.Forms.Label()
        Me.cmbBranch = New System.Windows.Forms.ComboBox()
        Me.lblBranchID = New System.Windows.Forms.Label()
        Me.cmbStatus = New System.Windows.Forms.ComboBox()
        Me.lblGreaterThan = New System.Windows.Forms.Label()
        Me.lblLessthan = New System.Windows.Forms.Label()
        Me.xtbLessThan = New xtb.xtb(Me.components)
        Me.xtbGreaterThan = New xtb.xtb(Me.components)
        Me.lblRequestStatus = New System.Windows.Forms.Label()
        Me.lblAmt = New System.Windows.Forms.Label()
        Me.grbSearchCriteria = New System.Windows.Forms.GroupBox()
        Me.lblChqRefNo = New System.Windows.Forms.Label()
        Me.xtbChequeNo = New xtb.xtb(Me.components)
        Me.chkByDt = New System.Windows.Forms.CheckBox()
        Me.lblPayMod = New System.Windows.Forms.Label()
        Me.cmbPayMode = New System.Windows.Forms.ComboBox()
        Me.cmbSegment = New System.Windows.Forms.ComboBox()
        Me.lblSeg = New System.Windows.Forms.Label()
        Me.chkAll = New System.Windows.Forms.CheckBox()
        Me.dtpTo = New System.Windows.Forms.DateTimePicker()
        Me.cmbBankName = New System.Windows.Forms.ComboBox()
        Me.dtpFrom = New System.Windows.Forms.DateTimePicker()
        Me.lblBankName = New System.Windows.Forms.Label()
        Me.cboVerified = New System.Windows.Forms.ComboBox()
        Me.cmbProdType = New System.Windows.Forms.ComboBox()
        Me.lblVerified = New System.Windows.Forms.Label()
        Me.lblProdType = New System.Windows.Forms.Label()
        Me.btnClearSearch = New System.Windows.Forms.Button()
        Me.lblToDate = New System.Windows.Forms.Label()
        Me.lblFrom = New System.Windows.Forms.Label()
        Me.btnSave = New System.Windows.Forms.Button()
        Me.btnReject = New System.Windows.Forms.Button()
        Me.btnSave2Excel = New System.Windows.Forms.Button()
        Me.btnRefresh = New System.Windows.Forms.Button()
        Me.btnExport4LD = New System.Windows.Forms.Button()
        CType(Me.c1fgLimitRequest, System.ComponentModel.ISupportInitialize).BeginInit()
        Me.grbSearchCriteria.SuspendLayout()
        Me.SuspendLayout()
        '
        'c1fgLimitRequest
        '
        Me.c1fgLimitRequest.AutoSearch = C1.Win.C1FlexGrid.AutoSearchEnum.FromCursor
        Me.c1fgLimitRequest.ColumnInfo = "16,0,0,0,0,90,Columns:"
        Me.c1fgLimitRequest.ExtendLastCol = True
        Me.c1fgLimitRequest.FocusRect = C1.Win.C1FlexGrid.FocusRectEnum.Solid
        Me.c1fgLimitRequest.KeyActionTab = C1.Win.C1FlexGrid.KeyActionEnum.MoveAcross
        Me.c1fgLimitRequest.Location = New System.Drawing.Point(3, 83)
        Me.c1fgLimitRequest.Name = "c1fgLimitRequest"
        Me.c1fgLimitRequest.Rows.Count = 1
        Me.c1fgLimitRequest.Rows.DefaultSize = 18
        Me.c1fgLimitRequest.ShowCursor = True
        Me.c1fgLimitRequest.Size = New System.Drawing.Size(1012, 442)
        Me.c1fgLimitRequest.Styles = New C1.Win.C1FlexGrid.CellStyleCollection(resources.GetString("c1fgLimitRequest.Styles"))
        Me.c1fgLimitRequest.TabIndex = 10
        '
        'btnClose
        '
        Me.btnClose.BackColor = System.Drawing.Color.FromArgb(CType(CType(190, Byte), Integer), CType(CType(211, Byte), Integer), CType(CType(212, Byte), Integer))
        Me.btnClose.Location = New System.Drawing.Point(957, 533)
        Me.btnClose.Name = "btnClose"
        Me.btnClose.Size = New System.Drawing.Size(60, 23)
        Me.btnClose.TabIndex = 8
        Me.btnClose.Text = "Close"
        Me.btnClose.UseVisualStyleBackColor = False
        '
        'btnSearch
        '
        Me.btnSearch.BackColor = System.Drawing.Color.FromArgb(CType(CType(190, Byte), Integer), CType(CType(211, Byte), Integer), CType(CType(212, Byte), Integer))
        Me.btnSearch.Location = New System.Drawing.Point(895, 48)
        Me.btnSearch.Name = "btnSearch"
        Me.btnSearch.Size = New System.Drawing.Size(55, 23)
        Me.btnSearch.TabIndex = 25
        Me.btnSearch.Text = "Search"
        Me.btnSearch.UseVisualStyleBackColor = False
        '
        'xtbCustomerID
        '
        Me.xtbCustomerID.Alignment = CType(0, Short)
        Me.xtbCustomerID.AllowNegative = False
        Me.xtbCustomerID.AllowSpaces = True
        Me.xtbCustomerID.AllowSplChars = False
        Me.xtbCustomerID.Appearance = CType(0, Short)
        Me.xtbCustomerID.AssocCtl = ""
        Me.xtbCustomerID.BackColor = System.Drawing.Color.FromArgb(CType(CType(191, Byte), Integer), CType(CType(227, Byte), Integer), CType(CType(247, Byte), Integer))
        Me.xtbCustomerID.BorderStyle1 = CType(1, Short)
        Me.xtbCustomerID.CaseType = xtb.xtb.eCaseType.UpperCase
        Me.xtbCustomerID.DataType = xtb.xtb.eDataType.NUMERIC_DN
        Me.xtbCustomerID.DateMask = "dd/mm/yyyy"
        Me.xtbCustomerID.DecimalPlaces = CType(0, Short)
        Me.xtbCustomerID.DefaultText = ""
        Me.xtbCustomerID.DisabledColor = System.Drawing.Color.FromArgb(CType(CType(221, Byte), Integer), CType(CType(221, Byte), Integer), CType(CType(221, Byte), Integer))
        Me.xtbCustomerID.Editable = True
        Me.xtbCustomerID.FieldName = ""
        Me.xtbCustomerID.ForeColor = System.Drawing.Color.Gray
        Me.xtbCustomerID.GotFocusColor = System.Drawing.Color.FromArgb(CType(CType(192, Byte), Integer), CType(CType(255, Byte), Integer), CType(CType(255, Byte), Integer))
        Me.xtbCustomerID.Location = New System.Drawing.Point(232, 17)
        Me.xtbCustomerID.LockedColor = System.Drawing.Color.FromArgb(CType(CType(190, Byte), Integer), CType(CType(222, Byte), Integer), CType(CType(223, Byte), Integer))
        Me.xtbCustomerID.LostFocusColor = System.Drawing.Color.FromArgb(CType(CType(220, Byte), Integer), CType(CType(240, Byte), Integer), CType(CType(255, Byte), Integer))
        Me.xtbCustomerID.MaintainState = True
        Me.xtbCustomerID.MaxLength = 10
        Me.xtbCustomerID.MustFillColor = System.Drawing.Color.FromArgb(CType(CType(191, Byte), Integer), CType(CType(227, Byte), Integer), CType(CType(247, Byte), Integer))
        Me.xtbCustomerID.Name = "xtbCustomerID"
        Me.xtbCustomerID.Persist = False
        Me.xtbCustomerID.RangeMax = 0.0R
        Me.xtbCustomerID.RangeMin = 0.0R
        Me.xtbCustomerID.Required = False
        Me.xtbCustomerID.SaveData = True
        Me.xtbCustomerID.Size = New System.Drawing.Size(65, 21)
        Me.xtbCustomerID.TabIndex = 3
        Me.xtbCustomerID.TabOnReturnKey = True
        Me.xtbCustomerID.ValidData = False
        Me.xtbCustomerID.ValidKeys = ""
        Me.xtbCustomerID.ValidKeysData = Nothing
        '
        'lblCustomerID
        '
        Me.lblCustomerID.AutoSize = True
        Me.lblCustomerID.Location = New System.Drawing.Point(165, 21)
        Me.lblCustomerID.Name = "lblCustomerID"
        Me.lblCustomerID.Size = New System.Drawing.Size(62, 13)
        Me.lblCustomerID.TabIndex = 2
        Me.lblCustomerID.Text = "Client Code"
        '
        'cmbBranch
        '
        Me.cmbBranch.BackColor = System.Drawing.Color.FromArgb(CType(CType(191, Byte), Integer), CType(CType(227, Byte), Integer), CType(CType(247, Byte), Integer))
        Me.cmbBranch.DropDownStyle = System.Windows.Forms.ComboBoxStyle.DropDownList
        Me.cmbBranch.FormattingEnabled = True
        Me.cmbBranch.Location = New System.Drawing.Point(80, 17)
        Me.cmbBranch.Name = "cmbBranch"
        Me.cmbBranch.Size = New System.Drawing.Size(85, 21)
        Me.cmbBranch.TabIndex = 1
        '
        'lblBranchID
        '
        Me.lblBranchID.AutoSize = True
        Me.lblBranchID.Location = New System.Drawing.Point(2, 21)
        Me.lblBranchID.Name = "lblBranchID"
        Me.lblBranchID.Size = New System.Drawing.Size(68, 13)
        Me.lblBranchID.TabIndex = 0
        Me.lblBranchID.Text = "Branch Code"
        '
        'cmbStatus
        '
        Me.cmbStatus.BackColor = System.Drawing.Color.FromArgb(CType(CType(191, Byte), Integer), CType(CType(227, Byte), Integer), CType(CType(247, Byte), Integer))
        Me.cmbStatus.DropDownStyle = System.Windows.Forms.ComboBoxStyle.DropDownList
        Me.cmbStatus.DropDownWidth = 100
        Me.cmbStatus.FormattingEnabled = True
        Me.cmbStatus.Location = New System.Drawing.Point(339, 18)
        Me.cmbStatus.Name = "cmbStatus"
        Me.cmbStatus.Size = New System.Drawing.Size(90, 21)
        Me.cmbStatus.TabIndex = 5
        '
        'lblGreaterThan
        '
        Me.lblGreaterThan.AutoSize = True
        Me.lblGreaterThan.Location = New System.Drawing.Point(208, 52)
        Me.lblGreaterThan.Name = "lblGreaterThan"
        Me.lblGreaterThan.Size = New System.Drawing.Size(23, 13)
        Me.lblGreaterThan.TabIndex = 16
        Me.lblGreaterThan.Text = ">="
        '
        'lblLessthan
        '
        Me.lblLessthan.AutoSize = True
        Me.lblLessthan.Location = New System.Drawing.Point(311, 50)
        Me.lblLessthan.Name = "lblLessthan"
        Me.lblLessthan.Size = New System.Drawing.Size(23, 13)
        Me.lblLessthan.TabIndex = 18
        Me.lblLessthan.Text = "<="
        '
        'xtbLessThan
        '
        Me.xtbLessThan.Alignment = CType(0, Short)
        Me.xtbLessThan.AllowNegative = False
        Me.xtbLessThan.AllowSpaces = False
        Me.xtbLessThan.AllowSplChars = False
        Me.xtbLessThan.Appearance = CType(0, Short)
        Me.xtbLessThan.AssocCtl = ""
        Me.xtbLessThan.BackColor = System.Drawing.Color.FromArgb(CType(CType(191, Byte), Integer), CType(CType(227, Byte), Integer), CType(CType(247, Byte), Integer))
        Me.xtbLessThan.BorderStyle1 = CType(1, Short)
        Me.xtbLessThan.CaseType = xtb.xtb.eCaseType.IntegerType
        Me.xtbLessThan.DataType = xtb.xtb.eDataType.NUMERIC_FN
        Me.xtbLessThan.DateMask = "dd/mm/yyyy"
        Me.xtbLessThan.DecimalPlaces = CType(2, Short)
        Me.xtbLessThan.DefaultText = ""
        Me.xtbLessThan.DisabledColor = System.Drawing.Color.FromArgb(CType(CType(221, Byte), Integer), CType(CType(221, Byte), Integer), CType(CType(221, Byte), Integer))
        Me.xtbLessThan.Editable = True
        Me.xtbLessThan.FieldName = ""
        Me.xtbLessThan.ForeColor = System.Drawing.Color.Gray
        Me.xtbLessThan.GotFocusColor = System.Drawing.Color.FromArgb(CType(CType(192, Byte), Integer), CType(CType(255, Byte), Integer), CType(CType(255, Byte), Integer))
        Me.xtbLessThan.Location = New System.Drawing.Point(339, 48)
        Me.xtbLessThan.LockedColor = System.Drawing.Color.FromArgb(CType(CType(190, Byte), Integer), CType(CType(222, Byte), Integer), CType(CType(223, Byte), Integer))
        Me.xtbLessThan.LostFocusColor = System.Drawing.Color.FromArgb(CType(CType(220, Byte), Integer), CType(CType(240, Byte), Integer), CType(CType(255, Byte), Integer))
        Me.xtbLessThan.MaintainState = True
        Me.xtbLessThan.MaxLength = 15
        Me.xtbLessThan.MustFillColor = System.Drawing.Color.FromArgb(CType(CType(191, Byte), Integer), CType(CType(227, Byte), Integer), CType(CType(247, Byte), Integer))
        Me.xtbLessThan.Name = "xtbLessThan"
        Me.xtbLessThan.Persist = False
        Me.xtbLessThan.RangeMax = 0.0R
        Me.xtbLessThan.RangeMin = 0.0R
        Me.xtbLessThan.Required = False
        Me.xtbLessThan.SaveData = True
        Me.xtbLessThan.Size = New System.Drawing.Size(65, 21)
        Me.xtbLessThan.TabIndex = 19
        Me.xtbLessThan.TabOnReturnKey = True
        Me.xtbLessThan.Text = "0"
        Me.xtbLessThan.TextAlign = System.Windows.Forms.HorizontalAlignment.Right
        Me.xtbLessThan.ValidData = False
        Me.xtbLessThan.ValidKeys = ""
        Me.xtbLessThan.ValidKeysData = Nothing
        '
        'xtbGreaterThan
        '
        Me.xtbGreaterThan.Alignment = CType(0, Short)
        Me.xtbGreaterThan.AllowNegative = False
        Me.xtbGreaterThan.AllowSpaces = False
        Me.xtbGreaterThan.AllowSplChars = False
        Me.xtbGreaterThan.Appearance = CType(0, Short)
        Me.xtbGreaterThan.AssocCtl = ""
        Me.xtbGreaterThan.BackColor = System.Drawing.Color.FromArgb(CType(CType(191, Byte), Integer), CType(CType(227, Byte), Integer), CType(CType(247, Byte), Integer))
        Me.xtbGreaterThan.BorderStyle1 = CType(1, Short)
        Me.xtbGreaterThan.CaseType = xtb.xtb.eCaseType.IntegerType
        Me.xtbGreaterThan.DataType = xtb.xtb.eDataType.NUMERIC_FN
        Me.xtbGreaterThan.DateMask = "dd/mm/yyyy"
        Me.xtbGreaterThan.DecimalPlaces = CType(2, Short)
        Me.xtbGreaterThan.DefaultText = ""
        Me.xtbGreaterThan.DisabledColor = System.Drawing.Color.FromArgb(CType(CType(221, Byte), Integer), CType(CType(221, Byte), Integer), CType(CType(221, Byte), Integer))
        Me.xtbGreaterThan.Editable = True
        Me.xtbGreaterThan.FieldName = ""
        Me.xtbGreaterThan.ForeColor = System.Drawing.Color.Gray
        Me.xtbGreaterThan.GotFocusColor = System.Drawing.Color.FromArgb(CType(CType(192, Byte), Integer), CType(CType(255, Byte), Integer), CType(CType(255, Byte), Integer))
        Me.xtbGreaterThan.Location = New System.Drawing.Point(232, 48)
        Me.xtbGreaterThan.LockedColor = System.Drawing.Color.FromArgb(CType(CType(190, Byte), Integer), CType(CType(222, Byte), Integer), CType(CType(223, Byte), Integer))
        Me.xtbGreaterThan.LostFocusColor = System.Drawing.Color.FromArgb(CType(CType(220, Byte), Integer), CType(CType(240, Byte), Integer), CType(CType(255, Byte), Integer))
        Me.xtbGreaterThan.MaintainState = True
        Me.xtbGreaterThan.MaxLength = 15
        Me.xtbGreaterThan.MustFillColor = System.Drawing.Color.FromArgb(CType(CType(191, Byte), Integer), CType(CType(227, Byte), Integer), CType(CType(247, Byte), Integer))
        Me.xtbGreaterThan.Name = "xtbGreaterThan"
        Me.xtbGreaterThan.Persist = False
        Me.xtbGreaterThan.RangeMax = 0.0R
        Me.xtbGreaterThan.RangeMin = 0.0R
        Me.xtbGreaterThan.Required = False
        Me.xtbGreaterThan.SaveData = True
        Me.xtbGreaterThan.Size = New System.Drawing.Size(65, 21)
        Me.xtbGreaterThan.TabIndex = 17
        Me.xtbGreaterThan.TabOnReturnKey = True
        Me.xtbGreaterThan.Text = "0"
        Me.xtbGreaterThan.TextAlign = System.Windows.Forms.HorizontalAlignment.Right
        Me.xtbGreaterThan.ValidData = False
        Me.xtbGreaterThan.ValidKeys = ""
        Me.xtbGreaterThan.ValidKeysData = Nothing
        '
        'lblRequestStatus
        '
        Me.lblRequestStatus.AutoSize = True
        Me.lblRequestStatus.Location = New System.Drawing.Point(300, 21)
        Me.lblRequestStatus.Name = "lblRequestStatus"
        Me.lblRequestStatus.Size = New System.Drawing.Size(38, 13)
        Me.lblRequestStatus.TabIndex = 4
        Me.lblRequestStatus.Text = cSTATUS
        '
        'lblAmt
        '
        Me.lblAmt.AutoSize = True
        Me.lblAmt.Location = New System.Drawing.Point(165, 52)
        Me.lblAmt.Name = "lblAmt"
        Me.lblAmt.Size = New System.Drawing.Size(44, 13)
        Me.lblAmt.TabIndex = 15
        Me.lblAmt.Text = "Amount"
        '
        'grbSearchCriteria
        '
        Me.grbSearchCriteria.Controls.Add(Me.lblChqRefNo)
        Me.grbSearchCriteria.Controls.Add(Me.xtbChequeNo)
        Me.grbSearchCriteria.Controls.Add(Me.chkByDt)
        Me.grbSearchCriteria.Controls.Add(Me.lblPayMod)
        Me.grbSearchCriteria.Controls.Add(Me.cmbPayMode)
        Me.grbSearchCriteria.Controls.Add(Me.cmbSegment)
        Me.grbSearchCriteria.Controls.Add(Me.lblSeg)
        Me.grbSearchCriteria.Controls.Add(Me.chkAll)
        Me.grbSearchCriteria.Controls.Add(Me.dtpTo)
        Me.grbSearchCriteria.Controls.Add(Me.cmbBankName)
        Me.grbSearchCriteria.Controls.Add(Me.dtpFrom)
        Me.grbSearchCriteria.Controls.Add(Me.lblBankName)
        Me.grbSearchCriteria.Controls.Add(Me.cboVerified)
        Me.grbSearchCriteria.Controls.Add(Me.cmbProdType)
        Me.grbSearchCriteria.Controls.Add(Me.lblVerified)
        Me.grbSearchCriteria.Controls.Add(Me.lblProdType)
        Me.grbSearchCriteria.Controls.Add(Me.btnClearSearch)
        Me.grbSearchCriteria.Controls.Add(Me.lblToDate)
        Me.grbSearchCriteria.Controls.Add(Me.xtbGreaterThan)
        Me.grbSearchCriteria.Controls.Add(Me.xtbLessThan)
        Me.grbSearchCriteria.Controls.Add(Me.lblFrom)
        Me.grbSearchCriteria.Controls.Add(Me.lblLessthan)
        Me.grbSearchCriteria.Controls.Add(Me.btnSearch)
        Me.grbSearchCriteria.Controls.Add(Me.lblGreaterThan)
        Me.grbSearchCriteria.Controls.Add(Me.lblBranchID)
        Me.grbSearchCriteria.Controls.Add(Me.cmbBranch)
        Me.grbSearchCriteria.Controls.Add(Me.lblCustomerID)
        Me.grbSearchCriteria.Controls.Add(Me.xtbCustomerID)
        Me.grbSearchCriteria.Controls.Add(Me.lblAmt)
        Me.grbSearchCriteria.Controls.Add(Me.cmbStatus)
        Me.grbSearchCriteria.Controls.Add(Me.lblRequestStatus)
        Me.grbSearchCriteria.Font = New System.Drawing.Font("Tahoma", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.grbSearchCriteria.Location = New System.Drawing.Point(3, 2)
        Me.grbSearchCriteria.Name = "grbSearchCriteria"
        Me.grbSearchCriteria.Size = New System.Drawing.Size(1012, 75)
        Me.grbSearchCriteria.TabIndex = 0
        Me.grbSearchCriteria.TabStop = False
        Me.grbSearchCriteria.Text = "Search Criteria"
        '
        'lblChqRefNo
        '
        Me.lblChqRefNo.AutoSize = True
        Me.lblChqRefNo.Location = New System.Drawing.Point(408, 52)
        Me.lblChqRefNo.Name = "lblChqRefNo"
        Me.lblChqRefNo.Size = New System.Drawing.Size(67, 13)
        Me.lblChqRefNo.TabIndex = 27
        Me.lblChqRefNo.Text = "Chq/Ref No."
        '
        'xtbChequeNo
        '
        Me.xtbChequeNo.Alignment = CType(0, Short)
        Me.xtbChequeNo.AllowNegative = False
        Me.xtbChequeNo.AllowSpaces = True
        Me.xtbChequeNo.AllowSplChars = False
        Me.xtbChequeNo.Appearance = CType(0, Short)
        Me.xtbChequeNo.AssocCtl = ""
        Me.xtbChequeNo.BackColor = System.Drawing.Color.FromArgb(CType(CType(191, Byte), Integer), CType(CType(227, Byte), Integer), CType(CType(247, Byte), Integer))
        Me.xtbChequeNo.BorderStyle1 = CType(1, Short)
        Me.xtbChequeNo.CaseType = xtb.xtb.eCaseType.UpperCase
        Me.xtbChequeNo.DataType = xtb.xtb.eDataType.NUMERIC_DN
        Me.xtbChequeNo.DateMask = "dd/mm/yyyy"
        Me.xtbChequeNo.DecimalPlaces = CType(0, Short)
        Me.xtbChequeNo.DefaultText = ""
        Me.xtbChequeNo.DisabledColor = System.Drawing.Color.FromArgb(CType(CType(221, Byte), Integer), CType(CType(221, Byte), Integer), CType(CType(221, Byte), Integer))
        Me.xtbChequeNo.Editable = True
        Me.xtbChequeNo.FieldName = ""
        Me.xtbChequeNo.ForeColor = System.Drawing.Color.Gray
        Me.xtbChequeNo.GotFocusColor = System.Drawing.Color.FromArgb(CType(CType(192, Byte), Integer), CType(CType(255, Byte), Integer), CType(CType(255, Byte), Integer))
        Me.xtbChequeNo.Location = New System.Drawing.Point(475, 48)
        Me.xtbChequeNo.LockedColor = System.Drawing.Color.FromArgb(CType(CType(190, Byte), Integer), CType(CType(222, Byte), Integer), CType(CType(223, Byte), Integer))
        Me.xtbChequeNo.LostFocusColor = System.Drawing.Color.FromArgb(CType(CType(220, Byte), Integer), CType(CType(240, Byte), Integer), CType(CType(255, Byte), Integer))
        Me.xtbChequeNo.MaintainState = True
        Me.xtbChequeNo.MaxLength = 10
        Me.xtbChequeNo.MustFillColor = System.Drawing.Color.FromArgb(CType(CType(191, Byte), Integer), CType(CType(227, Byte), Integer), CType(CType(247, Byte), Integer))
        Me.xtbChequeNo.Name = "xtbChequeNo"
        Me.xtbChequeNo.Persist = False
        Me.xtbChequeNo.RangeMax = 0.0R
        Me.xtbChequeNo.RangeMin = 0.0R
        Me.xtbChequeNo.Required = False
        Me.xtbChequeNo.SaveData = True
        Me.xtbChequeNo.Size = New System.Drawing.Size(65, 21)
        Me.xtbChequeNo.TabIndex = 28
        Me.xtbChequeNo.TabOnReturnKey = True
        Me.xtbChequeNo.ValidData = False
        Me.xtbChequeNo.ValidKeys = ""
        Me.xtbChequeNo.ValidKeysData = Nothing
        '
        'chkByDt
        '
        Me.chkByDt.AutoSize = True
        Me.chkByDt.Location = New System.Drawing.Point(796, 51)
        Me.chkByDt.Name = "chkByDt"
        Me.chkByDt.Size = New System.Drawing.Size(95, 17)
        Me.chkByDt.TabIndex = 24
        Me.chkByDt.Text = "Check by date"
        Me.chkByDt.UseVisualStyleBackColor = True
        '
        'lblPayMod
        '
        Me.lblPayMod.AutoSize = True
        Me.lblPayMod.Location = New System.Drawing.Point(2, 52)
        Me.lblPayMod.Name = "lblPayMod"
        Me.lblPayMod.Size = New System.Drawing.Size(78, 13)
        Me.lblPayMod.TabIndex = 13
        Me.lblPayMod.Text = "Payment mode"
        '
        'cmbPayMode
        '
        Me.cmbPayMode.BackColor = System.Drawing.Color.FromArgb(CType(CType(191, Byte), Integer), CType(CType(227, Byte), Integer), CType(CType(247, Byte), Integer))
        Me.cmbPayMode.DropDownStyle = System.Windows.Forms.ComboBoxStyle.DropDownList
        Me.cmbPayMode.FormattingEnabled = True
        Me.cmbPayMode.Items.AddRange(New Object() {"Cheque", "DD", "Net Transfer"})
        Me.cmbPayMode.Location = New System.Drawing.Point(80, 48)
        Me.cmbPayMode.Name = "cmbPayMode"
        Me.cmbPayMode.Size = New System.Drawing.Size(85, 21)
        Me.cmbPayMode.TabIndex = 14
        '
        'cmbSegment
        '
        Me.cmbSegment.BackColor = System.Drawing.Color.FromArgb(CType(CType(191, Byte), Integer), CType(CType(227, Byte), Integer), CType(CType(247, Byte), Integer))
        Me.cmbSegment.DropDownStyle = System.Windows.Forms.ComboBoxStyle.DropDownList
        Me.cmbSegment.FormattingEnabled = True
        Me.cmbSegment.Items.AddRange(New Object() {"Equity", "Commodity"})
        Me.cmbSegment.Location = New System.Drawing.Point(640, 18)
        Me.cmbSegment.Name = "cmbSegment"
        Me.cmbSegment.Size = New System.Drawing.Size(89, 21)
        Me.cmbSegment.TabIndex = 9
        '
        'lblSeg
        '
        Me.lblSeg.AutoSize = True
        Me.lblSeg.Location = New System.Drawing.Point(590, 21)
        Me.lblSeg.Name = "lblSeg"
        Me.lblSeg.Size = New System.Drawing.Size(49, 13)
        Me.lblSeg.TabIndex = 8
        Me.lblSeg.Text = cSEGMENT
        '
        'chkAll
        '
        Me.chkAll.AutoSize = True
        Me.chkAll.Location = New System.Drawing.Point(918, 20)
        Me.chkAll.Name = "chkAll"
        Me.chkAll.Size = New System.Drawing.Size(37, 17)
        Me.chkAll.TabIndex = 12
        Me.chkAll.Text = "All"
        Me.chkAll.UseVisualStyleBackColor = True
        '
        'dtpTo
        '
        Me.dtpTo.CustomFormat = "dd/MMM/yyyy"
        Me.dtpTo.Format = System.Windows.Forms.DateTimePickerFormat.Custom
        Me.dtpTo.Location = New System.Drawing.Point(700, 48)
        Me.dtpTo.Name = "dtpTo"
        Me.dtpTo.Size = New System.Drawing.Size(90, 21)
        Me.dtpTo.TabIndex = 23
        '
        'cmbBankName
        '
        Me.cmbBankName.AutoCompleteMode = System.Windows.Forms.AutoCompleteMode.SuggestAppend
        Me.cmbBankName.AutoCompleteSource = System.Windows.Forms.AutoCompleteSource.ListItems
        Me.cmbBankName.BackColor = System.Drawing.Color.FromArgb(CType(CType(191, Byte), Integer), CType(CType(227, Byte), Integer), CType(CType(247, Byte), Integer))
        Me.cmbBankName.Enabled = False
        Me.cmbBankName.FormattingEnabled = True
        Me.cmbBankName.Location = New System.Drawing.Point(799, 18)
        Me.cmbBankName.Name = "cmbBankName"
        Me.cmbBankName.Size = New System.Drawing.Size(108, 21)
        Me.cmbBankName.TabIndex = 11
        '
        'dtpFrom
        '
        Me.dtpFrom.CustomFormat = "dd/MMM/yyyy"
        Me.dtpFrom.Format = System.Windows.Forms.DateTimePickerFormat.Custom
        Me.dtpFrom.Location = New System.Drawing.Point(581, 48)
        Me.dtpFrom.Name = "dtpFrom"
        Me.dtpFrom.Size = New System.Drawing.Size(90, 21)
        Me.dtpFrom.TabIndex = 21
        '
        'lblBankName
        '
        Me.lblBankName.AutoSize = True
        Me.lblBankName.Location = New System.Drawing.Point(735, 21)
        Me.lblBankName.Name = "lblBankName"
        Me.lblBankName.Size = New System.Drawing.Size(64, 13)
        Me.lblBankName.TabIndex = 10
        Me.lblBankName.Text = "Bank Name:"
        '
        'cboVerified
        '
        Me.cboVerified.BackColor = System.Drawing.Color.FromArgb(CType(CType(191, Byte), Integer), CType(CType(227, Byte), Integer), CType(CType(247, Byte), Integer))
        Me.cboVerified.DropDownStyle = System.Windows.Forms.ComboBoxStyle.DropDownList
        Me.cboVerified.Enabled = False
        Me.cboVerified.FormattingEnabled = True
        Me.cboVerified.Items.AddRange(New Object() {"All", cCHECKED, "Not Verified"})
        Me.cboVerified.Location = New System.Drawing.Point(490, 18)
        Me.cboVerified.Name = "cboVerified"
        Me.cboVerified.Size = New System.Drawing.Size(94, 21)
        Me.cboVerified.TabIndex = 7
        '
        'cmbProdType
        '
        Me.cmbProdType.BackColor = System.Drawing.Color.FromArgb(CType(CType(191, Byte), Integer), CType(CType(227, Byte), Integer), CType(CType(247, Byte), Integer))
        Me.cmbProdType.DropDownStyle = System.Windows.Forms.ComboBoxStyle.DropDownList
        Me.cmbProdType.FormattingEnabled = True
        Me.cmbProdType.Location = New System.Drawing.Point(596, 28)
        Me.cmbProdType.Name = "cmbProdType"
        Me.cmbProdType.Size = New System.Drawing.Size(79, 21)
        Me.cmbProdType.TabIndex = 7
        Me.cmbProdType.Visible = False
        '
        'lblVerified
        '
        Me.lblVerified.AutoSize = True
        Me.lblVerified.Location = New System.Drawing.Point(446, 22)
        Me.lblVerified.Name = "lblVerified"
        Me.lblVerified.Size = New System.Drawing.Size(43, 13)
        Me.lblVerified.TabIndex = 6
        Me.lblVerified.Text = cCHECKED
        '
        'lblProdType
        '
        Me.lblProdType.AutoSize = True
        Me.lblProdType.Location = New System.Drawing.Point(524, 32)
        Me.lblProdType.Name = "lblProdType"
        Me.lblProdType.Size = New System.Drawing.Size(71, 13)
        Me.lblProdType.TabIndex = 6
        Me.lblProdType.Text = "Product Type"
        Me.lblProdType.Visible = False
        '
        'btnClearSearch
        '
        Me.btnClearSearch.BackColor = System.Drawing.Color.FromArgb(CType(CType(190, Byte), Integer), CType(CType(211, Byte), Integer), CType(CType(212, Byte), Integer))
        Me.btnClearSearch.Location = New System.Drawing.Point(954, 48)
        Me.btnClearSearch.Name = "btnClearSearch"
        Me.btnClearSearch.Size = New System.Drawing.Size(55, 23)
        Me.btnClearSearch.TabIndex = 26
        Me.btnClearSearch.Text = "Clear"
        Me.btnClearSearch.UseVisualStyleBackColor = False
        '
        'lblToDate
        '
        Me.lblToDate.AutoSize = True
        Me.lblToDate.Location = New System.Drawing.Point(674, 52)
        Me.lblToDate.Name = "lblToDate"
        Me.lblToDate.Size = New System.Drawing.Size(23, 13)
        Me.lblToDate.TabIndex = 22
        Me.lblToDate.Text = "To:"
        '
        'lblFrom
        '
        Me.lblFrom.AutoSize = True
        Me.lblFrom.Location = New System.Drawing.Point(543, 52)
        Me.lblFrom.Name = "lblFrom"
        Me.lblFrom.Size = New System.Drawing.Size(35, 13)
        Me.lblFrom.TabIndex = 20
        Me.lblFrom.Text = "From:"
        '
        'btnSave
        '
        Me.btnSave.BackColor = System.Drawing.Color.FromArgb(CType(CType(190, Byte), Integer), CType(CType(211, Byte), Integer), CType(CType(212, Byte), Integer))
        Me.btnSave.Location = New System.Drawing.Point(829, 533)
        Me.btnSave.Name = "btnSave"
        Me.btnSave.Size = New System.Drawing.Size(60, 23)
        Me.btnSave.TabIndex = 6
        Me.btnSave.Text = "Approve"
        Me.btnSave.UseVisualStyleBackColor = False
        '
        'btnReject
        '
        Me.btnReject.BackColor = System.Drawing.Color.FromArgb(CType(CType(190, Byte), Integer), CType(CType(211, Byte), Integer), CType(CType(212, Byte), Integer))
        Me.btnReject.Location = New System.Drawing.Point(893, 533)
        Me.btnReject.Name = "btnReject"
        Me.btnReject.Size = New System.Drawing.Size(60, 23)
        Me.btnReject.TabIndex = 7
        Me.btnReject.Text = "Reject"
        Me.btnReject.UseVisualStyleBackColor = False
        '
        'btnSave2Excel
        '
        Me.btnSave2Excel.BackColor = System.Drawing.Color.FromArgb(CType(CType(190, Byte), Integer), CType(CType(211, Byte), Integer), CType(CType(212, Byte), Integer))
        Me.btnSave2Excel.Location = New System.Drawing.Point(765, 533)
        Me.btnSave2Excel.Name = "btnSave2Excel"
        Me.btnSave2Excel.Size = New System.Drawing.Size(60, 23)
        Me.btnSave2Excel.TabIndex = 5
        Me.btnSave2Excel.Text = "2Excel"
        Me.btnSave2Excel.UseVisualStyleBackColor = False
        '
        'btnRefresh
        '
        Me.btnRefresh.BackColor = System.Drawing.Color.FromArgb(CType(CType(190, Byte), Integer), CType(CType(211, Byte), Integer), CType(CType(212, Byte), Integer))
        Me.btnRefresh.Location = New System.Drawing.Point(701, 533)
        Me.btnRefresh.Name = "btnRefresh"
        Me.btnRefresh.Size = New System.Drawing.Size(60, 23)
        Me.btnRefresh.TabIndex = 4
        Me.btnRefresh.Text = "Refresh "
        Me.btnRefresh.UseVisualStyleBackColor = False
        Me.btnRefresh.Visible = False
        '
        'btnExport4LD
        '
        Me.btnExport4LD.BackColor = System.Drawing.Color.FromArgb(CType(CType(190, Byte), Integer), CType(CType(211, Byte), Integer), CType(CType(212, Byte), Integer))
        Me.btnExport4LD.Location = New System.Drawing.Point(603, 533)
        Me.btnExport4LD.Name = "btnExport4LD"
        Me.btnExport4LD.Size = New System.Drawing.Size(94, 23)
        Me.btnExport4LD.TabIndex = 3
        Me.btnExport4LD.Text = "Export for LD"
        Me.btnExport4LD.UseVisualStyleBackColor = False
        Me.btnExport4LD.Visible = False
        '
        'frmLimitApproval
        '
        Me.AutoScaleDimensions = New System.Drawing.SizeF(6.0!, 13.0!)
        Me.AutoScaleMode = System.Windows.Forms.AutoScaleMode.Font
        Me.BackColor = System.Drawing.Color.Azure
        Me.ClientSize = New System.Drawing.Size(1017, 568)
        Me.Controls.Add(Me.c1fgLimitRequest)
        Me.Controls.Add(Me.btnRefresh)
        Me.Controls.Add(Me.grbSearchCriteria)
        Me.Controls.Add(Me.btnSave2Excel)
        Me.Controls.Add(Me.btnClose)
        Me.Controls.Add(Me.btnReject)
        Me.Controls.Add(Me.btnSave)
        Me.Controls.Add(Me.btnExport4LD)
        Me.Font = New System.Drawing.Font("Tahoma", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.FormBorderStyle = System.Windows.Forms.FormBorderStyle.FixedSingle
        Me.Icon = CType(resources.GetObject("$this.Icon"), System.Drawing.Icon)
        Me.KeyPreview = True
        Me.MaximizeBox = False
        Me.Name = "frmLimitApproval"
        Me.StartPosition = System.Windows.Forms.FormStartPosition.CenterScreen
        Me.Text = " "
        CType(Me.c1fgLimitRequest, System.ComponentModel.ISupportInitialize).EndInit()
        Me.grbSearchCriteria.ResumeLayout(False)
        Me.grbSearchCriteria.PerformLayout()
        Me.ResumeLayout(False)

    End Sub

End Class
End Namespace
