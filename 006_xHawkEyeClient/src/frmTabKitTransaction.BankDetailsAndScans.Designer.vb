Namespace xHawkEyeClient
Partial Public Class frmTabKitTransaction
    Inherits System.Windows.Forms.Form

    <System.Diagnostics.DebuggerStepThrough()> _
    Private Sub InitializeComponentPart7()
        Dim resources As System.ComponentModel.ComponentResourceManager = New System.ComponentModel.ComponentResourceManager(GetType(frmTabKitTransaction))

        Me.xtbAmountC.Persist = False
        Me.xtbAmountC.RangeMax = 0.0R
        Me.xtbAmountC.RangeMin = 0.0R
        Me.xtbAmountC.Required = False
        Me.xtbAmountC.SaveData = True
        Me.xtbAmountC.Size = New System.Drawing.Size(123, 21)
        Me.xtbAmountC.TabIndex = 32
        Me.xtbAmountC.TabOnReturnKey = True
        Me.xtbAmountC.TextAlign = System.Windows.Forms.HorizontalAlignment.Right
        Me.xtbAmountC.ValidData = True
        Me.xtbAmountC.ValidKeys = ""
        Me.xtbAmountC.ValidKeysData = Nothing
        '
        'lblBnkAccNC
        '
        Me.lblBnkAccNC.AutoSize = True
        Me.lblBnkAccNC.Location = New System.Drawing.Point(313, 14)
        Me.lblBnkAccNC.Name = "lblBnkAccNC"
        Me.lblBnkAccNC.Size = New System.Drawing.Size(69, 13)
        Me.lblBnkAccNC.TabIndex = 27
        Me.lblBnkAccNC.Text = "Bank A/c No."
        '
        'xtbChqNoC
        '
        Me.xtbChqNoC.Alignment = CType(0, Short)
        Me.xtbChqNoC.AllowNegative = False
        Me.xtbChqNoC.AllowSpaces = False
        Me.xtbChqNoC.AllowSplChars = False
        Me.xtbChqNoC.Appearance = 0
        Me.xtbChqNoC.AssocCtl = ""
        Me.xtbChqNoC.BackColor = System.Drawing.Color.FromArgb(CType(CType(191, Byte), Integer), CType(CType(227, Byte), Integer), CType(CType(247, Byte), Integer))
        Me.xtbChqNoC.BorderStyle1 = CType(1, Short)
        Me.xtbChqNoC.CaseType = xtb.xtb.eCaseType.ePassThru
        Me.xtbChqNoC.DataType = xtb.xtb.eDataType.eInteger
        Me.xtbChqNoC.DateMask = "dd-MMM-yyyy"
        Me.xtbChqNoC.DecimalPlaces = CType(0, Short)
        Me.xtbChqNoC.DefaultText = ""
        Me.xtbChqNoC.DisabledColor = System.Drawing.Color.FromArgb(CType(CType(221, Byte), Integer), CType(CType(221, Byte), Integer), CType(CType(221, Byte), Integer))
        Me.xtbChqNoC.Editable = True
        Me.xtbChqNoC.Enabled = False
        Me.xtbChqNoC.FieldName = ""
        Me.xtbChqNoC.ForeColor = System.Drawing.Color.Gray
        Me.xtbChqNoC.GotFocusColor = System.Drawing.Color.FromArgb(CType(CType(192, Byte), Integer), CType(CType(255, Byte), Integer), CType(CType(255, Byte), Integer))
        Me.xtbChqNoC.Location = New System.Drawing.Point(445, 30)
        Me.xtbChqNoC.LockedColor = System.Drawing.Color.FromArgb(CType(CType(190, Byte), Integer), CType(CType(222, Byte), Integer), CType(CType(223, Byte), Integer))
        Me.xtbChqNoC.LockedForeColor = System.Drawing.Color.FromArgb(CType(CType(0, Byte), Integer), CType(CType(0, Byte), Integer), CType(CType(255, Byte), Integer))
        Me.xtbChqNoC.LostFocusColor = System.Drawing.Color.FromArgb(CType(CType(220, Byte), Integer), CType(CType(240, Byte), Integer), CType(CType(255, Byte), Integer))
        Me.xtbChqNoC.MaintainState = True
        Me.xtbChqNoC.MaxLength = 10
        Me.xtbChqNoC.MustFillColor = System.Drawing.Color.FromArgb(CType(CType(191, Byte), Integer), CType(CType(227, Byte), Integer), CType(CType(247, Byte), Integer))
        Me.xtbChqNoC.Name = "xtbChqNoC"
        Me.xtbChqNoC.Persist = False
        Me.xtbChqNoC.RangeMax = 0.0R
        Me.xtbChqNoC.RangeMin = 0.0R
        Me.xtbChqNoC.Required = False
        Me.xtbChqNoC.SaveData = True
        Me.xtbChqNoC.Size = New System.Drawing.Size(123, 21)
        Me.xtbChqNoC.TabIndex = 30
        Me.xtbChqNoC.TabOnReturnKey = True
        Me.xtbChqNoC.TextAlign = System.Windows.Forms.HorizontalAlignment.Right
        Me.xtbChqNoC.ValidData = True
        Me.xtbChqNoC.ValidKeys = ""
        Me.xtbChqNoC.ValidKeysData = Nothing
        '
        'lblChqC
        '
        Me.lblChqC.AutoSize = True
        Me.lblChqC.Location = New System.Drawing.Point(443, 15)
        Me.lblChqC.Name = "lblChqC"
        Me.lblChqC.Size = New System.Drawing.Size(64, 13)
        Me.lblChqC.TabIndex = 29
        Me.lblChqC.Text = "Cheque No."
        '
        'xtbBankAccNoC
        '
        Me.xtbBankAccNoC.Alignment = CType(0, Short)
        Me.xtbBankAccNoC.AllowNegative = False
        Me.xtbBankAccNoC.AllowSpaces = False
        Me.xtbBankAccNoC.AllowSplChars = False
        Me.xtbBankAccNoC.Appearance = 0
        Me.xtbBankAccNoC.AssocCtl = ""
        Me.xtbBankAccNoC.BackColor = System.Drawing.Color.FromArgb(CType(CType(191, Byte), Integer), CType(CType(227, Byte), Integer), CType(CType(247, Byte), Integer))
        Me.xtbBankAccNoC.BorderStyle1 = CType(1, Short)
        Me.xtbBankAccNoC.CaseType = xtb.xtb.eCaseType.ePassThru
        Me.xtbBankAccNoC.DataType = xtb.xtb.eDataType.eWord
        Me.xtbBankAccNoC.DateMask = "dd-MMM-yyyy"
        Me.xtbBankAccNoC.DecimalPlaces = CType(0, Short)
        Me.xtbBankAccNoC.DefaultText = ""
        Me.xtbBankAccNoC.DisabledColor = System.Drawing.Color.FromArgb(CType(CType(221, Byte), Integer), CType(CType(221, Byte), Integer), CType(CType(221, Byte), Integer))
        Me.xtbBankAccNoC.Editable = True
        Me.xtbBankAccNoC.Enabled = False
        Me.xtbBankAccNoC.FieldName = ""
        Me.xtbBankAccNoC.ForeColor = System.Drawing.Color.Gray
        Me.xtbBankAccNoC.GotFocusColor = System.Drawing.Color.FromArgb(CType(CType(192, Byte), Integer), CType(CType(255, Byte), Integer), CType(CType(255, Byte), Integer))
        Me.xtbBankAccNoC.Location = New System.Drawing.Point(316, 30)
        Me.xtbBankAccNoC.LockedColor = System.Drawing.Color.FromArgb(CType(CType(190, Byte), Integer), CType(CType(222, Byte), Integer), CType(CType(223, Byte), Integer))
        Me.xtbBankAccNoC.LockedForeColor = System.Drawing.Color.FromArgb(CType(CType(0, Byte), Integer), CType(CType(0, Byte), Integer), CType(CType(255, Byte), Integer))
        Me.xtbBankAccNoC.LostFocusColor = System.Drawing.Color.FromArgb(CType(CType(220, Byte), Integer), CType(CType(240, Byte), Integer), CType(CType(255, Byte), Integer))
        Me.xtbBankAccNoC.MaintainState = True
        Me.xtbBankAccNoC.MaxLength = 20
        Me.xtbBankAccNoC.MustFillColor = System.Drawing.Color.FromArgb(CType(CType(191, Byte), Integer), CType(CType(227, Byte), Integer), CType(CType(247, Byte), Integer))
        Me.xtbBankAccNoC.Name = "xtbBankAccNoC"
        Me.xtbBankAccNoC.Persist = False
        Me.xtbBankAccNoC.RangeMax = 0.0R
        Me.xtbBankAccNoC.RangeMin = 0.0R
        Me.xtbBankAccNoC.Required = False
        Me.xtbBankAccNoC.SaveData = True
        Me.xtbBankAccNoC.Size = New System.Drawing.Size(123, 21)
        Me.xtbBankAccNoC.TabIndex = 28
        Me.xtbBankAccNoC.TabOnReturnKey = True
        Me.xtbBankAccNoC.TextAlign = System.Windows.Forms.HorizontalAlignment.Right
        Me.xtbBankAccNoC.ValidData = True
        Me.xtbBankAccNoC.ValidKeys = ""
        Me.xtbBankAccNoC.ValidKeysData = Nothing
        '
        'lblAmtC
        '
        Me.lblAmtC.AutoSize = True
        Me.lblAmtC.Location = New System.Drawing.Point(571, 15)
        Me.lblAmtC.Name = "lblAmtC"
        Me.lblAmtC.Size = New System.Drawing.Size(44, 13)
        Me.lblAmtC.TabIndex = 31
        Me.lblAmtC.Text = "Amount"
        '
        'dtpIssDateC
        '
        Me.dtpIssDateC.CustomFormat = "dd-MMM-yyyy"
        Me.dtpIssDateC.Enabled = False
        Me.dtpIssDateC.Format = System.Windows.Forms.DateTimePickerFormat.Custom
        Me.dtpIssDateC.Location = New System.Drawing.Point(702, 30)
        Me.dtpIssDateC.MinDate = New Date(1900, 1, 1, 0, 0, 0, 0)
        Me.dtpIssDateC.Name = "dtpIssDateC"
        Me.dtpIssDateC.Size = New System.Drawing.Size(93, 21)
        Me.dtpIssDateC.TabIndex = 34
        Me.dtpIssDateC.Value = New Date(1900, 5, 20, 0, 0, 0, 0)
        '
        'lblIssDC
        '
        Me.lblIssDC.AutoSize = True
        Me.lblIssDC.Location = New System.Drawing.Point(699, 14)
        Me.lblIssDC.Name = "lblIssDC"
        Me.lblIssDC.Size = New System.Drawing.Size(69, 13)
        Me.lblIssDC.TabIndex = 33
        Me.lblIssDC.Text = "Deposit Date"
        '
        'grpBankDetails_Equity
        '
        Me.grpBankDetails_Equity.Controls.Add(Me.cmbCompAccNo_Eq)
        Me.grpBankDetails_Equity.Controls.Add(Me.cmbCompDetails_eq)
        Me.grpBankDetails_Equity.Controls.Add(Me.Label3)
        Me.grpBankDetails_Equity.Controls.Add(Me.cmbbankName)
        Me.grpBankDetails_Equity.Controls.Add(Me.chkChequeDetail)
        Me.grpBankDetails_Equity.Controls.Add(Me.lblBankNm)
        Me.grpBankDetails_Equity.Controls.Add(Me.Label25)
        Me.grpBankDetails_Equity.Controls.Add(Me.lblBankacno)
        Me.grpBankDetails_Equity.Controls.Add(Me.lblChequeNo)
        Me.grpBankDetails_Equity.Controls.Add(Me.lblAmount)
        Me.grpBankDetails_Equity.Controls.Add(Me.lblChqIssDt)
        Me.grpBankDetails_Equity.Controls.Add(Me.dtpChqIss)
        Me.grpBankDetails_Equity.Controls.Add(Me.xtbBankAccno)
        Me.grpBankDetails_Equity.Controls.Add(Me.xtbChequeNo)
        Me.grpBankDetails_Equity.Controls.Add(Me.xtbAmount)
        Me.grpBankDetails_Equity.Location = New System.Drawing.Point(7, 83)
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
        Me.cmbCompAccNo_Eq.Location = New System.Drawing.Point(325, 72)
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
        Me.cmbCompDetails_eq.Location = New System.Drawing.Point(125, 73)
        Me.cmbCompDetails_eq.Name = "cmbCompDetails_eq"
        Me.cmbCompDetails_eq.Size = New System.Drawing.Size(186, 21)
        Me.cmbCompDetails_eq.TabIndex = 1
        Me.cmbCompDetails_eq.Tag = "Company Bank Name"
        '
        'Label3
        '
        Me.Label3.AutoSize = True
        Me.Label3.Location = New System.Drawing.Point(322, 56)
        Me.Label3.Name = "Label3"
        Me.Label3.Size = New System.Drawing.Size(115, 13)
        Me.Label3.TabIndex = 2
        Me.Label3.Text = "Company Bank A/C No"
        '
        'cmbbankName
        '
        Me.cmbbankName.AutoCompleteMode = System.Windows.Forms.AutoCompleteMode.SuggestAppend
        Me.cmbbankName.AutoCompleteSource = System.Windows.Forms.AutoCompleteSource.ListItems
        Me.cmbbankName.Enabled = False
        Me.cmbbankName.ForeColor = System.Drawing.SystemColors.ActiveCaption
        Me.cmbbankName.FormattingEnabled = True
        Me.cmbbankName.Items.AddRange(New Object() {"ICICI", "AXIS", "HDFC", "SBI"})
        Me.cmbbankName.Location = New System.Drawing.Point(125, 29)
        Me.cmbbankName.Name = "cmbbankName"
        Me.cmbbankName.Size = New System.Drawing.Size(187, 21)
        Me.cmbbankName.TabIndex = 15
        '
        'chkChequeDetail
        '
        Me.chkChequeDetail.AutoSize = True
        Me.chkChequeDetail.Font = New System.Drawing.Font("Tahoma", 8.25!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.chkChequeDetail.Location = New System.Drawing.Point(12, 29)
        Me.chkChequeDetail.Name = "chkChequeDetail"
        Me.chkChequeDetail.Size = New System.Drawing.Size(114, 17)
        Me.chkChequeDetail.TabIndex = 13
        Me.chkChequeDetail.Text = "Cheque Detail *"
        Me.chkChequeDetail.UseVisualStyleBackColor = True
        '
        'lblBankNm
        '
        Me.lblBankNm.AutoSize = True
        Me.lblBankNm.Location = New System.Drawing.Point(122, 13)
        Me.lblBankNm.Name = "lblBankNm"
        Me.lblBankNm.Size = New System.Drawing.Size(60, 13)
        Me.lblBankNm.TabIndex = 14
        Me.lblBankNm.Text = "Bank Name"
        '
        'Label25
        '
        Me.Label25.AutoSize = True
        Me.Label25.Location = New System.Drawing.Point(128, 56)
        Me.Label25.Name = "Label25"
        Me.Label25.Size = New System.Drawing.Size(108, 13)
        Me.Label25.TabIndex = 0
        Me.Label25.Text = "Company Bank Name"
        '
        'lblBankacno
        '
        Me.lblBankacno.AutoSize = True
        Me.lblBankacno.Location = New System.Drawing.Point(315, 13)
        Me.lblBankacno.Name = "lblBankacno"
        Me.lblBankacno.Size = New System.Drawing.Size(69, 13)
        Me.lblBankacno.TabIndex = 16
        Me.lblBankacno.Text = "Bank A/c No."
        '
        'lblChequeNo
        '
        Me.lblChequeNo.AutoSize = True
        Me.lblChequeNo.Location = New System.Drawing.Point(445, 14)
        Me.lblChequeNo.Name = "lblChequeNo"
        Me.lblChequeNo.Size = New System.Drawing.Size(64, 13)
        Me.lblChequeNo.TabIndex = 18
        Me.lblChequeNo.Text = "Cheque No."
        '
        'lblAmount
        '
        Me.lblAmount.AutoSize = True
        Me.lblAmount.Location = New System.Drawing.Point(573, 14)
        Me.lblAmount.Name = "lblAmount"
        Me.lblAmount.Size = New System.Drawing.Size(44, 13)
        Me.lblAmount.TabIndex = 20
        Me.lblAmount.Text = "Amount"
        '
        'lblChqIssDt
        '
        Me.lblChqIssDt.AutoSize = True
        Me.lblChqIssDt.Location = New System.Drawing.Point(701, 13)
        Me.lblChqIssDt.Name = "lblChqIssDt"
        Me.lblChqIssDt.Size = New System.Drawing.Size(69, 13)
        Me.lblChqIssDt.TabIndex = 22
        Me.lblChqIssDt.Text = "Deposit Date"
        '
        'dtpChqIss
        '
        Me.dtpChqIss.CustomFormat = "dd-MMM-yyyy"
        Me.dtpChqIss.Enabled = False
        Me.dtpChqIss.Format = System.Windows.Forms.DateTimePickerFormat.Custom
        Me.dtpChqIss.Location = New System.Drawing.Point(704, 29)
        Me.dtpChqIss.MinDate = New Date(1900, 1, 1, 0, 0, 0, 0)
        Me.dtpChqIss.Name = "dtpChqIss"
        Me.dtpChqIss.Size = New System.Drawing.Size(93, 21)
        Me.dtpChqIss.TabIndex = 23
        Me.dtpChqIss.Value = New Date(1900, 5, 20, 0, 0, 0, 0)
        '
        'xtbBankAccno
        '
        Me.xtbBankAccno.Alignment = CType(0, Short)
        Me.xtbBankAccno.AllowNegative = False
        Me.xtbBankAccno.AllowSpaces = False
        Me.xtbBankAccno.AllowSplChars = False
        Me.xtbBankAccno.Appearance = 0
        Me.xtbBankAccno.AssocCtl = ""
        Me.xtbBankAccno.BackColor = System.Drawing.Color.FromArgb(CType(CType(191, Byte), Integer), CType(CType(227, Byte), Integer), CType(CType(247, Byte), Integer))
        Me.xtbBankAccno.BorderStyle1 = CType(1, Short)
        Me.xtbBankAccno.CaseType = xtb.xtb.eCaseType.ePassThru
        Me.xtbBankAccno.DataType = xtb.xtb.eDataType.eWord
        Me.xtbBankAccno.DateMask = "dd-MMM-yyyy"
        Me.xtbBankAccno.DecimalPlaces = CType(0, Short)
        Me.xtbBankAccno.DefaultText = ""
        Me.xtbBankAccno.DisabledColor = System.Drawing.Color.FromArgb(CType(CType(221, Byte), Integer), CType(CType(221, Byte), Integer), CType(CType(221, Byte), Integer))
        Me.xtbBankAccno.Editable = True
        Me.xtbBankAccno.Enabled = False
        Me.xtbBankAccno.FieldName = ""
        Me.xtbBankAccno.ForeColor = System.Drawing.Color.Gray
        Me.xtbBankAccno.GotFocusColor = System.Drawing.Color.FromArgb(CType(CType(192, Byte), Integer), CType(CType(255, Byte), Integer), CType(CType(255, Byte), Integer))
        Me.xtbBankAccno.Location = New System.Drawing.Point(318, 29)
        Me.xtbBankAccno.LockedColor = System.Drawing.Color.FromArgb(CType(CType(190, Byte), Integer), CType(CType(222, Byte), Integer), CType(CType(223, Byte), Integer))
        Me.xtbBankAccno.LockedForeColor = System.Drawing.Color.FromArgb(CType(CType(0, Byte), Integer), CType(CType(0, Byte), Integer), CType(CType(255, Byte), Integer))
        Me.xtbBankAccno.LostFocusColor = System.Drawing.Color.FromArgb(CType(CType(220, Byte), Integer), CType(CType(240, Byte), Integer), CType(CType(255, Byte), Integer))
        Me.xtbBankAccno.MaintainState = True
        Me.xtbBankAccno.MaxLength = 20
        Me.xtbBankAccno.MustFillColor = System.Drawing.Color.FromArgb(CType(CType(191, Byte), Integer), CType(CType(227, Byte), Integer), CType(CType(247, Byte), Integer))
        Me.xtbBankAccno.Name = "xtbBankAccno"
        Me.xtbBankAccno.Persist = False
        Me.xtbBankAccno.RangeMax = 0.0R
        Me.xtbBankAccno.RangeMin = 0.0R
        Me.xtbBankAccno.Required = False
        Me.xtbBankAccno.SaveData = True
        Me.xtbBankAccno.Size = New System.Drawing.Size(123, 21)
        Me.xtbBankAccno.TabIndex = 17
        Me.xtbBankAccno.TabOnReturnKey = True
        Me.xtbBankAccno.TextAlign = System.Windows.Forms.HorizontalAlignment.Right
        Me.xtbBankAccno.ValidData = True
        Me.xtbBankAccno.ValidKeys = ""
        Me.xtbBankAccno.ValidKeysData = Nothing
        '
        'xtbChequeNo
        '
        Me.xtbChequeNo.Alignment = CType(0, Short)
        Me.xtbChequeNo.AllowNegative = False
        Me.xtbChequeNo.AllowSpaces = False
        Me.xtbChequeNo.AllowSplChars = False
        Me.xtbChequeNo.Appearance = 0
        Me.xtbChequeNo.AssocCtl = ""
        Me.xtbChequeNo.BackColor = System.Drawing.Color.FromArgb(CType(CType(191, Byte), Integer), CType(CType(227, Byte), Integer), CType(CType(247, Byte), Integer))
        Me.xtbChequeNo.BorderStyle1 = CType(1, Short)
        Me.xtbChequeNo.CaseType = xtb.xtb.eCaseType.ePassThru
        Me.xtbChequeNo.DataType = xtb.xtb.eDataType.eInteger
        Me.xtbChequeNo.DateMask = "dd-MMM-yyyy"
        Me.xtbChequeNo.DecimalPlaces = CType(0, Short)
        Me.xtbChequeNo.DefaultText = ""
        Me.xtbChequeNo.DisabledColor = System.Drawing.Color.FromArgb(CType(CType(221, Byte), Integer), CType(CType(221, Byte), Integer), CType(CType(221, Byte), Integer))
        Me.xtbChequeNo.Editable = True
        Me.xtbChequeNo.Enabled = False
        Me.xtbChequeNo.FieldName = ""
        Me.xtbChequeNo.ForeColor = System.Drawing.Color.Gray
        Me.xtbChequeNo.GotFocusColor = System.Drawing.Color.FromArgb(CType(CType(192, Byte), Integer), CType(CType(255, Byte), Integer), CType(CType(255, Byte), Integer))
        Me.xtbChequeNo.Location = New System.Drawing.Point(447, 29)
        Me.xtbChequeNo.LockedColor = System.Drawing.Color.FromArgb(CType(CType(190, Byte), Integer), CType(CType(222, Byte), Integer), CType(CType(223, Byte), Integer))
        Me.xtbChequeNo.LockedForeColor = System.Drawing.Color.FromArgb(CType(CType(0, Byte), Integer), CType(CType(0, Byte), Integer), CType(CType(255, Byte), Integer))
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
        Me.xtbChequeNo.Size = New System.Drawing.Size(123, 21)
        Me.xtbChequeNo.TabIndex = 19
        Me.xtbChequeNo.TabOnReturnKey = True
        Me.xtbChequeNo.TextAlign = System.Windows.Forms.HorizontalAlignment.Right
        Me.xtbChequeNo.ValidData = True
        Me.xtbChequeNo.ValidKeys = ""
        Me.xtbChequeNo.ValidKeysData = Nothing
        '
        'xtbAmount
        '
        Me.xtbAmount.Alignment = CType(0, Short)
        Me.xtbAmount.AllowNegative = False
        Me.xtbAmount.AllowSpaces = False
        Me.xtbAmount.AllowSplChars = False
        Me.xtbAmount.Appearance = 0
        Me.xtbAmount.AssocCtl = ""
        Me.xtbAmount.BackColor = System.Drawing.Color.FromArgb(CType(CType(191, Byte), Integer), CType(CType(227, Byte), Integer), CType(CType(247, Byte), Integer))
        Me.xtbAmount.BorderStyle1 = CType(1, Short)
        Me.xtbAmount.CaseType = xtb.xtb.eCaseType.ePassThru
        Me.xtbAmount.DataType = xtb.xtb.eDataType.eInteger
        Me.xtbAmount.DateMask = "dd-MMM-yyyy"
        Me.xtbAmount.DecimalPlaces = CType(2, Short)
        Me.xtbAmount.DefaultText = ""
        Me.xtbAmount.DisabledColor = System.Drawing.Color.FromArgb(CType(CType(221, Byte), Integer), CType(CType(221, Byte), Integer), CType(CType(221, Byte), Integer))
        Me.xtbAmount.Editable = True
        Me.xtbAmount.Enabled = False
        Me.xtbAmount.FieldName = ""
        Me.xtbAmount.ForeColor = System.Drawing.Color.Gray
        Me.xtbAmount.GotFocusColor = System.Drawing.Color.FromArgb(CType(CType(192, Byte), Integer), CType(CType(255, Byte), Integer), CType(CType(255, Byte), Integer))
        Me.xtbAmount.Location = New System.Drawing.Point(576, 29)
        Me.xtbAmount.LockedColor = System.Drawing.Color.FromArgb(CType(CType(190, Byte), Integer), CType(CType(222, Byte), Integer), CType(CType(223, Byte), Integer))
        Me.xtbAmount.LockedForeColor = System.Drawing.Color.FromArgb(CType(CType(0, Byte), Integer), CType(CType(0, Byte), Integer), CType(CType(255, Byte), Integer))
        Me.xtbAmount.LostFocusColor = System.Drawing.Color.FromArgb(CType(CType(220, Byte), Integer), CType(CType(240, Byte), Integer), CType(CType(255, Byte), Integer))
        Me.xtbAmount.MaintainState = True
        Me.xtbAmount.MaxLength = 12
        Me.xtbAmount.MustFillColor = System.Drawing.Color.FromArgb(CType(CType(191, Byte), Integer), CType(CType(227, Byte), Integer), CType(CType(247, Byte), Integer))
        Me.xtbAmount.Name = "xtbAmount"
        Me.xtbAmount.Persist = False
        Me.xtbAmount.RangeMax = 0.0R
        Me.xtbAmount.RangeMin = 0.0R
        Me.xtbAmount.Required = False
        Me.xtbAmount.SaveData = True
        Me.xtbAmount.Size = New System.Drawing.Size(123, 21)
        Me.xtbAmount.TabIndex = 21
        Me.xtbAmount.TabOnReturnKey = True
        Me.xtbAmount.TextAlign = System.Windows.Forms.HorizontalAlignment.Right
        Me.xtbAmount.ValidData = True
        Me.xtbAmount.ValidKeys = ""
        Me.xtbAmount.ValidKeysData = Nothing
        '
        'chkNmdChq
        '
        Me.chkNmdChq.AutoSize = True
        Me.chkNmdChq.Location = New System.Drawing.Point(105, 11)
        Me.chkNmdChq.Name = "chkNmdChq"
        Me.chkNmdChq.Size = New System.Drawing.Size(174, 17)
        Me.chkNmdChq.TabIndex = 1
        Me.chkNmdChq.Text = "Is name pre-printed on cheque"
        Me.chkNmdChq.UseVisualStyleBackColor = True
        '
        'chkUniCommodities
        '
        Me.chkUniCommodities.AutoSize = True
        Me.chkUniCommodities.Enabled = False
        Me.chkUniCommodities.Location = New System.Drawing.Point(530, 11)
        Me.chkUniCommodities.Name = "chkUniCommodities"
        Me.chkUniCommodities.Size = New System.Drawing.Size(256, 17)
        Me.chkUniCommodities.TabIndex = 3
        Me.chkUniCommodities.Text = "Cheque in favour of Calleren Commodities  Pvt. Ltd"
        Me.chkUniCommodities.UseVisualStyleBackColor = True
        Me.chkUniCommodities.Visible = False
        '
        'cmbBnkName
        '
        Me.cmbBnkName.AutoCompleteMode = System.Windows.Forms.AutoCompleteMode.SuggestAppend
        Me.cmbBnkName.AutoCompleteSource = System.Windows.Forms.AutoCompleteSource.ListItems
        Me.cmbBnkName.Enabled = False
        Me.cmbBnkName.ForeColor = System.Drawing.SystemColors.ActiveCaption
        Me.cmbBnkName.FormattingEnabled = True
        Me.cmbBnkName.Items.AddRange(New Object() {"ICICI", "AXIS", "HDFC", "SBI"})
        Me.cmbBnkName.Location = New System.Drawing.Point(658, 38)
        Me.cmbBnkName.Name = "cmbBnkName"
        Me.cmbBnkName.Size = New System.Drawing.Size(187, 21)
        Me.cmbBnkName.TabIndex = 11
        '
        'xtbBnkAccNo
        '
        Me.xtbBnkAccNo.Alignment = CType(0, Short)
        Me.xtbBnkAccNo.AllowNegative = False
        Me.xtbBnkAccNo.AllowSpaces = False
        Me.xtbBnkAccNo.AllowSplChars = False
        Me.xtbBnkAccNo.Appearance = 0
        Me.xtbBnkAccNo.AssocCtl = ""
        Me.xtbBnkAccNo.BackColor = System.Drawing.Color.FromArgb(CType(CType(191, Byte), Integer), CType(CType(227, Byte), Integer), CType(CType(247, Byte), Integer))
        Me.xtbBnkAccNo.BorderStyle1 = CType(1, Short)
        Me.xtbBnkAccNo.CaseType = xtb.xtb.eCaseType.ePassThru
        Me.xtbBnkAccNo.DataType = xtb.xtb.eDataType.eWord
        Me.xtbBnkAccNo.DateMask = "dd-MMM-yyyy"
        Me.xtbBnkAccNo.DecimalPlaces = CType(0, Short)
        Me.xtbBnkAccNo.DefaultText = "0"
        Me.xtbBnkAccNo.DisabledColor = System.Drawing.Color.FromArgb(CType(CType(221, Byte), Integer), CType(CType(221, Byte), Integer), CType(CType(221, Byte), Integer))
        Me.xtbBnkAccNo.Editable = True
        Me.xtbBnkAccNo.Enabled = False
        Me.xtbBnkAccNo.FieldName = ""
        Me.xtbBnkAccNo.ForeColor = System.Drawing.Color.Gray
        Me.xtbBnkAccNo.GotFocusColor = System.Drawing.Color.FromArgb(CType(CType(192, Byte), Integer), CType(CType(255, Byte), Integer), CType(CType(255, Byte), Integer))
        Me.xtbBnkAccNo.Location = New System.Drawing.Point(472, 38)
        Me.xtbBnkAccNo.LockedColor = System.Drawing.Color.FromArgb(CType(CType(190, Byte), Integer), CType(CType(222, Byte), Integer), CType(CType(223, Byte), Integer))
        Me.xtbBnkAccNo.LockedForeColor = System.Drawing.Color.FromArgb(CType(CType(0, Byte), Integer), CType(CType(0, Byte), Integer), CType(CType(255, Byte), Integer))
        Me.xtbBnkAccNo.LostFocusColor = System.Drawing.Color.FromArgb(CType(CType(220, Byte), Integer), CType(CType(240, Byte), Integer), CType(CType(255, Byte), Integer))
        Me.xtbBnkAccNo.MaintainState = True
        Me.xtbBnkAccNo.MaxLength = 20
        Me.xtbBnkAccNo.MustFillColor = System.Drawing.Color.FromArgb(CType(CType(191, Byte), Integer), CType(CType(227, Byte), Integer), CType(CType(247, Byte), Integer))
        Me.xtbBnkAccNo.Name = "xtbBnkAccNo"
        Me.xtbBnkAccNo.Persist = False
        Me.xtbBnkAccNo.RangeMax = 0.0R
        Me.xtbBnkAccNo.RangeMin = 0.0R
        Me.xtbBnkAccNo.Required = False
        Me.xtbBnkAccNo.SaveData = True
        Me.xtbBnkAccNo.Size = New System.Drawing.Size(123, 21)
        Me.xtbBnkAccNo.TabIndex = 9
        Me.xtbBnkAccNo.TabOnReturnKey = True
        Me.xtbBnkAccNo.Text = "0"
        Me.xtbBnkAccNo.TextAlign = System.Windows.Forms.HorizontalAlignment.Right
        Me.xtbBnkAccNo.ValidData = True
        Me.xtbBnkAccNo.ValidKeys = ""
        Me.xtbBnkAccNo.ValidKeysData = Nothing
        '
        'lblDiffCheque
        '
        Me.lblDiffCheque.AutoSize = True
        Me.lblDiffCheque.Font = New System.Drawing.Font("Tahoma", 8.25!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.lblDiffCheque.Location = New System.Drawing.Point(12, 67)
        Me.lblDiffCheque.Name = "lblDiffCheque"
        Me.lblDiffCheque.Size = New System.Drawing.Size(345, 13)
        Me.lblDiffCheque.TabIndex = 12
        Me.lblDiffCheque.Text = "(Fill in case initial cheque detail is different from Bank Proof)"
        '
        'lblBankName
        '
        Me.lblBankName.AutoSize = True
        Me.lblBankName.Location = New System.Drawing.Point(597, 42)
        Me.lblBankName.Name = "lblBankName"
        Me.lblBankName.Size = New System.Drawing.Size(60, 13)
        Me.lblBankName.TabIndex = 10
        Me.lblBankName.Text = "Bank Name"
        '
        'lblBnkAccNo
        '
        Me.lblBnkAccNo.AutoSize = True
        Me.lblBnkAccNo.Location = New System.Drawing.Point(402, 41)
        Me.lblBnkAccNo.Name = "lblBnkAccNo"
        Me.lblBnkAccNo.Size = New System.Drawing.Size(70, 13)
        Me.lblBnkAccNo.TabIndex = 8
        Me.lblBnkAccNo.Text = "Bank Acc No."
        '
        'cmbAccTyp
        '
        Me.cmbAccTyp.DropDownStyle = System.Windows.Forms.ComboBoxStyle.DropDownList
        Me.cmbAccTyp.Enabled = False
        Me.cmbAccTyp.ForeColor = System.Drawing.SystemColors.ActiveCaption
        Me.cmbAccTyp.FormattingEnabled = True
        Me.cmbAccTyp.Items.AddRange(New Object() {"Savings", "Salaried", "Current"})
        Me.cmbAccTyp.Location = New System.Drawing.Point(277, 38)
        Me.cmbAccTyp.Name = "cmbAccTyp"
        Me.cmbAccTyp.Size = New System.Drawing.Size(123, 21)
        Me.cmbAccTyp.TabIndex = 7
        '
        'lblAccountTyp
        '
        Me.lblAccountTyp.AutoSize = True
        Me.lblAccountTyp.Location = New System.Drawing.Point(202, 41)
        Me.lblAccountTyp.Name = "lblAccountTyp"
        Me.lblAccountTyp.Size = New System.Drawing.Size(73, 13)
        Me.lblAccountTyp.TabIndex = 6
        Me.lblAccountTyp.Text = "Account Type"
        '
        'chkCallerenCheque
        '
        Me.chkCallerenCheque.AutoSize = True
        Me.chkCallerenCheque.Enabled = False
        Me.chkCallerenCheque.Location = New System.Drawing.Point(280, 11)
        Me.chkCallerenCheque.Name = "chkCallerenCheque"
        Me.chkCallerenCheque.Size = New System.Drawing.Size(239, 17)
        Me.chkCallerenCheque.TabIndex = 2
        Me.chkCallerenCheque.Text = "Cheque in favour of Calleren Securities Pvt. Ltd"
        Me.chkCallerenCheque.UseVisualStyleBackColor = True
        Me.chkCallerenCheque.Visible = False
        '
        'chkBnkStatement
        '
        Me.chkBnkStatement.AutoSize = True
        Me.chkBnkStatement.Enabled = False
        Me.chkBnkStatement.Location = New System.Drawing.Point(105, 40)
        Me.chkBnkStatement.Name = "chkBnkStatement"
        Me.chkBnkStatement.Size = New System.Drawing.Size(101, 17)
        Me.chkBnkStatement.TabIndex = 5
        Me.chkBnkStatement.Text = "Bank statement"
        Me.chkBnkStatement.UseVisualStyleBackColor = True
        '
        'chkBnkPass
        '
        Me.chkBnkPass.AutoSize = True
        Me.chkBnkPass.Enabled = False
        Me.chkBnkPass.Location = New System.Drawing.Point(5, 40)
        Me.chkBnkPass.Name = "chkBnkPass"
        Me.chkBnkPass.Size = New System.Drawing.Size(97, 17)
        Me.chkBnkPass.TabIndex = 4
        Me.chkBnkPass.Text = "Bank Passbook"
        Me.chkBnkPass.UseVisualStyleBackColor = True
        '
        'chkBankProof
        '
        Me.chkBankProof.AutoSize = True
        Me.chkBankProof.Font = New System.Drawing.Font("Tahoma", 8.25!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.chkBankProof.Location = New System.Drawing.Point(5, 11)
        Me.chkBankProof.Name = "chkBankProof"
        Me.chkBankProof.Size = New System.Drawing.Size(94, 17)
        Me.chkBankProof.TabIndex = 0
        Me.chkBankProof.Text = "Bank Proof*"
        Me.chkBankProof.UseVisualStyleBackColor = True
        '
        'tbScans
        '
        Me.tbScans.Controls.Add(Me.xtbRefNo)
        Me.tbScans.Controls.Add(Me.lblRefNo)
        Me.tbScans.Controls.Add(Me.btnShow)
        Me.tbScans.Controls.Add(Me.btnUpload)
        Me.tbScans.Controls.Add(Me.cfgScans)
        Me.tbScans.Location = New System.Drawing.Point(4, 22)
        Me.tbScans.Name = "tbScans"
        Me.tbScans.Size = New System.Drawing.Size(870, 601)
        Me.tbScans.TabIndex = 6
        Me.tbScans.Text = "Scans"
        Me.tbScans.UseVisualStyleBackColor = True
        '
        'xtbRefNo
        '
        Me.xtbRefNo.Alignment = CType(0, Short)
        Me.xtbRefNo.AllowNegative = False
        Me.xtbRefNo.AllowSpaces = False
        Me.xtbRefNo.AllowSplChars = False
        Me.xtbRefNo.Appearance = 0
        Me.xtbRefNo.AssocCtl = ""
        Me.xtbRefNo.BackColor = System.Drawing.Color.FromArgb(CType(CType(191, Byte), Integer), CType(CType(227, Byte), Integer), CType(CType(247, Byte), Integer))
        Me.xtbRefNo.BorderStyle1 = CType(1, Short)
        Me.xtbRefNo.CaseType = xtb.xtb.eCaseType.eUpper
        Me.xtbRefNo.DataType = xtb.xtb.eDataType.eWord
        Me.xtbRefNo.DateMask = "dd-MMM-yyyy"
        Me.xtbRefNo.DecimalPlaces = CType(0, Short)
        Me.xtbRefNo.DefaultText = ""
        Me.xtbRefNo.DisabledColor = System.Drawing.Color.FromArgb(CType(CType(221, Byte), Integer), CType(CType(221, Byte), Integer), CType(CType(221, Byte), Integer))
        Me.xtbRefNo.Editable = True
        Me.xtbRefNo.FieldName = ""
        Me.xtbRefNo.Font = New System.Drawing.Font("Microsoft Sans Serif", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.xtbRefNo.ForeColor = System.Drawing.Color.Gray
        Me.xtbRefNo.GotFocusColor = System.Drawing.Color.FromArgb(CType(CType(192, Byte), Integer), CType(CType(255, Byte), Integer), CType(CType(255, Byte), Integer))
        Me.xtbRefNo.Location = New System.Drawing.Point(286, 23)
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
        Me.xtbRefNo.Size = New System.Drawing.Size(150, 20)
        Me.xtbRefNo.TabIndex = 14
        Me.xtbRefNo.TabOnReturnKey = True
        Me.xtbRefNo.TextAlign = System.Windows.Forms.HorizontalAlignment.Right
        Me.xtbRefNo.ValidData = True
        Me.xtbRefNo.ValidKeys = ""
        Me.xtbRefNo.ValidKeysData = Nothing
        Me.xtbRefNo.Visible = False
        '
        'lblRefNo
        '
        Me.lblRefNo.AutoSize = True
        Me.lblRefNo.Font = New System.Drawing.Font("Tahoma", 8.25!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.lblRefNo.Location = New System.Drawing.Point(235, 26)
        Me.lblRefNo.Name = "lblRefNo"
        Me.lblRefNo.Size = New System.Drawing.Size(45, 13)
        Me.lblRefNo.TabIndex = 13
        Me.lblRefNo.Text = "REF NO"
        Me.lblRefNo.Visible = False
        '
        'btnShow
        '
        Me.btnShow.BackColor = System.Drawing.Color.Azure
        Me.btnShow.Location = New System.Drawing.Point(442, 20)
        Me.btnShow.Name = "btnShow"
        Me.btnShow.Size = New System.Drawing.Size(75, 23)
        Me.btnShow.TabIndex = 12
        Me.btnShow.Text = "&Show"
        Me.btnShow.UseVisualStyleBackColor = False
        '
        'btnUpload
        '
        Me.btnUpload.BackColor = System.Drawing.Color.Azure
        Me.btnUpload.Location = New System.Drawing.Point(790, 552)
        Me.btnUpload.Name = "btnUpload"
        Me.btnUpload.Size = New System.Drawing.Size(75, 23)
        Me.btnUpload.TabIndex = 12
        Me.btnUpload.Text = "&Upload"
        Me.btnUpload.UseVisualStyleBackColor = False
        '
        'cfgScans
        '
        Me.cfgScans.AllowEditing = False
        Me.cfgScans.Anchor = CType(((System.Windows.Forms.AnchorStyles.Top Or System.Windows.Forms.AnchorStyles.Bottom) _
                    Or System.Windows.Forms.AnchorStyles.Left) _
                    Or System.Windows.Forms.AnchorStyles.Right, System.Windows.Forms.AnchorStyles)
        Me.cfgScans.AutoSearch = C1.Win.C1FlexGrid.AutoSearchEnum.FromCursor
        Me.cfgScans.AutoSearchDelay = 2.0R
        Me.cfgScans.BorderStyle = C1.Win.C1FlexGrid.Util.BaseControls.BorderStyleEnum.FixedSingle
        Me.cfgScans.ColumnInfo = "14,0,0,0,0,90,Columns:"
        Me.cfgScans.Font = New System.Drawing.Font("Tahoma", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.cfgScans.ForeColor = System.Drawing.SystemColors.Window
        Me.cfgScans.Location = New System.Drawing.Point(5, 49)
        Me.cfgScans.Name = "cfgScans"
        Me.cfgScans.Rows.Count = 1
        Me.cfgScans.Rows.DefaultSize = 18
        Me.cfgScans.SelectionMode = C1.Win.C1FlexGrid.SelectionModeEnum.CellRange
        Me.cfgScans.Size = New System.Drawing.Size(860, 497)
        Me.cfgScans.Styles = New C1.Win.C1FlexGrid.CellStyleCollection(resources.GetString("cfgScans.Styles"))
        Me.cfgScans.TabIndex = 11
        Me.cfgScans.TabStop = False
        '
        'Label1
        '
        Me.Label1.AutoSize = True
        Me.Label1.Location = New System.Drawing.Point(8, 173)
        Me.Label1.Name = "Label1"
        Me.Label1.Size = New System.Drawing.Size(76, 15)
        Me.Label1.TabIndex = 63
        Me.Label1.Text = "Last Name"
        '
        'Label2
        '
        Me.Label2.AutoSize = True
        Me.Label2.Location = New System.Drawing.Point(8, 146)
        Me.Label2.Name = "Label2"
        Me.Label2.Size = New System.Drawing.Size(97, 15)
        Me.Label2.TabIndex = 62
        Me.Label2.Text = "Middle Name:"
        '
        'Label4
        '
        Me.Label4.AutoSize = True
        Me.Label4.Location = New System.Drawing.Point(7, 116)
        Me.Label4.Name = "Label4"
        Me.Label4.Size = New System.Drawing.Size(81, 15)
        Me.Label4.TabIndex = 61
        Me.Label4.Text = "First Name:"
        '
        'Xtb1
        '
        Me.Xtb1.Alignment = CType(0, Short)
        Me.Xtb1.AllowNegative = False
        Me.Xtb1.AllowSpaces = True
        Me.Xtb1.AllowSplChars = False
        Me.Xtb1.Appearance = 0
        Me.Xtb1.AssocCtl = ""
        Me.Xtb1.BackColor = System.Drawing.Color.FromArgb(CType(CType(191, Byte), Integer), CType(CType(227, Byte), Integer), CType(CType(247, Byte), Integer))
        Me.Xtb1.BorderStyle1 = CType(1, Short)
        Me.Xtb1.CaseType = xtb.xtb.eCaseType.eTitle
        Me.Xtb1.DataType = xtb.xtb.eDataType.eWord
        Me.Xtb1.DateMask = "dd-MMM-yyyy"
        Me.Xtb1.DecimalPlaces = CType(0, Short)
        Me.Xtb1.DefaultText = ""
        Me.Xtb1.DisabledColor = System.Drawing.Color.FromArgb(CType(CType(221, Byte), Integer), CType(CType(221, Byte), Integer), CType(CType(221, Byte), Integer))
        Me.Xtb1.Editable = True
        Me.Xtb1.FieldName = "Client Name"
        Me.Xtb1.ForeColor = System.Drawing.Color.Gray
        Me.Xtb1.GotFocusColor = System.Drawing.Color.FromArgb(CType(CType(192, Byte), Integer), CType(CType(255, Byte), Integer), CType(CType(255, Byte), Integer))
        Me.Xtb1.Location = New System.Drawing.Point(113, 174)
        Me.Xtb1.LockedColor = System.Drawing.Color.FromArgb(CType(CType(190, Byte), Integer), CType(CType(222, Byte), Integer), CType(CType(223, Byte), Integer))
        Me.Xtb1.LockedForeColor = System.Drawing.Color.FromArgb(CType(CType(0, Byte), Integer), CType(CType(0, Byte), Integer), CType(CType(255, Byte), Integer))
        Me.Xtb1.LostFocusColor = System.Drawing.Color.FromArgb(CType(CType(220, Byte), Integer), CType(CType(240, Byte), Integer), CType(CType(255, Byte), Integer))
        Me.Xtb1.MaintainState = True
        Me.Xtb1.MaxLength = 100
        Me.Xtb1.MustFillColor = System.Drawing.Color.FromArgb(CType(CType(191, Byte), Integer), CType(CType(227, Byte), Integer), CType(CType(247, Byte), Integer))
        Me.Xtb1.Name = "Xtb1"
        Me.Xtb1.Persist = False
        Me.Xtb1.RangeMax = 0.0R
        Me.Xtb1.RangeMin = 0.0R
        Me.Xtb1.Required = True
        Me.Xtb1.SaveData = True
        Me.Xtb1.Size = New System.Drawing.Size(132, 20)
        Me.Xtb1.TabIndex = 60
        Me.Xtb1.TabOnReturnKey = True
        Me.Xtb1.Tag = "*"
        Me.Xtb1.ValidData = False
        Me.Xtb1.ValidKeys = ""
        Me.Xtb1.ValidKeysData = Nothing
        '
        'Xtb2
        '
        Me.Xtb2.Alignment = CType(0, Short)
        Me.Xtb2.AllowNegative = False
        Me.Xtb2.AllowSpaces = True
        Me.Xtb2.AllowSplChars = False
        Me.Xtb2.Appearance = 0
        Me.Xtb2.AssocCtl = ""
        Me.Xtb2.BackColor = System.Drawing.Color.FromArgb(CType(CType(191, Byte), Integer), CType(CType(227, Byte), Integer), CType(CType(247, Byte), Integer))
        Me.Xtb2.BorderStyle1 = CType(1, Short)
        Me.Xtb2.CaseType = xtb.xtb.eCaseType.eTitle
        Me.Xtb2.DataType = xtb.xtb.eDataType.eWord
        Me.Xtb2.DateMask = "dd-MMM-yyyy"
        Me.Xtb2.DecimalPlaces = CType(0, Short)
        Me.Xtb2.DefaultText = ""
        Me.Xtb2.DisabledColor = System.Drawing.Color.FromArgb(CType(CType(221, Byte), Integer), CType(CType(221, Byte), Integer), CType(CType(221, Byte), Integer))
        Me.Xtb2.Editable = True
        Me.Xtb2.FieldName = "Client Name"
        Me.Xtb2.ForeColor = System.Drawing.Color.Gray
        Me.Xtb2.GotFocusColor = System.Drawing.Color.FromArgb(CType(CType(192, Byte), Integer), CType(CType(255, Byte), Integer), CType(CType(255, Byte), Integer))
        Me.Xtb2.Location = New System.Drawing.Point(113, 146)
        Me.Xtb2.LockedColor = System.Drawing.Color.FromArgb(CType(CType(190, Byte), Integer), CType(CType(222, Byte), Integer), CType(CType(223, Byte), Integer))
        Me.Xtb2.LockedForeColor = System.Drawing.Color.FromArgb(CType(CType(0, Byte), Integer), CType(CType(0, Byte), Integer), CType(CType(255, Byte), Integer))
        Me.Xtb2.LostFocusColor = System.Drawing.Color.FromArgb(CType(CType(220, Byte), Integer), CType(CType(240, Byte), Integer), CType(CType(255, Byte), Integer))
        Me.Xtb2.MaintainState = True
        Me.Xtb2.MaxLength = 100
        Me.Xtb2.MustFillColor = System.Drawing.Color.FromArgb(CType(CType(191, Byte), Integer), CType(CType(227, Byte), Integer), CType(CType(247, Byte), Integer))
        Me.Xtb2.Name = "Xtb2"
        Me.Xtb2.Persist = False
        Me.Xtb2.RangeMax = 0.0R
        Me.Xtb2.RangeMin = 0.0R
        Me.Xtb2.Required = True
        Me.Xtb2.SaveData = True
        Me.Xtb2.Size = New System.Drawing.Size(132, 20)
        Me.Xtb2.TabIndex = 59
        Me.Xtb2.TabOnReturnKey = True
        Me.Xtb2.Tag = "*"
        Me.Xtb2.ValidData = False
        Me.Xtb2.ValidKeys = ""
        Me.Xtb2.ValidKeysData = Nothing
        '
        'Label5
        '
        Me.Label5.AutoSize = True
        Me.Label5.Font = New System.Drawing.Font("Tahoma", 9.0!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Label5.Location = New System.Drawing.Point(7, 85)
        Me.Label5.Name = "Label5"
        Me.Label5.Size = New System.Drawing.Size(48, 14)
        Me.Label5.TabIndex = 58
        Me.Label5.Text = "Initials"
        '
        'Xtb3
        '
        Me.Xtb3.Alignment = CType(0, Short)
        Me.Xtb3.AllowNegative = False
        Me.Xtb3.AllowSpaces = False
        Me.Xtb3.AllowSplChars = False
        Me.Xtb3.Appearance = 0
        Me.Xtb3.AssocCtl = ""
        Me.Xtb3.BackColor = System.Drawing.Color.FromArgb(CType(CType(191, Byte), Integer), CType(CType(227, Byte), Integer), CType(CType(247, Byte), Integer))
        Me.Xtb3.BorderStyle1 = CType(1, Short)
        Me.Xtb3.CaseType = xtb.xtb.eCaseType.ePassThru
        Me.Xtb3.DataType = xtb.xtb.eDataType.eInteger
        Me.Xtb3.DateMask = "dd-MMM-yyyy"
        Me.Xtb3.DecimalPlaces = CType(0, Short)
        Me.Xtb3.DefaultText = ""
        Me.Xtb3.DisabledColor = System.Drawing.Color.FromArgb(CType(CType(221, Byte), Integer), CType(CType(221, Byte), Integer), CType(CType(221, Byte), Integer))
        Me.Xtb3.Editable = True
        Me.Xtb3.FieldName = ""
        Me.Xtb3.ForeColor = System.Drawing.Color.Gray
        Me.Xtb3.GotFocusColor = System.Drawing.Color.FromArgb(CType(CType(192, Byte), Integer), CType(CType(255, Byte), Integer), CType(CType(255, Byte), Integer))
        Me.Xtb3.Location = New System.Drawing.Point(881, 54)
        Me.Xtb3.LockedColor = System.Drawing.Color.FromArgb(CType(CType(190, Byte), Integer), CType(CType(222, Byte), Integer), CType(CType(223, Byte), Integer))
        Me.Xtb3.LockedForeColor = System.Drawing.Color.FromArgb(CType(CType(0, Byte), Integer), CType(CType(0, Byte), Integer), CType(CType(255, Byte), Integer))
        Me.Xtb3.LostFocusColor = System.Drawing.Color.FromArgb(CType(CType(220, Byte), Integer), CType(CType(240, Byte), Integer), CType(CType(255, Byte), Integer))
        Me.Xtb3.MaintainState = True
        Me.Xtb3.MaxLength = 10
        Me.Xtb3.MustFillColor = System.Drawing.Color.FromArgb(CType(CType(191, Byte), Integer), CType(CType(227, Byte), Integer), CType(CType(247, Byte), Integer))
        Me.Xtb3.Name = "Xtb3"
        Me.Xtb3.Persist = False
        Me.Xtb3.RangeMax = 0.0R
        Me.Xtb3.RangeMin = 0.0R
        Me.Xtb3.Required = True
        Me.Xtb3.SaveData = True
        Me.Xtb3.Size = New System.Drawing.Size(85, 20)
        Me.Xtb3.TabIndex = 57
        Me.Xtb3.TabOnReturnKey = True
        Me.Xtb3.TextAlign = System.Windows.Forms.HorizontalAlignment.Right
        Me.Xtb3.ValidData = False
        Me.Xtb3.ValidKeys = ""
        Me.Xtb3.ValidKeysData = Nothing
        Me.Xtb3.Visible = False
        '
        'Label6
        '
        Me.Label6.AutoSize = True
        Me.Label6.Font = New System.Drawing.Font("Tahoma", 9.75!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Label6.Location = New System.Drawing.Point(804, 54)
        Me.Label6.Name = "Label6"
        Me.Label6.Size = New System.Drawing.Size(70, 16)
        Me.Label6.TabIndex = 56
        Me.Label6.Text = "DP Kit No."
        Me.Label6.Visible = False
        '
        'Xtb4
        '
        Me.Xtb4.Alignment = CType(0, Short)
        Me.Xtb4.AllowNegative = False
        Me.Xtb4.AllowSpaces = False
        Me.Xtb4.AllowSplChars = False
        Me.Xtb4.Appearance = 0
        Me.Xtb4.AssocCtl = ""
        Me.Xtb4.BackColor = System.Drawing.Color.FromArgb(CType(CType(191, Byte), Integer), CType(CType(227, Byte), Integer), CType(CType(247, Byte), Integer))
        Me.Xtb4.BorderStyle1 = CType(1, Short)
        Me.Xtb4.CaseType = xtb.xtb.eCaseType.ePassThru
        Me.Xtb4.DataType = xtb.xtb.eDataType.eInteger
        Me.Xtb4.DateMask = "dd-MMM-yyyy"
        Me.Xtb4.DecimalPlaces = CType(0, Short)
        Me.Xtb4.DefaultText = ""
        Me.Xtb4.DisabledColor = System.Drawing.Color.FromArgb(CType(CType(221, Byte), Integer), CType(CType(221, Byte), Integer), CType(CType(221, Byte), Integer))
        Me.Xtb4.Editable = True
        Me.Xtb4.FieldName = ""
        Me.Xtb4.ForeColor = System.Drawing.Color.Gray
        Me.Xtb4.GotFocusColor = System.Drawing.Color.FromArgb(CType(CType(192, Byte), Integer), CType(CType(255, Byte), Integer), CType(CType(255, Byte), Integer))
        Me.Xtb4.Location = New System.Drawing.Point(712, 54)
        Me.Xtb4.LockedColor = System.Drawing.Color.FromArgb(CType(CType(190, Byte), Integer), CType(CType(222, Byte), Integer), CType(CType(223, Byte), Integer))
        Me.Xtb4.LockedForeColor = System.Drawing.Color.FromArgb(CType(CType(0, Byte), Integer), CType(CType(0, Byte), Integer), CType(CType(255, Byte), Integer))
        Me.Xtb4.LostFocusColor = System.Drawing.Color.FromArgb(CType(CType(220, Byte), Integer), CType(CType(240, Byte), Integer), CType(CType(255, Byte), Integer))
        Me.Xtb4.MaintainState = True
        Me.Xtb4.MaxLength = 10
        Me.Xtb4.MustFillColor = System.Drawing.Color.FromArgb(CType(CType(191, Byte), Integer), CType(CType(227, Byte), Integer), CType(CType(247, Byte), Integer))
        Me.Xtb4.Name = "Xtb4"
        Me.Xtb4.Persist = False
        Me.Xtb4.RangeMax = 0.0R
        Me.Xtb4.RangeMin = 0.0R
        Me.Xtb4.Required = True
        Me.Xtb4.SaveData = True
        Me.Xtb4.Size = New System.Drawing.Size(85, 20)
        Me.Xtb4.TabIndex = 55
        Me.Xtb4.TabOnReturnKey = True
        Me.Xtb4.TextAlign = System.Windows.Forms.HorizontalAlignment.Right
        Me.Xtb4.ValidData = False
        Me.Xtb4.ValidKeys = ""
        Me.Xtb4.ValidKeysData = Nothing
        Me.Xtb4.Visible = False
        '
        'Label7
        '
        Me.Label7.AutoSize = True
        Me.Label7.Font = New System.Drawing.Font("Tahoma", 9.75!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Label7.Location = New System.Drawing.Point(581, 54)
        Me.Label7.Name = "Label7"
        Me.Label7.Size = New System.Drawing.Size(124, 16)
        Me.Label7.TabIndex = 54
        Me.Label7.Text = "Commodity Kit No."
        Me.Label7.Visible = False
        '
        'Xtb5
        '
        Me.Xtb5.Alignment = CType(0, Short)
        Me.Xtb5.AllowNegative = False
        Me.Xtb5.AllowSpaces = False
        Me.Xtb5.AllowSplChars = False
        Me.Xtb5.Appearance = 0
        Me.Xtb5.AssocCtl = ""
        Me.Xtb5.BackColor = System.Drawing.Color.FromArgb(CType(CType(191, Byte), Integer), CType(CType(227, Byte), Integer), CType(CType(247, Byte), Integer))
        Me.Xtb5.BorderStyle1 = CType(1, Short)
        Me.Xtb5.CaseType = xtb.xtb.eCaseType.ePassThru
        Me.Xtb5.DataType = xtb.xtb.eDataType.eInteger
        Me.Xtb5.DateMask = "dd-MMM-yyyy"
        Me.Xtb5.DecimalPlaces = CType(0, Short)
        Me.Xtb5.DefaultText = ""
        Me.Xtb5.DisabledColor = System.Drawing.Color.FromArgb(CType(CType(221, Byte), Integer), CType(CType(221, Byte), Integer), CType(CType(221, Byte), Integer))
        Me.Xtb5.Editable = True
        Me.Xtb5.FieldName = "PinCode"
        Me.Xtb5.ForeColor = System.Drawing.Color.Gray
        Me.Xtb5.GotFocusColor = System.Drawing.Color.FromArgb(CType(CType(192, Byte), Integer), CType(CType(255, Byte), Integer), CType(CType(255, Byte), Integer))
        Me.Xtb5.Location = New System.Drawing.Point(459, 398)
        Me.Xtb5.LockedColor = System.Drawing.Color.FromArgb(CType(CType(190, Byte), Integer), CType(CType(222, Byte), Integer), CType(CType(223, Byte), Integer))
        Me.Xtb5.LockedForeColor = System.Drawing.Color.FromArgb(CType(CType(0, Byte), Integer), CType(CType(0, Byte), Integer), CType(CType(255, Byte), Integer))
        Me.Xtb5.LostFocusColor = System.Drawing.Color.FromArgb(CType(CType(220, Byte), Integer), CType(CType(240, Byte), Integer), CType(CType(255, Byte), Integer))
        Me.Xtb5.MaintainState = True
        Me.Xtb5.MaxLength = 6
        Me.Xtb5.MustFillColor = System.Drawing.Color.FromArgb(CType(CType(191, Byte), Integer), CType(CType(227, Byte), Integer), CType(CType(247, Byte), Integer))
        Me.Xtb5.Name = "Xtb5"
        Me.Xtb5.Persist = False
        Me.Xtb5.RangeMax = 0.0R
        Me.Xtb5.RangeMin = 0.0R
        Me.Xtb5.Required = True
        Me.Xtb5.SaveData = True
        Me.Xtb5.Size = New System.Drawing.Size(190, 20)
        Me.Xtb5.TabIndex = 47
        Me.Xtb5.TabOnReturnKey = True
        Me.Xtb5.Tag = "*"
        Me.Xtb5.TextAlign = System.Windows.Forms.HorizontalAlignment.Right
        Me.Xtb5.ValidData = False
        Me.Xtb5.ValidKeys = ""
        Me.Xtb5.ValidKeysData = Nothing
        '
        'GroupBox3
        '
        Me.GroupBox3.Controls.Add(Me.CheckBox1)
        Me.GroupBox3.Controls.Add(Me.CheckBox2)
        Me.GroupBox3.Location = New System.Drawing.Point(718, 256)
        Me.GroupBox3.Name = "GroupBox3"
        Me.GroupBox3.Size = New System.Drawing.Size(184, 60)
        Me.GroupBox3.TabIndex = 53
        Me.GroupBox3.TabStop = False
        Me.GroupBox3.Visible = False
        '
        'CheckBox1
        '
        Me.CheckBox1.AutoSize = True
        Me.CheckBox1.Font = New System.Drawing.Font("Tahoma", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.CheckBox1.Location = New System.Drawing.Point(6, 33)
        Me.CheckBox1.Name = "CheckBox1"
        Me.CheckBox1.Size = New System.Drawing.Size(84, 17)
        Me.CheckBox1.TabIndex = 51
        Me.CheckBox1.Text = "NCDEX/MCX"
        Me.CheckBox1.UseVisualStyleBackColor = True
        '
        'CheckBox2
        '
        Me.CheckBox2.AutoSize = True
        Me.CheckBox2.Font = New System.Drawing.Font("Tahoma", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.CheckBox2.Location = New System.Drawing.Point(6, 12)
        Me.CheckBox2.Name = "CheckBox2"
        Me.CheckBox2.Size = New System.Drawing.Size(108, 17)
        Me.CheckBox2.TabIndex = 51
        Me.CheckBox2.Text = "NSE/BSE/NSE-FO"
        Me.CheckBox2.UseVisualStyleBackColor = True
        '
        'GroupBox4
        '
        Me.GroupBox4.Controls.Add(Me.RadioButton1)
        Me.GroupBox4.Controls.Add(Me.RadioButton2)
        Me.GroupBox4.Location = New System.Drawing.Point(459, 173)
        Me.GroupBox4.Name = "GroupBox4"
        Me.GroupBox4.Size = New System.Drawing.Size(200, 64)
        Me.GroupBox4.TabIndex = 35
        Me.GroupBox4.TabStop = False
        '
        'RadioButton1
        '
        Me.RadioButton1.AutoSize = True
        Me.RadioButton1.Checked = True
        Me.RadioButton1.Font = New System.Drawing.Font("Tahoma", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.RadioButton1.Location = New System.Drawing.Point(6, 36)
        Me.RadioButton1.Name = "RadioButton1"
        Me.RadioButton1.Size = New System.Drawing.Size(67, 17)
        Me.RadioButton1.TabIndex = 1
        Me.RadioButton1.TabStop = True
        Me.RadioButton1.Text = "OFFLINE"
        Me.RadioButton1.UseVisualStyleBackColor = True
        '
        'RadioButton2
        '
        Me.RadioButton2.AutoSize = True
        Me.RadioButton2.Font = New System.Drawing.Font("Tahoma", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.RadioButton2.Location = New System.Drawing.Point(6, 13)
        Me.RadioButton2.Name = "RadioButton2"
        Me.RadioButton2.Size = New System.Drawing.Size(62, 17)
        Me.RadioButton2.TabIndex = 0
        Me.RadioButton2.Text = "ONLINE"
        Me.RadioButton2.UseVisualStyleBackColor = True
        '
        'DateTimePicker1
        '
        Me.DateTimePicker1.CustomFormat = "dd-MMM-yyyy"
        Me.DateTimePicker1.Format = System.Windows.Forms.DateTimePickerFormat.Custom
        Me.DateTimePicker1.Location = New System.Drawing.Point(459, 146)

    End Sub

End Class
End Namespace
