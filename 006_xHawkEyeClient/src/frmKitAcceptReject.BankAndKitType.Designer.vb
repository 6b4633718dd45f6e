Namespace xHawkEyeClient
Partial Class frmKitAcceptReject
    Inherits System.Windows.Forms.Form

    'NOTE: The following procedure is required by the Windows Form Designer
    'It can be modified using the Windows Form Designer.  
    'Do not modify it using the code editor.
    <System.Diagnostics.DebuggerStepThrough()> _
    Private Sub InitializeComponentPart3()
        '
        'xtbBankAccNoC
        '
        xtbBankAccNoC.LostFocusColor = System.Drawing.Color.FromArgb(CType(220, Byte), CType(240, Byte), CType(255, Byte))
        xtbBankAccNoC.MaintainState = True
        xtbBankAccNoC.MaxLength = 20
        xtbBankAccNoC.MustFillColor = System.Drawing.Color.FromArgb(CType(191, Byte), CType(227, Byte), CType(247, Byte))
        xtbBankAccNoC.Name = "xtbBankAccNoC"
        xtbBankAccNoC.Persist = False
        xtbBankAccNoC.RangeMax = 0
        xtbBankAccNoC.RangeMin = 0
        xtbBankAccNoC.Required = False
        xtbBankAccNoC.SaveData = True
        xtbBankAccNoC.Size = New System.Drawing.Size(123, 21)
        xtbBankAccNoC.TabIndex = 28
        xtbBankAccNoC.TabOnReturnKey = True
        xtbBankAccNoC.Text = "0"
        xtbBankAccNoC.TextAlign = System.Windows.Forms.HorizontalAlignment.Right
        xtbBankAccNoC.ValidData = True
        xtbBankAccNoC.ValidKeys = ""
        xtbBankAccNoC.ValidKeysData = Nothing
        '
        'dtpIssDateC
        '
        dtpIssDateC.CustomFormat = "dd-MMM-yyyy"
        dtpIssDateC.Enabled = False
        dtpIssDateC.Format = System.Windows.Forms.DateTimePickerFormat.Custom
        dtpIssDateC.Location = New System.Drawing.Point(702, 29)
        dtpIssDateC.MinDate = New Date(1900, 1, 1, 0, 0, 0, 0)
        dtpIssDateC.Name = "dtpIssDateC"
        dtpIssDateC.Size = New System.Drawing.Size(93, 21)
        dtpIssDateC.TabIndex = 34
        dtpIssDateC.Value = New Date(1900, 5, 20, 0, 0, 0, 0)
        '
        'lblIssDC
        '
        lblIssDC.AutoSize = True
        lblIssDC.Location = New System.Drawing.Point(699, 13)
        lblIssDC.Name = "lblIssDC"
        lblIssDC.Size = New System.Drawing.Size(59, 13)
        lblIssDC.TabIndex = 33
        lblIssDC.Text = "Issue Date"
        '
        'cmbBankNameC
        '
        cmbBankNameC.AutoCompleteMode = System.Windows.Forms.AutoCompleteMode.SuggestAppend
        cmbBankNameC.AutoCompleteSource = System.Windows.Forms.AutoCompleteSource.ListItems
        cmbBankNameC.Enabled = False
        cmbBankNameC.ForeColor = System.Drawing.SystemColors.ActiveCaption
        cmbBankNameC.FormattingEnabled = True
        cmbBankNameC.Items.AddRange(New Object() {"ICICI", "AXIS", "HDFC", "SBI"})
        cmbBankNameC.Location = New System.Drawing.Point(123, 29)
        cmbBankNameC.Name = "cmbBankNameC"
        cmbBankNameC.Size = New System.Drawing.Size(187, 21)
        cmbBankNameC.TabIndex = 26
        '
        'lblAmtC
        '
        lblAmtC.AutoSize = True
        lblAmtC.Location = New System.Drawing.Point(571, 14)
        lblAmtC.Name = "lblAmtC"
        lblAmtC.Size = New System.Drawing.Size(44, 13)
        lblAmtC.TabIndex = 31
        lblAmtC.Text = "Amount"
        '
        'lblChqC
        '
        lblChqC.AutoSize = True
        lblChqC.Location = New System.Drawing.Point(443, 14)
        lblChqC.Name = "lblChqC"
        lblChqC.Size = New System.Drawing.Size(64, 13)
        lblChqC.TabIndex = 29
        lblChqC.Text = "Cheque No."
        '
        'lblBnkAccNC
        '
        lblBnkAccNC.AutoSize = True
        lblBnkAccNC.Location = New System.Drawing.Point(313, 13)
        lblBnkAccNC.Name = "lblBnkAccNC"
        lblBnkAccNC.Size = New System.Drawing.Size(69, 13)
        lblBnkAccNC.TabIndex = 27
        lblBnkAccNC.Text = "Bank A/c No."
        '
        'lblBnkNC
        '
        lblBnkNC.AutoSize = True
        lblBnkNC.Location = New System.Drawing.Point(121, 13)
        lblBnkNC.Name = "lblBnkNC"
        lblBnkNC.Size = New System.Drawing.Size(60, 13)
        lblBnkNC.TabIndex = 25
        lblBnkNC.Text = "Bank Name"
        '
        'chkChequeDetailC
        '
        chkChequeDetailC.AutoSize = True
        chkChequeDetailC.Enabled = False
        chkChequeDetailC.Font = New System.Drawing.Font("Tahoma", 8.25!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        chkChequeDetailC.Location = New System.Drawing.Point(8, 30)
        chkChequeDetailC.Name = "chkChequeDetailC"
        chkChequeDetailC.Size = New System.Drawing.Size(114, 17)
        chkChequeDetailC.TabIndex = 24
        chkChequeDetailC.Text = "Cheque Detail *"
        chkChequeDetailC.UseVisualStyleBackColor = True
        chkChequeDetailC.Visible = False
        '
        'chkUniCommodities
        '
        chkUniCommodities.AutoSize = True
        chkUniCommodities.Enabled = False
        chkUniCommodities.Location = New System.Drawing.Point(533, 26)
        chkUniCommodities.Name = "chkUniCommodities"
        chkUniCommodities.Size = New System.Drawing.Size(264, 17)
        chkUniCommodities.TabIndex = 3
        chkUniCommodities.Text = "Cheque in favour of Calleren Commodities  Pvt. Ltd"
        chkUniCommodities.UseVisualStyleBackColor = True
        '
        'cmbBnkName
        '
        cmbBnkName.AutoCompleteMode = System.Windows.Forms.AutoCompleteMode.SuggestAppend
        cmbBnkName.AutoCompleteSource = System.Windows.Forms.AutoCompleteSource.ListItems
        cmbBnkName.Enabled = False
        cmbBnkName.ForeColor = System.Drawing.SystemColors.ActiveCaption
        cmbBnkName.FormattingEnabled = True
        cmbBnkName.Items.AddRange(New Object() {"ICICI", "AXIS", "HDFC", "SBI"})
        cmbBnkName.Location = New System.Drawing.Point(669, 64)
        cmbBnkName.Name = "cmbBnkName"
        cmbBnkName.Size = New System.Drawing.Size(187, 21)
        cmbBnkName.TabIndex = 11
        '
        'xtbAmount
        '
        xtbAmount.Alignment = 0
        xtbAmount.AllowNegative = False
        xtbAmount.AllowSpaces = False
        xtbAmount.AllowSplChars = False
        xtbAmount.Appearance = 0
        xtbAmount.AssocCtl = ""
        xtbAmount.BackColor = System.Drawing.Color.FromArgb(CType(191, Byte), CType(227, Byte), CType(247, Byte))
        xtbAmount.BorderStyle1 = 1
        xtbAmount.CaseType = xtb.xtb.eCaseType.eSentence
        xtbAmount.DataType = xtb.xtb.eDataType.eCurrency
        xtbAmount.DateMask = "dd-MMM-yyyy"
        xtbAmount.DecimalPlaces = CType(2, Short)
        xtbAmount.DefaultText = "0"
        xtbAmount.DisabledColor = System.Drawing.Color.FromArgb(CType(221, Byte), CType(221, Byte), CType(221, Byte))
        xtbAmount.Editable = True
        xtbAmount.Enabled = False
        xtbAmount.FieldName = ""
        xtbAmount.ForeColor = System.Drawing.Color.Gray
        xtbAmount.GotFocusColor = System.Drawing.Color.FromArgb(CType(192, Byte), CType(255, Byte), CType(255, Byte))
        xtbAmount.Location = New System.Drawing.Point(577, 32)
        xtbAmount.LockedColor = System.Drawing.Color.FromArgb(CType(190, Byte), CType(222, Byte), CType(223, Byte))
        xtbAmount.LockedForeColor = System.Drawing.Color.FromArgb(CType(0, Byte), CType(0, Byte), CType(255, Byte))
        xtbAmount.LostFocusColor = System.Drawing.Color.FromArgb(CType(220, Byte), CType(240, Byte), CType(255, Byte))
        xtbAmount.MaintainState = True
        xtbAmount.MaxLength = 20
        xtbAmount.MustFillColor = System.Drawing.Color.FromArgb(CType(191, Byte), CType(227, Byte), CType(247, Byte))
        xtbAmount.Name = "xtbAmount"
        xtbAmount.Persist = False
        xtbAmount.RangeMax = 0
        xtbAmount.RangeMin = 0
        xtbAmount.Required = False
        xtbAmount.SaveData = True
        xtbAmount.Size = New System.Drawing.Size(123, 21)
        xtbAmount.TabIndex = 21
        xtbAmount.TabOnReturnKey = True
        xtbAmount.Text = "0"
        xtbAmount.TextAlign = System.Windows.Forms.HorizontalAlignment.Right
        xtbAmount.ValidData = True
        xtbAmount.ValidKeys = ""
        xtbAmount.ValidKeysData = Nothing
        '
        'xtbChequeNo
        '
        xtbChequeNo.Alignment = 0
        xtbChequeNo.AllowNegative = False
        xtbChequeNo.AllowSpaces = False
        xtbChequeNo.AllowSplChars = False
        xtbChequeNo.Appearance = 0
        xtbChequeNo.AssocCtl = ""
        xtbChequeNo.BackColor = System.Drawing.Color.FromArgb(CType(191, Byte), CType(227, Byte), CType(247, Byte))
        xtbChequeNo.BorderStyle1 = 1
        xtbChequeNo.CaseType = xtb.xtb.eCaseType.eSentence
        xtbChequeNo.DataType = xtb.xtb.eDataType.eCurrency
        xtbChequeNo.DateMask = "dd-MMM-yyyy"
        xtbChequeNo.DecimalPlaces = CType(0, Short)
        xtbChequeNo.DefaultText = "0"
        xtbChequeNo.DisabledColor = System.Drawing.Color.FromArgb(CType(221, Byte), CType(221, Byte), CType(221, Byte))
        xtbChequeNo.Editable = True
        xtbChequeNo.Enabled = False
        xtbChequeNo.FieldName = ""
        xtbChequeNo.ForeColor = System.Drawing.Color.Gray
        xtbChequeNo.GotFocusColor = System.Drawing.Color.FromArgb(CType(192, Byte), CType(255, Byte), CType(255, Byte))
        xtbChequeNo.Location = New System.Drawing.Point(448, 32)
        xtbChequeNo.LockedColor = System.Drawing.Color.FromArgb(CType(190, Byte), CType(222, Byte), CType(223, Byte))
        xtbChequeNo.LockedForeColor = System.Drawing.Color.FromArgb(CType(0, Byte), CType(0, Byte), CType(255, Byte))
        xtbChequeNo.LostFocusColor = System.Drawing.Color.FromArgb(CType(220, Byte), CType(240, Byte), CType(255, Byte))
        xtbChequeNo.MaintainState = True
        xtbChequeNo.MaxLength = 10
        xtbChequeNo.MustFillColor = System.Drawing.Color.FromArgb(CType(191, Byte), CType(227, Byte), CType(247, Byte))
        xtbChequeNo.Name = "xtbChequeNo"
        xtbChequeNo.Persist = False
        xtbChequeNo.RangeMax = 0
        xtbChequeNo.RangeMin = 0
        xtbChequeNo.Required = False
        xtbChequeNo.SaveData = True
        xtbChequeNo.Size = New System.Drawing.Size(123, 21)
        xtbChequeNo.TabIndex = 19
        xtbChequeNo.TabOnReturnKey = True
        xtbChequeNo.Text = "0"
        xtbChequeNo.TextAlign = System.Windows.Forms.HorizontalAlignment.Right
        xtbChequeNo.ValidData = True
        xtbChequeNo.ValidKeys = ""
        xtbChequeNo.ValidKeysData = Nothing
        '
        'xtbBankAccno
        '
        xtbBankAccno.Alignment = 0
        xtbBankAccno.AllowNegative = False
        xtbBankAccno.AllowSpaces = False
        xtbBankAccno.AllowSplChars = False
        xtbBankAccno.Appearance = 0
        xtbBankAccno.AssocCtl = ""
        xtbBankAccno.BackColor = System.Drawing.Color.FromArgb(CType(191, Byte), CType(227, Byte), CType(247, Byte))
        xtbBankAccno.BorderStyle1 = 1
        xtbBankAccno.CaseType = xtb.xtb.eCaseType.eSentence
        xtbBankAccno.DataType = xtb.xtb.eDataType.eNumber
        xtbBankAccno.DateMask = "dd-MMM-yyyy"
        xtbBankAccno.DecimalPlaces = CType(0, Short)
        xtbBankAccno.DefaultText = "0"
        xtbBankAccno.DisabledColor = System.Drawing.Color.FromArgb(CType(221, Byte), CType(221, Byte), CType(221, Byte))
        xtbBankAccno.Editable = True
        xtbBankAccno.Enabled = False
        xtbBankAccno.FieldName = ""
        xtbBankAccno.ForeColor = System.Drawing.Color.Gray
        xtbBankAccno.GotFocusColor = System.Drawing.Color.FromArgb(CType(192, Byte), CType(255, Byte), CType(255, Byte))
        xtbBankAccno.Location = New System.Drawing.Point(319, 32)
        xtbBankAccno.LockedColor = System.Drawing.Color.FromArgb(CType(190, Byte), CType(222, Byte), CType(223, Byte))
        xtbBankAccno.LockedForeColor = System.Drawing.Color.FromArgb(CType(0, Byte), CType(0, Byte), CType(255, Byte))
        xtbBankAccno.LostFocusColor = System.Drawing.Color.FromArgb(CType(220, Byte), CType(240, Byte), CType(255, Byte))
        xtbBankAccno.MaintainState = True
        xtbBankAccno.MaxLength = 20
        xtbBankAccno.MustFillColor = System.Drawing.Color.FromArgb(CType(191, Byte), CType(227, Byte), CType(247, Byte))
        xtbBankAccno.Name = "xtbBankAccno"
        xtbBankAccno.Persist = False
        xtbBankAccno.RangeMax = 0
        xtbBankAccno.RangeMin = 0
        xtbBankAccno.Required = False
        xtbBankAccno.SaveData = True
        xtbBankAccno.Size = New System.Drawing.Size(123, 21)
        xtbBankAccno.TabIndex = 17
        xtbBankAccno.TabOnReturnKey = True
        xtbBankAccno.Text = "0"
        xtbBankAccno.TextAlign = System.Windows.Forms.HorizontalAlignment.Right
        xtbBankAccno.ValidData = True
        xtbBankAccno.ValidKeys = ""
        xtbBankAccno.ValidKeysData = Nothing
        '
        'xtbBnkAccNo
        '
        xtbBnkAccNo.Alignment = 0
        xtbBnkAccNo.AllowNegative = False
        xtbBnkAccNo.AllowSpaces = False
        xtbBnkAccNo.AllowSplChars = False
        xtbBnkAccNo.Appearance = 0
        xtbBnkAccNo.AssocCtl = ""
        xtbBnkAccNo.BackColor = System.Drawing.Color.FromArgb(CType(191, Byte), CType(227, Byte), CType(247, Byte))
        xtbBnkAccNo.BorderStyle1 = 1
        xtbBnkAccNo.CaseType = xtb.xtb.eCaseType.eSentence
        xtbBnkAccNo.DataType = xtb.xtb.eDataType.eNumber
        xtbBnkAccNo.DateMask = "dd-MMM-yyyy"
        xtbBnkAccNo.DecimalPlaces = CType(0, Short)
        xtbBnkAccNo.DefaultText = "0"
        xtbBnkAccNo.DisabledColor = System.Drawing.Color.FromArgb(CType(221, Byte), CType(221, Byte), CType(221, Byte))
        xtbBnkAccNo.Editable = True
        xtbBnkAccNo.Enabled = False
        xtbBnkAccNo.FieldName = ""
        xtbBnkAccNo.ForeColor = System.Drawing.Color.Gray
        xtbBnkAccNo.GotFocusColor = System.Drawing.Color.FromArgb(CType(192, Byte), CType(255, Byte), CType(255, Byte))
        xtbBnkAccNo.Location = New System.Drawing.Point(481, 64)
        xtbBnkAccNo.LockedColor = System.Drawing.Color.FromArgb(CType(190, Byte), CType(222, Byte), CType(223, Byte))
        xtbBnkAccNo.LockedForeColor = System.Drawing.Color.FromArgb(CType(0, Byte), CType(0, Byte), CType(255, Byte))
        xtbBnkAccNo.LostFocusColor = System.Drawing.Color.FromArgb(CType(220, Byte), CType(240, Byte), CType(255, Byte))
        xtbBnkAccNo.MaintainState = True
        xtbBnkAccNo.MaxLength = 20
        xtbBnkAccNo.MustFillColor = System.Drawing.Color.FromArgb(CType(191, Byte), CType(227, Byte), CType(247, Byte))
        xtbBnkAccNo.Name = "xtbBnkAccNo"
        xtbBnkAccNo.Persist = False
        xtbBnkAccNo.RangeMax = 0
        xtbBnkAccNo.RangeMin = 0
        xtbBnkAccNo.Required = False
        xtbBnkAccNo.SaveData = True
        xtbBnkAccNo.Size = New System.Drawing.Size(123, 21)
        xtbBnkAccNo.TabIndex = 9
        xtbBnkAccNo.TabOnReturnKey = True
        xtbBnkAccNo.Text = "0"
        xtbBnkAccNo.TextAlign = System.Windows.Forms.HorizontalAlignment.Right
        xtbBnkAccNo.ValidData = True
        xtbBnkAccNo.ValidKeys = ""
        xtbBnkAccNo.ValidKeysData = Nothing
        '
        'dtpChqIss
        '
        dtpChqIss.CustomFormat = "dd-MMM-yyyy"
        dtpChqIss.Enabled = False
        dtpChqIss.Format = System.Windows.Forms.DateTimePickerFormat.Custom
        dtpChqIss.Location = New System.Drawing.Point(705, 32)
        dtpChqIss.MinDate = New Date(1900, 1, 1, 0, 0, 0, 0)
        dtpChqIss.Name = "dtpChqIss"
        dtpChqIss.Size = New System.Drawing.Size(93, 21)
        dtpChqIss.TabIndex = 23
        dtpChqIss.Value = New Date(1900, 5, 20, 0, 0, 0, 0)
        '
        'lblChqIssDt
        '
        lblChqIssDt.AutoSize = True
        lblChqIssDt.Location = New System.Drawing.Point(702, 16)
        lblChqIssDt.Name = "lblChqIssDt"
        lblChqIssDt.Size = New System.Drawing.Size(59, 13)
        lblChqIssDt.TabIndex = 22
        lblChqIssDt.Text = "Issue Date"
        '
        'cmbbankName
        '
        cmbbankName.AutoCompleteMode = System.Windows.Forms.AutoCompleteMode.SuggestAppend
        cmbbankName.AutoCompleteSource = System.Windows.Forms.AutoCompleteSource.ListItems
        cmbbankName.Enabled = False
        cmbbankName.ForeColor = System.Drawing.SystemColors.ActiveCaption
        cmbbankName.FormattingEnabled = True
        cmbbankName.Items.AddRange(New Object() {"ICICI", "AXIS", "HDFC", "SBI"})
        cmbbankName.Location = New System.Drawing.Point(127, 32)
        cmbbankName.Name = "cmbbankName"
        cmbbankName.Size = New System.Drawing.Size(187, 21)
        cmbbankName.TabIndex = 15
        '
        'lblAmount
        '
        lblAmount.AutoSize = True
        lblAmount.Location = New System.Drawing.Point(574, 17)
        lblAmount.Name = "lblAmount"
        lblAmount.Size = New System.Drawing.Size(44, 13)
        lblAmount.TabIndex = 20
        lblAmount.Text = "Amount"
        '
        'lblChequeNo
        '
        lblChequeNo.AutoSize = True
        lblChequeNo.Location = New System.Drawing.Point(446, 17)
        lblChequeNo.Name = "lblChequeNo"
        lblChequeNo.Size = New System.Drawing.Size(64, 13)
        lblChequeNo.TabIndex = 18
        lblChequeNo.Text = "Cheque No."
        '
        'lblBankacno
        '
        lblBankacno.AutoSize = True
        lblBankacno.Location = New System.Drawing.Point(316, 16)
        lblBankacno.Name = "lblBankacno"
        lblBankacno.Size = New System.Drawing.Size(69, 13)
        lblBankacno.TabIndex = 16
        lblBankacno.Text = "Bank A/c No."
        '
        'lblBankNm
        '
        lblBankNm.AutoSize = True
        lblBankNm.Location = New System.Drawing.Point(124, 16)
        lblBankNm.Name = "lblBankNm"
        lblBankNm.Size = New System.Drawing.Size(60, 13)
        lblBankNm.TabIndex = 14
        lblBankNm.Text = "Bank Name"
        '
        'lblDiffCheque
        '
        lblDiffCheque.AutoSize = True
        lblDiffCheque.Font = New System.Drawing.Font("Tahoma", 8.25!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        lblDiffCheque.Location = New System.Drawing.Point(5, 100)
        lblDiffCheque.Name = "lblDiffCheque"
        lblDiffCheque.Size = New System.Drawing.Size(345, 13)
        lblDiffCheque.TabIndex = 12
        lblDiffCheque.Text = "(Fill in case initial cheque detail is different from Bank Proof)"
        '
        'lblBankName
        '
        lblBankName.AutoSize = True
        lblBankName.Location = New System.Drawing.Point(606, 68)
        lblBankName.Name = "lblBankName"
        lblBankName.Size = New System.Drawing.Size(60, 13)
        lblBankName.TabIndex = 10
        lblBankName.Text = "Bank Name"
        '
        'lblBnkAccNo
        '
        lblBnkAccNo.AutoSize = True
        lblBnkAccNo.Location = New System.Drawing.Point(408, 67)
        lblBnkAccNo.Name = "lblBnkAccNo"
        lblBnkAccNo.Size = New System.Drawing.Size(70, 13)
        lblBnkAccNo.TabIndex = 8
        lblBnkAccNo.Text = "Bank Acc No."
        '
        'cmbAccTyp
        '
        cmbAccTyp.DropDownStyle = System.Windows.Forms.ComboBoxStyle.DropDownList
        cmbAccTyp.Enabled = False
        cmbAccTyp.ForeColor = System.Drawing.SystemColors.ActiveCaption
        cmbAccTyp.FormattingEnabled = True
        cmbAccTyp.Items.AddRange(New Object() {"Savings", "Salaried", "Current"})
        cmbAccTyp.Location = New System.Drawing.Point(283, 64)
        cmbAccTyp.Name = "cmbAccTyp"
        cmbAccTyp.Size = New System.Drawing.Size(123, 21)
        cmbAccTyp.TabIndex = 7
        '
        'lblAccountTyp
        '
        lblAccountTyp.AutoSize = True
        lblAccountTyp.Location = New System.Drawing.Point(207, 67)
        lblAccountTyp.Name = "lblAccountTyp"
        lblAccountTyp.Size = New System.Drawing.Size(73, 13)
        lblAccountTyp.TabIndex = 6
        lblAccountTyp.Text = "Account Type"
        '
        'chkCallerenCheque
        '
        chkCallerenCheque.AutoSize = True
        chkCallerenCheque.Enabled = False
        chkCallerenCheque.Location = New System.Drawing.Point(280, 26)
        chkCallerenCheque.Name = "chkCallerenCheque"
        chkCallerenCheque.Size = New System.Drawing.Size(247, 17)
        chkCallerenCheque.TabIndex = 2
        chkCallerenCheque.Text = "Cheque in favour of Calleren Securities Pvt. Ltd"
        chkCallerenCheque.UseVisualStyleBackColor = True
        '
        'chkBnkStatement
        '
        chkBnkStatement.AutoSize = True
        chkBnkStatement.Enabled = False
        chkBnkStatement.Location = New System.Drawing.Point(105, 66)
        chkBnkStatement.Name = "chkBnkStatement"
        chkBnkStatement.Size = New System.Drawing.Size(101, 17)
        chkBnkStatement.TabIndex = 5
        chkBnkStatement.Text = "Bank statement"
        chkBnkStatement.UseVisualStyleBackColor = True
        '
        'chkBnkPass
        '
        chkBnkPass.AutoSize = True
        chkBnkPass.Enabled = False
        chkBnkPass.Location = New System.Drawing.Point(6, 66)
        chkBnkPass.Name = "chkBnkPass"
        chkBnkPass.Size = New System.Drawing.Size(97, 17)
        chkBnkPass.TabIndex = 4
        chkBnkPass.Text = "Bank Passbook"
        chkBnkPass.UseVisualStyleBackColor = True
        '
        'chkChequeDetail
        '
        chkChequeDetail.AutoSize = True
        chkChequeDetail.Enabled = False
        chkChequeDetail.Font = New System.Drawing.Font("Tahoma", 8.25!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        chkChequeDetail.Location = New System.Drawing.Point(14, 32)
        chkChequeDetail.Name = "chkChequeDetail"
        chkChequeDetail.Size = New System.Drawing.Size(114, 17)
        chkChequeDetail.TabIndex = 13
        chkChequeDetail.Text = "Cheque Detail *"
        chkChequeDetail.UseVisualStyleBackColor = True
        '
        'chkBankProof
        '
        chkBankProof.AutoSize = True
        chkBankProof.Enabled = False
        chkBankProof.Font = New System.Drawing.Font("Tahoma", 8.25!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        chkBankProof.Location = New System.Drawing.Point(6, 26)
        chkBankProof.Name = "chkBankProof"
        chkBankProof.Size = New System.Drawing.Size(94, 17)
        chkBankProof.TabIndex = 0
        chkBankProof.Text = "Bank Proof*"
        chkBankProof.UseVisualStyleBackColor = True
        '
        'lblAddr1
        '
        lblAddr1.AutoSize = True
        lblAddr1.Font = New System.Drawing.Font("Tahoma", 8.25!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        lblAddr1.Location = New System.Drawing.Point(329, 278)
        lblAddr1.Name = "lblAddr1"
        lblAddr1.Size = New System.Drawing.Size(70, 13)
        lblAddr1.TabIndex = 50
        lblAddr1.Text = "Address 1*"
        '
        'lblSelect
        '
        lblSelect.AutoSize = True
        lblSelect.Font = New System.Drawing.Font("Tahoma", 8.25!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        lblSelect.ForeColor = System.Drawing.Color.Red
        lblSelect.Location = New System.Drawing.Point(225, 40)
        lblSelect.Name = "lblSelect"
        lblSelect.Size = New System.Drawing.Size(158, 13)
        lblSelect.TabIndex = 3
        lblSelect.Text = "(Select Account Type first)"
        lblSelect.Visible = False
        '
        'lblMandat
        '
        lblMandat.AutoSize = True
        lblMandat.Font = New System.Drawing.Font("Tahoma", 8.25!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        lblMandat.ForeColor = System.Drawing.SystemColors.ActiveCaption
        lblMandat.Location = New System.Drawing.Point(12, 40)
        lblMandat.Name = "lblMandat"
        lblMandat.Size = New System.Drawing.Size(200, 13)
        lblMandat.TabIndex = 2
        lblMandat.Text = "Fields marked as * are mandatory"
        '
        'cmbState
        '
        cmbState.AutoCompleteMode = System.Windows.Forms.AutoCompleteMode.SuggestAppend
        cmbState.AutoCompleteSource = System.Windows.Forms.AutoCompleteSource.ListItems
        cmbState.Font = New System.Drawing.Font("Tahoma", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        cmbState.FormattingEnabled = True
        cmbState.Items.AddRange(New Object() {"Gujarat", "Maharashtra", "Andhra Pradesh", "TamilNadu"})
        cmbState.Location = New System.Drawing.Point(419, 394)
        cmbState.Name = "cmbState"
        cmbState.Size = New System.Drawing.Size(150, 21)
        cmbState.TabIndex = 59
        '
        'xtbCity
        '
        xtbCity.Alignment = 0
        xtbCity.AllowNegative = False
        xtbCity.AllowSpaces = True
        xtbCity.AllowSplChars = False
        xtbCity.Appearance = 0
        xtbCity.AssocCtl = ""
        xtbCity.BackColor = System.Drawing.Color.FromArgb(CType(191, Byte), CType(227, Byte), CType(247, Byte))
        xtbCity.BorderStyle1 = 1
        xtbCity.CaseType = xtb.xtb.eCaseType.eLower
        xtbCity.DataType = xtb.xtb.eDataType.eCharacter
        xtbCity.DateMask = "dd-MMM-yyyy"
        xtbCity.DecimalPlaces = CType(0, Short)
        xtbCity.DefaultText = ""
        xtbCity.DisabledColor = System.Drawing.Color.FromArgb(CType(221, Byte), CType(221, Byte), CType(221, Byte))
        xtbCity.Editable = True
        xtbCity.FieldName = "City"
        xtbCity.Font = New System.Drawing.Font("Tahoma", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        xtbCity.ForeColor = System.Drawing.Color.Gray
        xtbCity.GotFocusColor = System.Drawing.Color.FromArgb(CType(192, Byte), CType(255, Byte), CType(255, Byte))
        xtbCity.Location = New System.Drawing.Point(419, 365)
        xtbCity.LockedColor = System.Drawing.Color.FromArgb(CType(190, Byte), CType(222, Byte), CType(223, Byte))
        xtbCity.LockedForeColor = System.Drawing.Color.FromArgb(CType(0, Byte), CType(0, Byte), CType(255, Byte))
        xtbCity.LostFocusColor = System.Drawing.Color.FromArgb(CType(220, Byte), CType(240, Byte), CType(255, Byte))
        xtbCity.MaintainState = True
        xtbCity.MaxLength = 20
        xtbCity.MustFillColor = System.Drawing.Color.FromArgb(CType(191, Byte), CType(227, Byte), CType(247, Byte))
        xtbCity.Name = "xtbCity"
        xtbCity.Persist = False
        xtbCity.RangeMax = 0
        xtbCity.RangeMin = 0
        xtbCity.Required = False
        xtbCity.SaveData = True
        xtbCity.Size = New System.Drawing.Size(150, 21)
        xtbCity.TabIndex = 57
        xtbCity.TabOnReturnKey = True
        xtbCity.Tag = "*"
        xtbCity.ValidData = True
        xtbCity.ValidKeys = ""
        xtbCity.ValidKeysData = Nothing
        '
        'xtbAddress3
        '
        xtbAddress3.Alignment = 0
        xtbAddress3.AllowNegative = False
        xtbAddress3.AllowSpaces = True
        xtbAddress3.AllowSplChars = False
        xtbAddress3.Appearance = 0
        xtbAddress3.AssocCtl = ""
        xtbAddress3.BackColor = System.Drawing.Color.FromArgb(CType(191, Byte), CType(227, Byte), CType(247, Byte))
        xtbAddress3.BorderStyle1 = 1
        xtbAddress3.CaseType = xtb.xtb.eCaseType.eLower
        xtbAddress3.DataType = xtb.xtb.eDataType.eCharacter
        xtbAddress3.DateMask = "dd-MMM-yyyy"
        xtbAddress3.DecimalPlaces = CType(0, Short)
        xtbAddress3.DefaultText = ""
        xtbAddress3.DisabledColor = System.Drawing.Color.FromArgb(CType(221, Byte), CType(221, Byte), CType(221, Byte))
        xtbAddress3.Editable = True
        xtbAddress3.FieldName = ""
        xtbAddress3.Font = New System.Drawing.Font("Tahoma", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        xtbAddress3.ForeColor = System.Drawing.Color.Gray
        xtbAddress3.GotFocusColor = System.Drawing.Color.FromArgb(CType(192, Byte), CType(255, Byte), CType(255, Byte))
        xtbAddress3.Location = New System.Drawing.Point(419, 336)
        xtbAddress3.LockedColor = System.Drawing.Color.FromArgb(CType(190, Byte), CType(222, Byte), CType(223, Byte))
        xtbAddress3.LockedForeColor = System.Drawing.Color.FromArgb(CType(0, Byte), CType(0, Byte), CType(255, Byte))
        xtbAddress3.LostFocusColor = System.Drawing.Color.FromArgb(CType(220, Byte), CType(240, Byte), CType(255, Byte))
        xtbAddress3.MaintainState = True
        xtbAddress3.MaxLength = 50
        xtbAddress3.MustFillColor = System.Drawing.Color.FromArgb(CType(191, Byte), CType(227, Byte), CType(247, Byte))
        xtbAddress3.Name = "xtbAddress3"
        xtbAddress3.Persist = False
        xtbAddress3.RangeMax = 0
        xtbAddress3.RangeMin = 0
        xtbAddress3.Required = False
        xtbAddress3.SaveData = True
        xtbAddress3.Size = New System.Drawing.Size(228, 21)
        xtbAddress3.TabIndex = 55
        xtbAddress3.TabOnReturnKey = True
        xtbAddress3.ValidData = True
        xtbAddress3.ValidKeys = ""
        xtbAddress3.ValidKeysData = Nothing
        '
        'tbcKitTransaction
        '
        tbcKitTransaction.Controls.Add(Me.tabMain)
        tbcKitTransaction.Controls.Add(Me.tbcpClientDetails)
        tbcKitTransaction.Controls.Add(Me.tbcpDocDetails)
        tbcKitTransaction.Controls.Add(Me.tbClientBankDetails)
        tbcKitTransaction.Controls.Add(Me.tbcpRejectionReasons)
        tbcKitTransaction.Controls.Add(Me.tbScans)
        tbcKitTransaction.Font = New System.Drawing.Font("Tahoma", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        tbcKitTransaction.Location = New System.Drawing.Point(1, 2)
        tbcKitTransaction.Name = "tbcKitTransaction"
        tbcKitTransaction.SelectedIndex = 0
        tbcKitTransaction.Size = New System.Drawing.Size(878, 614)
        tbcKitTransaction.TabIndex = 0
        '
        'tabMain
        '
        tabMain.BackColor = System.Drawing.Color.Azure
        tabMain.Controls.Add(lblKiType)
        tabMain.Controls.Add(grpKitType)
        tabMain.Controls.Add(grpAccType)
        tabMain.Controls.Add(lblAcctyp)
        tabMain.Controls.Add(btnNext)
        tabMain.Location = New System.Drawing.Point(4, 22)
        tabMain.Name = "tabMain"
        tabMain.Size = New System.Drawing.Size(870, 588)
        tabMain.TabIndex = 2
        tabMain.Text = "Main Option"
        tabMain.UseVisualStyleBackColor = True
        '
        'lblKiType
        '
        lblKiType.AutoSize = True
        lblKiType.Font = New System.Drawing.Font("Tahoma", 9.75!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        lblKiType.Location = New System.Drawing.Point(176, 211)
        lblKiType.Name = "lblKiType"
        lblKiType.Size = New System.Drawing.Size(59, 16)
        lblKiType.TabIndex = 0
        lblKiType.Text = "Kit type"
        '
        'grpKitType
        '
        grpKitType.Controls.Add(chkDPM)
        grpKitType.Controls.Add(chkCommodity)
        grpKitType.Controls.Add(chkEquity)
        grpKitType.Location = New System.Drawing.Point(179, 238)
        grpKitType.Name = "grpKitType"
        grpKitType.Size = New System.Drawing.Size(222, 140)
        grpKitType.TabIndex = 1
        grpKitType.TabStop = False
        '
        'chkDPM
        '
        chkDPM.AutoSize = True
        chkDPM.Font = New System.Drawing.Font("Tahoma", 9.75!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        chkDPM.Location = New System.Drawing.Point(4, 106)
        chkDPM.Name = "chkDPM"
        chkDPM.Size = New System.Drawing.Size(42, 20)
        chkDPM.TabIndex = 2
        chkDPM.Text = "DP"
        chkDPM.UseVisualStyleBackColor = True
        '
        'chkCommodity
        '
        chkCommodity.AutoSize = True
        chkCommodity.Font = New System.Drawing.Font("Tahoma", 9.75!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        chkCommodity.Location = New System.Drawing.Point(3, 60)
        chkCommodity.Name = "chkCommodity"
        chkCommodity.Size = New System.Drawing.Size(91, 20)
        chkCommodity.TabIndex = 1
        chkCommodity.Text = "Commodity"
        chkCommodity.UseVisualStyleBackColor = True
        '
        'chkEquity
        '
        chkEquity.AutoSize = True
        chkEquity.Font = New System.Drawing.Font("Tahoma", 9.75!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        chkEquity.Location = New System.Drawing.Point(4, 18)
        chkEquity.Name = "chkEquity"
        chkEquity.Size = New System.Drawing.Size(61, 20)
        chkEquity.TabIndex = 0
        chkEquity.Text = "Equity"
        chkEquity.UseVisualStyleBackColor = True
        '
        'grpAccType
        '
        grpAccType.Controls.Add(radProp)
        grpAccType.Controls.Add(radAccHUF)
        grpAccType.Controls.Add(radAccCorpComp)
        grpAccType.Controls.Add(radAccPartnerShip)
        grpAccType.Controls.Add(radAccIndividual)
        grpAccType.Location = New System.Drawing.Point(473, 238)
        grpAccType.Name = "grpAccType"
        grpAccType.Size = New System.Drawing.Size(222, 140)
        grpAccType.TabIndex = 3
        grpAccType.TabStop = False
        '
        'radProp
        '
        radProp.AutoSize = True
        radProp.Font = New System.Drawing.Font("Tahoma", 9.75!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        radProp.Location = New System.Drawing.Point(4, 42)
        radProp.Name = "radProp"
        radProp.Size = New System.Drawing.Size(106, 20)
        radProp.TabIndex = 1
        radProp.Text = "Proprietorship"
        radProp.UseVisualStyleBackColor = True
        '
        'radAccHUF
        '
        radAccHUF.AutoSize = True
        radAccHUF.Font = New System.Drawing.Font("Tahoma", 9.75!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        radAccHUF.Location = New System.Drawing.Point(4, 112)
        radAccHUF.Name = "radAccHUF"
        radAccHUF.Size = New System.Drawing.Size(49, 20)
        radAccHUF.TabIndex = 4
        radAccHUF.Text = "HUF"
        radAccHUF.UseVisualStyleBackColor = True
        '
        'radAccCorpComp
        '
        radAccCorpComp.AutoSize = True
        radAccCorpComp.Font = New System.Drawing.Font("Tahoma", 9.75!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        radAccCorpComp.Location = New System.Drawing.Point(4, 89)
        radAccCorpComp.Name = "radAccCorpComp"
        radAccCorpComp.Size = New System.Drawing.Size(141, 20)
        radAccCorpComp.TabIndex = 3
        radAccCorpComp.Text = "Corporate/Company"
        radAccCorpComp.UseVisualStyleBackColor = True
        '
        'radAccPartnerShip
        '
        radAccPartnerShip.AutoSize = True
        radAccPartnerShip.Font = New System.Drawing.Font("Tahoma", 9.75!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        radAccPartnerShip.Location = New System.Drawing.Point(4, 65)
        radAccPartnerShip.Name = "radAccPartnerShip"
        radAccPartnerShip.Size = New System.Drawing.Size(91, 20)
        radAccPartnerShip.TabIndex = 2
        radAccPartnerShip.Text = "Partnership"
        radAccPartnerShip.UseVisualStyleBackColor = True
        '
        'radAccIndividual
        '
        radAccIndividual.AutoSize = True
        radAccIndividual.Font = New System.Drawing.Font("Tahoma", 9.75!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        radAccIndividual.Location = New System.Drawing.Point(4, 17)
        radAccIndividual.Name = "radAccIndividual"
        radAccIndividual.Size = New System.Drawing.Size(80, 20)
        radAccIndividual.TabIndex = 0
        radAccIndividual.Text = "Individual"
        radAccIndividual.UseVisualStyleBackColor = True
        '
        'lblAcctyp
        '
        lblAcctyp.AutoSize = True
        lblAcctyp.Font = New System.Drawing.Font("Tahoma", 9.75!, System.Drawing.FontStyle.Bold)
        lblAcctyp.Location = New System.Drawing.Point(470, 211)
        lblAcctyp.Name = "lblAcctyp"
        lblAcctyp.Size = New System.Drawing.Size(97, 16)
        lblAcctyp.TabIndex = 2
        lblAcctyp.Text = "Account Type"
        '
        'btnNext
        '
        btnNext.Location = New System.Drawing.Point(620, 405)
        btnNext.Name = "btnNext"
        btnNext.Size = New System.Drawing.Size(75, 23)
        btnNext.TabIndex = 4
        btnNext.Text = "&Next"
        btnNext.UseVisualStyleBackColor = True
        '
        'tbcpClientDetails
        '
        tbcpClientDetails.BackColor = System.Drawing.Color.Azure
        tbcpClientDetails.Controls.Add(btnNextCD)
        tbcpClientDetails.Controls.Add(btnTab)
        tbcpClientDetails.Controls.Add(grpAccForm)
        tbcpClientDetails.Location = New System.Drawing.Point(4, 22)
        tbcpClientDetails.Name = "tbcpClientDetails"
        tbcpClientDetails.Padding = New System.Windows.Forms.Padding(3)
        tbcpClientDetails.Size = New System.Drawing.Size(870, 588)
        tbcpClientDetails.TabIndex = 0
        tbcpClientDetails.Text = "Client Details"
        tbcpClientDetails.UseVisualStyleBackColor = True
        '
        'btnNextCD
        '
        btnNextCD.Font = New System.Drawing.Font("Tahoma", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        btnNextCD.Location = New System.Drawing.Point(779, 541)
        btnNextCD.Name = "btnNextCD"
        btnNextCD.Size = New System.Drawing.Size(75, 23)
        btnNextCD.TabIndex = 1
        btnNextCD.Text = "&Next"
        btnNextCD.UseVisualStyleBackColor = True
        '
        'btnTab
        '
        btnTab.Location = New System.Drawing.Point(872, 535)
        btnTab.Name = "btnTab"
        btnTab.Size = New System.Drawing.Size(75, 23)
        btnTab.TabIndex = 0
        btnTab.Text = "Next"
        btnTab.UseVisualStyleBackColor = True
        '
        'grpAccForm
        '
        grpAccForm.BackColor = System.Drawing.Color.Azure
        grpAccForm.Controls.Add(lblAccTypDetails)
        grpAccForm.Controls.Add(xtbPanNo)
        grpAccForm.Controls.Add(lblPanNo)
        grpAccForm.Controls.Add(grpRej)
        grpAccForm.Controls.Add(grpAppr)
        grpAccForm.Controls.Add(lblCKitNo)
        grpAccForm.Controls.Add(lblBranchCode)
        grpAccForm.Controls.Add(lblEKitNo)
        grpAccForm.Controls.Add(xtbCKitNo)
        grpAccForm.Controls.Add(xtbEKitNo)
        grpAccForm.Controls.Add(btnEdit)
        grpAccForm.Controls.Add(lblCommodity)
        grpAccForm.Controls.Add(lblEquity)
        grpAccForm.Controls.Add(lblLName)
        grpAccForm.Controls.Add(lblMName)
        grpAccForm.Controls.Add(lblFirstName)
        grpAccForm.Controls.Add(xtbLastName)
        grpAccForm.Controls.Add(xtbMiddleName)
        grpAccForm.Controls.Add(lblInitials)
        grpAccForm.Controls.Add(cmbInitials)
        grpAccForm.Controls.Add(xtbFirstName)
        grpAccForm.Controls.Add(lblClientName)
        grpAccForm.Controls.Add(btnView)
        grpAccForm.Controls.Add(xtbRefNo)
        grpAccForm.Controls.Add(lblRefNo)
        grpAccForm.Controls.Add(xtbPinCode)
        grpAccForm.Controls.Add(grpStatus)
        grpAccForm.Controls.Add(dtpDate)
        grpAccForm.Controls.Add(Panel1)
        grpAccForm.Controls.Add(lblSelect)
        grpAccForm.Controls.Add(lblMandat)
        grpAccForm.Controls.Add(cmbState)
        grpAccForm.Controls.Add(xtbCity)
        grpAccForm.Controls.Add(xtbAddress3)
        grpAccForm.Controls.Add(xtbAddress2)
        grpAccForm.Controls.Add(xtbAddress1)
        grpAccForm.Controls.Add(xtbFaxNo)
        grpAccForm.Controls.Add(xtbMobNo)
        grpAccForm.Controls.Add(lblPin)
        grpAccForm.Controls.Add(lblState)
        grpAccForm.Controls.Add(lblCity)
        grpAccForm.Controls.Add(lblAddr3)
        grpAccForm.Controls.Add(lblAddr2)
        grpAccForm.Controls.Add(lblAddr1)
        grpAccForm.Controls.Add(lblStatus)
        grpAccForm.Controls.Add(lblDate)
        grpAccForm.Controls.Add(lblFaxNo)
        grpAccForm.Controls.Add(lblMobNo)
        grpAccForm.Controls.Add(xtbPhoneNo3)
        grpAccForm.Controls.Add(xtbPhoneNo2)
        grpAccForm.Controls.Add(xtbPhoneNo1)
        grpAccForm.Controls.Add(xtbSTDCode)
        grpAccForm.Controls.Add(xtbBDECode)
        grpAccForm.Controls.Add(xtbMACode)
        grpAccForm.Controls.Add(xtbRMCode)
        grpAccForm.Controls.Add(xtbEmail)
        grpAccForm.Controls.Add(lblPh3)
        grpAccForm.Controls.Add(lblPh2)
        grpAccForm.Controls.Add(lblPh1)
        grpAccForm.Controls.Add(lblSTDCode)
        grpAccForm.Controls.Add(lblBDE)
        grpAccForm.Controls.Add(lblMA)
        grpAccForm.Controls.Add(lblRM)
        grpAccForm.Controls.Add(lblEmail)
        grpAccForm.Controls.Add(lblAcc)
        grpAccForm.Font = New System.Drawing.Font("Tahoma", 8.25!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        grpAccForm.ForeColor = System.Drawing.SystemColors.WindowText
        grpAccForm.Location = New System.Drawing.Point(6, 6)
        grpAccForm.Name = "grpAccForm"
        grpAccForm.Size = New System.Drawing.Size(858, 520)
        grpAccForm.TabIndex = 0
        grpAccForm.TabStop = False
        '
        'lblAccTypDetails
        '
        lblAccTypDetails.AutoSize = True
        lblAccTypDetails.Font = New System.Drawing.Font("Tahoma", 8.25!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        lblAccTypDetails.Location = New System.Drawing.Point(9, 98)
        lblAccTypDetails.Name = "lblAccTypDetails"
        lblAccTypDetails.Size = New System.Drawing.Size(192, 13)
        lblAccTypDetails.TabIndex = 14
        lblAccTypDetails.Text = "In the name of Partenership firm"
        '
        'xtbPanNo
        '
        xtbPanNo.Alignment = 0
        xtbPanNo.AllowNegative = False
        xtbPanNo.AllowSpaces = True
        xtbPanNo.AllowSplChars = False
        xtbPanNo.Appearance = 0
        xtbPanNo.AssocCtl = ""
        xtbPanNo.BackColor = System.Drawing.Color.FromArgb(CType(191, Byte), CType(227, Byte), CType(247, Byte))
        xtbPanNo.BorderStyle1 = 1
        xtbPanNo.CaseType = xtb.xtb.eCaseType.eUpper
        xtbPanNo.DataType = xtb.xtb.eDataType.eCharacter
        xtbPanNo.DateMask = "dd-MMM-yyyy"
        xtbPanNo.DecimalPlaces = CType(0, Short)
        xtbPanNo.DefaultText = ""
        xtbPanNo.DisabledColor = System.Drawing.Color.FromArgb(CType(221, Byte), CType(221, Byte), CType(221, Byte))
        xtbPanNo.Editable = True
        xtbPanNo.FieldName = "Pan no"
        xtbPanNo.Font = New System.Drawing.Font("Tahoma", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        xtbPanNo.ForeColor = System.Drawing.Color.Gray
        xtbPanNo.GotFocusColor = System.Drawing.Color.FromArgb(CType(192, Byte), CType(255, Byte), CType(255, Byte))
        xtbPanNo.Location = New System.Drawing.Point(115, 119)
        xtbPanNo.LockedColor = System.Drawing.Color.FromArgb(CType(190, Byte), CType(222, Byte), CType(223, Byte))
        xtbPanNo.LockedForeColor = System.Drawing.Color.FromArgb(CType(0, Byte), CType(0, Byte), CType(255, Byte))
        xtbPanNo.LostFocusColor = System.Drawing.Color.FromArgb(CType(220, Byte), CType(240, Byte), CType(255, Byte))
        xtbPanNo.MaintainState = True
        xtbPanNo.MaxLength = 10
        xtbPanNo.MustFillColor = System.Drawing.Color.FromArgb(CType(191, Byte), CType(227, Byte), CType(247, Byte))
        xtbPanNo.Name = "xtbPanNo"
        xtbPanNo.Persist = False
        xtbPanNo.RangeMax = 0
        xtbPanNo.RangeMin = 0
        xtbPanNo.Required = False
        xtbPanNo.SaveData = True
        xtbPanNo.Size = New System.Drawing.Size(150, 21)
        xtbPanNo.TabIndex = 16
        xtbPanNo.TabOnReturnKey = True
        xtbPanNo.Tag = "*"
        xtbPanNo.ValidData = True
        xtbPanNo.ValidKeys = ""
        xtbPanNo.ValidKeysData = Nothing
        '
        'lblPanNo
        '
        lblPanNo.AutoSize = True
        lblPanNo.Font = New System.Drawing.Font("Tahoma", 8.25!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        lblPanNo.Location = New System.Drawing.Point(10, 119)
        lblPanNo.Name = "lblPanNo"
        lblPanNo.Size = New System.Drawing.Size(56, 13)
        lblPanNo.TabIndex = 15
        lblPanNo.Text = "PAN No.*"
        '
        'grpRej
        '
        grpRej.BackColor = System.Drawing.Color.Azure
        grpRej.Controls.Add(chkRejCm)
        grpRej.Controls.Add(chkRejEq)
        grpRej.Font = New System.Drawing.Font("Tahoma", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        grpRej.ForeColor = System.Drawing.SystemColors.WindowText
        grpRej.Location = New System.Drawing.Point(661, 375)
        grpRej.Name = "grpRej"
        grpRej.Size = New System.Drawing.Size(184, 71)
        grpRej.TabIndex = 63
        grpRej.TabStop = False
        grpRej.Text = "Reject"
        grpRej.Visible = False
        '
        'chkRejCm
        '
        chkRejCm.AutoSize = True
        chkRejCm.Location = New System.Drawing.Point(5, 47)
        chkRejCm.Name = "chkRejCm"
        chkRejCm.Size = New System.Drawing.Size(79, 17)
        chkRejCm.TabIndex = 1
        chkRejCm.Text = "Commodity"
        chkRejCm.UseVisualStyleBackColor = True
        '
        'chkRejEq
        '
        chkRejEq.AutoSize = True
        chkRejEq.Font = New System.Drawing.Font("Tahoma", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        chkRejEq.Location = New System.Drawing.Point(5, 23)
        chkRejEq.Name = "chkRejEq"
        chkRejEq.Size = New System.Drawing.Size(56, 17)
        chkRejEq.TabIndex = 0
        chkRejEq.Text = "Equity"
        chkRejEq.UseVisualStyleBackColor = True
        '
        'grpAppr
        '
        grpAppr.BackColor = System.Drawing.Color.Azure
        grpAppr.Controls.Add(chkApprCm)
        grpAppr.Controls.Add(chkApprEq)
        grpAppr.Font = New System.Drawing.Font("Tahoma", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        grpAppr.ForeColor = System.Drawing.SystemColors.WindowText
        grpAppr.Location = New System.Drawing.Point(661, 297)
        grpAppr.Name = "grpAppr"
        grpAppr.Size = New System.Drawing.Size(184, 71)
        grpAppr.TabIndex = 62
        grpAppr.TabStop = False
        grpAppr.Text = "Approve"
        grpAppr.Visible = False
        '
        'chkApprCm
        '
        chkApprCm.AutoSize = True
        chkApprCm.Location = New System.Drawing.Point(5, 47)
        chkApprCm.Name = "chkApprCm"
        chkApprCm.Size = New System.Drawing.Size(79, 17)
        chkApprCm.TabIndex = 1
        chkApprCm.Text = "Commodity"
        chkApprCm.UseVisualStyleBackColor = True
        '
        'chkApprEq
        '
        chkApprEq.AutoSize = True
        chkApprEq.Font = New System.Drawing.Font("Tahoma", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
    End Sub
End Class
End Namespace
