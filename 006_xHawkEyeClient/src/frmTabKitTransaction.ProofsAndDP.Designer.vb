Namespace xHawkEyeClient
Partial Class frmTabKitTransaction
    Inherits System.Windows.Forms.Form

    'NOTE: The following procedure is required by the Windows Form Designer
    'It can be modified using the Windows Form Designer.  
    'Do not modify it using the code editor.
    <System.Diagnostics.DebuggerStepThrough()> _
    Private Sub InitializeComponentPart2()
        '
        'xtbPlcVidIss
        '
        Me.xtbPlcVidIss.Appearance = 0
        Me.xtbPlcVidIss.AssocCtl = ""
        Me.xtbPlcVidIss.BackColor = System.Drawing.Color.FromArgb(CType(CType(191, Byte), Integer), CType(CType(227, Byte), Integer), CType(CType(247, Byte), Integer))
        Me.xtbPlcVidIss.BorderStyle1 = 1
        Me.xtbPlcVidIss.CaseType = xtb.xtb.eCaseType.PropperCase
        Me.xtbPlcVidIss.DataType = xtb.xtb.eDataType.vchar
        Me.xtbPlcVidIss.DateMask = "dd-MMM-yyyy"
        Me.xtbPlcVidIss.DecimalPlaces = CType(0, Short)
        Me.xtbPlcVidIss.DefaultText = "0"
        Me.xtbPlcVidIss.DisabledColor = System.Drawing.Color.FromArgb(CType(CType(221, Byte), Integer), CType(CType(221, Byte), Integer), CType(CType(221, Byte), Integer))
        Me.xtbPlcVidIss.Editable = True
        Me.xtbPlcVidIss.Enabled = False
        Me.xtbPlcVidIss.FieldName = ""
        Me.xtbPlcVidIss.ForeColor = System.Drawing.Color.Gray
        Me.xtbPlcVidIss.GotFocusColor = System.Drawing.Color.FromArgb(CType(CType(192, Byte), Integer), CType(CType(255, Byte), Integer), CType(CType(255, Byte), Integer))
        Me.xtbPlcVidIss.Location = New System.Drawing.Point(387, 34)
        Me.xtbPlcVidIss.LockedColor = System.Drawing.Color.FromArgb(CType(CType(190, Byte), Integer), CType(CType(222, Byte), Integer), CType(CType(223, Byte), Integer))
        Me.xtbPlcVidIss.LockedForeColor = System.Drawing.Color.FromArgb(CType(CType(0, Byte), Integer), CType(CType(0, Byte), Integer), CType(CType(255, Byte), Integer))
        Me.xtbPlcVidIss.LostFocusColor = System.Drawing.Color.FromArgb(CType(CType(220, Byte), Integer), CType(CType(240, Byte), Integer), CType(CType(255, Byte), Integer))
        Me.xtbPlcVidIss.MaintainState = True
        Me.xtbPlcVidIss.MaxLength = 20
        Me.xtbPlcVidIss.MustFillColor = System.Drawing.Color.FromArgb(CType(CType(191, Byte), Integer), CType(CType(227, Byte), Integer), CType(CType(247, Byte), Integer))
        Me.xtbPlcVidIss.Name = "xtbPlcVidIss"
        Me.xtbPlcVidIss.Persist = False
        Me.xtbPlcVidIss.RangeMax = 0.0R
        Me.xtbPlcVidIss.RangeMin = 0.0R
        Me.xtbPlcVidIss.Required = False
        Me.xtbPlcVidIss.SaveData = True
        Me.xtbPlcVidIss.Size = New System.Drawing.Size(123, 21)
        Me.xtbPlcVidIss.TabIndex = 7
        Me.xtbPlcVidIss.TabOnReturnKey = True
        Me.xtbPlcVidIss.Text = "0"
        Me.xtbPlcVidIss.TextAlign = System.Windows.Forms.HorizontalAlignment.Right
        Me.xtbPlcVidIss.ValidData = True
        Me.xtbPlcVidIss.ValidKeys = ""
        Me.xtbPlcVidIss.ValidKeysData = Nothing
        '
        'xtbVoterIDno
        '
        Me.xtbVoterIDno.Alignment = 0
        Me.xtbVoterIDno.AllowNegative = False
        Me.xtbVoterIDno.AllowSpaces = False
        Me.xtbVoterIDno.AllowSplChars = False
        Me.xtbVoterIDno.Appearance = 0
        Me.xtbVoterIDno.AssocCtl = ""
        Me.xtbVoterIDno.BackColor = System.Drawing.Color.FromArgb(CType(CType(191, Byte), Integer), CType(CType(227, Byte), Integer), CType(CType(247, Byte), Integer))
        Me.xtbVoterIDno.BorderStyle1 = 1
        Me.xtbVoterIDno.CaseType = xtb.xtb.eCaseType.UpperCase
        Me.xtbVoterIDno.DataType = xtb.xtb.eDataType.vchar
        Me.xtbVoterIDno.DateMask = "dd-MMM-yyyy"
        Me.xtbVoterIDno.DecimalPlaces = CType(0, Short)
        Me.xtbVoterIDno.DefaultText = "0"
        Me.xtbVoterIDno.DisabledColor = System.Drawing.Color.FromArgb(CType(CType(221, Byte), Integer), CType(CType(221, Byte), Integer), CType(CType(221, Byte), Integer))
        Me.xtbVoterIDno.Editable = True
        Me.xtbVoterIDno.Enabled = False
        Me.xtbVoterIDno.FieldName = ""
        Me.xtbVoterIDno.ForeColor = System.Drawing.Color.Gray
        Me.xtbVoterIDno.GotFocusColor = System.Drawing.Color.FromArgb(CType(CType(192, Byte), Integer), CType(CType(255, Byte), Integer), CType(CType(255, Byte), Integer))
        Me.xtbVoterIDno.Location = New System.Drawing.Point(175, 34)
        Me.xtbVoterIDno.LockedColor = System.Drawing.Color.FromArgb(CType(CType(190, Byte), Integer), CType(CType(222, Byte), Integer), CType(CType(223, Byte), Integer))
        Me.xtbVoterIDno.LockedForeColor = System.Drawing.Color.FromArgb(CType(CType(0, Byte), Integer), CType(CType(0, Byte), Integer), CType(CType(255, Byte), Integer))
        Me.xtbVoterIDno.LostFocusColor = System.Drawing.Color.FromArgb(CType(CType(220, Byte), Integer), CType(CType(240, Byte), Integer), CType(CType(255, Byte), Integer))
        Me.xtbVoterIDno.MaintainState = True
        Me.xtbVoterIDno.MaxLength = 30
        Me.xtbVoterIDno.MustFillColor = System.Drawing.Color.FromArgb(CType(CType(191, Byte), Integer), CType(CType(227, Byte), Integer), CType(CType(247, Byte), Integer))
        Me.xtbVoterIDno.Name = "xtbVoterIDno"
        Me.xtbVoterIDno.Persist = False
        Me.xtbVoterIDno.RangeMax = 0.0R
        Me.xtbVoterIDno.RangeMin = 0.0R
        Me.xtbVoterIDno.Required = False
        Me.xtbVoterIDno.SaveData = True
        Me.xtbVoterIDno.Size = New System.Drawing.Size(123, 21)
        Me.xtbVoterIDno.TabIndex = 5
        Me.xtbVoterIDno.TabOnReturnKey = True
        Me.xtbVoterIDno.Text = "0"
        Me.xtbVoterIDno.TextAlign = System.Windows.Forms.HorizontalAlignment.Right
        Me.xtbVoterIDno.ValidData = True
        Me.xtbVoterIDno.ValidKeys = ""
        Me.xtbVoterIDno.ValidKeysData = Nothing
        '
        'dtpExpDL
        '
        Me.dtpExpDL.CustomFormat = "dd-MMM-yyyy"
        Me.dtpExpDL.Enabled = False
        Me.dtpExpDL.Format = System.Windows.Forms.DateTimePickerFormat.Custom
        Me.dtpExpDL.Location = New System.Drawing.Point(767, 80)
        Me.dtpExpDL.MinDate = New Date(1900, 1, 1, 0, 0, 0, 0)
        Me.dtpExpDL.Name = "dtpExpDL"
        Me.dtpExpDL.Size = New System.Drawing.Size(93, 21)
        Me.dtpExpDL.TabIndex = 27
        Me.dtpExpDL.Value = New Date(1900, 5, 20, 0, 0, 0, 0)
        '
        'dtpIssDL
        '
        Me.dtpIssDL.CustomFormat = "dd-MMM-yyyy"
        Me.dtpIssDL.Enabled = False
        Me.dtpIssDL.Format = System.Windows.Forms.DateTimePickerFormat.Custom
        Me.dtpIssDL.Location = New System.Drawing.Point(596, 80)
        Me.dtpIssDL.MinDate = New Date(1900, 1, 1, 0, 0, 0, 0)
        Me.dtpIssDL.Name = "dtpIssDL"
        Me.dtpIssDL.Size = New System.Drawing.Size(93, 21)
        Me.dtpIssDL.TabIndex = 25
        Me.dtpIssDL.Value = New Date(1900, 5, 20, 0, 0, 0, 0)
        '
        'dtpExpPassport
        '
        Me.dtpExpPassport.CustomFormat = "dd-MMM-yyyy"
        Me.dtpExpPassport.Enabled = False
        Me.dtpExpPassport.Format = System.Windows.Forms.DateTimePickerFormat.Custom
        Me.dtpExpPassport.Location = New System.Drawing.Point(767, 57)
        Me.dtpExpPassport.MinDate = New Date(1900, 1, 1, 0, 0, 0, 0)
        Me.dtpExpPassport.Name = "dtpExpPassport"
        Me.dtpExpPassport.Size = New System.Drawing.Size(93, 21)
        Me.dtpExpPassport.TabIndex = 18
        Me.dtpExpPassport.Value = New Date(1900, 5, 20, 0, 0, 0, 0)
        '
        'dtpIssPassport
        '
        Me.dtpIssPassport.CustomFormat = "dd-MMM-yyyy"
        Me.dtpIssPassport.Enabled = False
        Me.dtpIssPassport.Format = System.Windows.Forms.DateTimePickerFormat.Custom
        Me.dtpIssPassport.Location = New System.Drawing.Point(596, 57)
        Me.dtpIssPassport.MinDate = New Date(1900, 1, 1, 0, 0, 0, 0)
        Me.dtpIssPassport.Name = "dtpIssPassport"
        Me.dtpIssPassport.Size = New System.Drawing.Size(93, 21)
        Me.dtpIssPassport.TabIndex = 16
        Me.dtpIssPassport.Value = New Date(1900, 5, 20, 0, 0, 0, 0)
        '
        'dtpIssueVid
        '
        Me.dtpIssueVid.CustomFormat = "dd-MMM-yyyy"
        Me.dtpIssueVid.Enabled = False
        Me.dtpIssueVid.Format = System.Windows.Forms.DateTimePickerFormat.Custom
        Me.dtpIssueVid.Location = New System.Drawing.Point(596, 34)
        Me.dtpIssueVid.MinDate = New Date(1900, 1, 1, 0, 0, 0, 0)
        Me.dtpIssueVid.Name = "dtpIssueVid"
        Me.dtpIssueVid.Size = New System.Drawing.Size(93, 21)
        Me.dtpIssueVid.TabIndex = 9
        Me.dtpIssueVid.Value = New Date(1900, 5, 20, 0, 0, 0, 0)
        '
        'lblDateOfExpDL
        '
        Me.lblDateOfExpDL.AutoSize = True
        Me.lblDateOfExpDL.Location = New System.Drawing.Point(689, 83)
        Me.lblDateOfExpDL.Name = "lblDateOfExpDL"
        Me.lblDateOfExpDL.Size = New System.Drawing.Size(78, 13)
        Me.lblDateOfExpDL.TabIndex = 26
        Me.lblDateOfExpDL.Text = "Date Of Expiry"
        '
        'lblDateOfIssueDL
        '
        Me.lblDateOfIssueDL.AutoSize = True
        Me.lblDateOfIssueDL.Location = New System.Drawing.Point(519, 83)
        Me.lblDateOfIssueDL.Name = "lblDateOfIssueDL"
        Me.lblDateOfIssueDL.Size = New System.Drawing.Size(74, 13)
        Me.lblDateOfIssueDL.TabIndex = 24
        Me.lblDateOfIssueDL.Text = "Date Of Issue"
        '
        'lblPlaceOfIssueDL
        '
        Me.lblPlaceOfIssueDL.AutoSize = True
        Me.lblPlaceOfIssueDL.Location = New System.Drawing.Point(309, 83)
        Me.lblPlaceOfIssueDL.Name = "lblPlaceOfIssueDL"
        Me.lblPlaceOfIssueDL.Size = New System.Drawing.Size(76, 13)
        Me.lblPlaceOfIssueDL.TabIndex = 22
        Me.lblPlaceOfIssueDL.Text = "Place Of Issue"
        '
        'lblDLno
        '
        Me.lblDLno.AutoSize = True
        Me.lblDLno.Location = New System.Drawing.Point(111, 84)
        Me.lblDLno.Name = "lblDLno"
        Me.lblDLno.Size = New System.Drawing.Size(38, 13)
        Me.lblDLno.TabIndex = 20
        Me.lblDLno.Text = "DL. no"
        '
        'lblDateOfExpiryPass
        '
        Me.lblDateOfExpiryPass.AutoSize = True
        Me.lblDateOfExpiryPass.Location = New System.Drawing.Point(689, 60)
        Me.lblDateOfExpiryPass.Name = "lblDateOfExpiryPass"
        Me.lblDateOfExpiryPass.Size = New System.Drawing.Size(78, 13)
        Me.lblDateOfExpiryPass.TabIndex = 17
        Me.lblDateOfExpiryPass.Text = "Date Of Expiry"
        '
        'lblDateOfIssuePass
        '
        Me.lblDateOfIssuePass.AutoSize = True
        Me.lblDateOfIssuePass.Location = New System.Drawing.Point(519, 60)
        Me.lblDateOfIssuePass.Name = "lblDateOfIssuePass"
        Me.lblDateOfIssuePass.Size = New System.Drawing.Size(74, 13)
        Me.lblDateOfIssuePass.TabIndex = 15
        Me.lblDateOfIssuePass.Text = "Date Of Issue"
        '
        'lblPlaceOfIssuePass
        '
        Me.lblPlaceOfIssuePass.AutoSize = True
        Me.lblPlaceOfIssuePass.Location = New System.Drawing.Point(308, 60)
        Me.lblPlaceOfIssuePass.Name = "lblPlaceOfIssuePass"
        Me.lblPlaceOfIssuePass.Size = New System.Drawing.Size(76, 13)
        Me.lblPlaceOfIssuePass.TabIndex = 13
        Me.lblPlaceOfIssuePass.Text = "Place Of Issue"
        '
        'lblPassportNo
        '
        Me.lblPassportNo.AutoSize = True
        Me.lblPassportNo.Location = New System.Drawing.Point(111, 60)
        Me.lblPassportNo.Name = "lblPassportNo"
        Me.lblPassportNo.Size = New System.Drawing.Size(68, 13)
        Me.lblPassportNo.TabIndex = 11
        Me.lblPassportNo.Text = "Passport no."
        '
        'lblDateOfIssueVC
        '
        Me.lblDateOfIssueVC.AutoSize = True
        Me.lblDateOfIssueVC.Location = New System.Drawing.Point(520, 37)
        Me.lblDateOfIssueVC.Name = "lblDateOfIssueVC"
        Me.lblDateOfIssueVC.Size = New System.Drawing.Size(74, 13)
        Me.lblDateOfIssueVC.TabIndex = 8
        Me.lblDateOfIssueVC.Text = "Date Of Issue"
        '
        'lblPlaceOfIssue
        '
        Me.lblPlaceOfIssue.AutoSize = True
        Me.lblPlaceOfIssue.Location = New System.Drawing.Point(308, 37)
        Me.lblPlaceOfIssue.Name = "lblPlaceOfIssue"
        Me.lblPlaceOfIssue.Size = New System.Drawing.Size(76, 13)
        Me.lblPlaceOfIssue.TabIndex = 6
        Me.lblPlaceOfIssue.Text = "Place Of Issue"
        '
        'lblVoterIdNo
        '
        Me.lblVoterIdNo.AutoSize = True
        Me.lblVoterIdNo.Location = New System.Drawing.Point(111, 37)
        Me.lblVoterIdNo.Name = "lblVoterIdNo"
        Me.lblVoterIdNo.Size = New System.Drawing.Size(63, 13)
        Me.lblVoterIdNo.TabIndex = 4
        Me.lblVoterIdNo.Text = "Voter ID No"
        '
        'chkDrivingLicence
        '
        Me.chkDrivingLicence.AutoSize = True
        Me.chkDrivingLicence.Font = New System.Drawing.Font("Tahoma", 8.25!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.chkDrivingLicence.Location = New System.Drawing.Point(3, 82)
        Me.chkDrivingLicence.Name = "chkDrivingLicence"
        Me.chkDrivingLicence.Size = New System.Drawing.Size(111, 17)
        Me.chkDrivingLicence.TabIndex = 19
        Me.chkDrivingLicence.Text = "Driving Licence"
        Me.chkDrivingLicence.UseVisualStyleBackColor = True
        '
        'chkPassport
        '
        Me.chkPassport.AutoSize = True
        Me.chkPassport.Font = New System.Drawing.Font("Tahoma", 8.25!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.chkPassport.Location = New System.Drawing.Point(4, 59)
        Me.chkPassport.Name = "chkPassport"
        Me.chkPassport.Size = New System.Drawing.Size(76, 17)
        Me.chkPassport.TabIndex = 10
        Me.chkPassport.Text = "Passport"
        Me.chkPassport.UseVisualStyleBackColor = True
        '
        'chkVoterID
        '
        Me.chkVoterID.AutoSize = True
        Me.chkVoterID.Font = New System.Drawing.Font("Tahoma", 8.25!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.chkVoterID.Location = New System.Drawing.Point(3, 36)
        Me.chkVoterID.Name = "chkVoterID"
        Me.chkVoterID.Size = New System.Drawing.Size(102, 17)
        Me.chkVoterID.TabIndex = 3
        Me.chkVoterID.Text = "Voter ID Card"
        Me.chkVoterID.UseVisualStyleBackColor = True
        '
        'btnPrevious
        '
        Me.btnPrevious.Location = New System.Drawing.Point(781, 418)
        Me.btnPrevious.Name = "btnPrevious"
        Me.btnPrevious.Size = New System.Drawing.Size(75, 23)
        Me.btnPrevious.TabIndex = 35
        Me.btnPrevious.Text = "Previous"
        Me.btnPrevious.UseVisualStyleBackColor = True
        '
        'lblCriteriaForRejection
        '
        Me.lblCriteriaForRejection.AutoSize = True
        Me.lblCriteriaForRejection.Location = New System.Drawing.Point(529, 341)
        Me.lblCriteriaForRejection.Name = "lblCriteriaForRejection"
        Me.lblCriteriaForRejection.Size = New System.Drawing.Size(109, 13)
        Me.lblCriteriaForRejection.TabIndex = 33
        Me.lblCriteriaForRejection.Text = "Criteria For Rejection"
        Me.lblCriteriaForRejection.Visible = False
        '
        'chklstReject
        '
        Me.chklstReject.BackColor = System.Drawing.Color.Azure
        Me.chklstReject.CheckOnClick = True
        Me.chklstReject.FormattingEnabled = True
        Me.chklstReject.Location = New System.Drawing.Point(528, 357)
        Me.chklstReject.Name = "chklstReject"
        Me.chklstReject.Size = New System.Drawing.Size(232, 84)
        Me.chklstReject.TabIndex = 34
        Me.chklstReject.Visible = False
        '
        'chkHUF
        '
        Me.chkHUF.AutoSize = True
        Me.chkHUF.Font = New System.Drawing.Font("Tahoma", 8.25!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.chkHUF.Location = New System.Drawing.Point(9, 322)
        Me.chkHUF.Name = "chkHUF"
        Me.chkHUF.Size = New System.Drawing.Size(219, 17)
        Me.chkHUF.TabIndex = 21
        Me.chkHUF.Text = "Annexure-5(Duly signed by Karta)"
        Me.chkHUF.UseVisualStyleBackColor = True
        Me.chkHUF.Visible = False
        '
        'chkPartner
        '
        Me.chkPartner.AutoSize = True
        Me.chkPartner.Font = New System.Drawing.Font("Tahoma", 8.25!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.chkPartner.Location = New System.Drawing.Point(9, 306)
        Me.chkPartner.Name = "chkPartner"
        Me.chkPartner.Size = New System.Drawing.Size(226, 17)
        Me.chkPartner.TabIndex = 20
        Me.chkPartner.Text = "Original Notarized Partnership deed"
        Me.chkPartner.UseVisualStyleBackColor = True
        Me.chkPartner.Visible = False
        '
        'chkResolution
        '
        Me.chkResolution.AutoSize = True
        Me.chkResolution.Font = New System.Drawing.Font("Tahoma", 8.25!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.chkResolution.Location = New System.Drawing.Point(9, 433)
        Me.chkResolution.Name = "chkResolution"
        Me.chkResolution.Size = New System.Drawing.Size(506, 17)
        Me.chkResolution.TabIndex = 30
        Me.chkResolution.Text = "Board Resolution to be obtained on pre-printed letter-head of company(Annexure-4)" & _
            ""
        Me.chkResolution.UseVisualStyleBackColor = True
        Me.chkResolution.Visible = False
        '
        'chkList
        '
        Me.chkList.AutoSize = True
        Me.chkList.Font = New System.Drawing.Font("Tahoma", 8.25!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.chkList.Location = New System.Drawing.Point(9, 417)
        Me.chkList.Name = "chkList"
        Me.chkList.Size = New System.Drawing.Size(392, 17)
        Me.chkList.TabIndex = 29
        Me.chkList.Text = "List of directors obtained on pre-printed letter-head of company "
        Me.chkList.UseVisualStyleBackColor = True
        Me.chkList.Visible = False
        '
        'chkNetworth
        '
        Me.chkNetworth.AutoSize = True
        Me.chkNetworth.Font = New System.Drawing.Font("Tahoma", 8.25!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.chkNetworth.Location = New System.Drawing.Point(9, 401)
        Me.chkNetworth.Name = "chkNetworth"
        Me.chkNetworth.Size = New System.Drawing.Size(235, 17)
        Me.chkNetworth.TabIndex = 28
        Me.chkNetworth.Text = "Networth Certificate(Attested by CA)"
        Me.chkNetworth.UseVisualStyleBackColor = True
        Me.chkNetworth.Visible = False
        '
        'chkShareHolders
        '
        Me.chkShareHolders.AutoSize = True
        Me.chkShareHolders.Font = New System.Drawing.Font("Tahoma", 8.25!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.chkShareHolders.Location = New System.Drawing.Point(9, 385)
        Me.chkShareHolders.Name = "chkShareHolders"
        Me.chkShareHolders.Size = New System.Drawing.Size(291, 17)
        Me.chkShareHolders.TabIndex = 27
        Me.chkShareHolders.Text = "Shareholders list having more than 5% holding"
        Me.chkShareHolders.UseVisualStyleBackColor = True
        Me.chkShareHolders.Visible = False
        '
        'chkAnnualRpt
        '
        Me.chkAnnualRpt.AutoSize = True
        Me.chkAnnualRpt.Font = New System.Drawing.Font("Tahoma", 8.25!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.chkAnnualRpt.Location = New System.Drawing.Point(9, 369)
        Me.chkAnnualRpt.Name = "chkAnnualRpt"
        Me.chkAnnualRpt.Size = New System.Drawing.Size(259, 17)
        Me.chkAnnualRpt.TabIndex = 26
        Me.chkAnnualRpt.Text = "Last 2 years annual report verified by CA "
        Me.chkAnnualRpt.UseVisualStyleBackColor = True
        Me.chkAnnualRpt.Visible = False
        '
        'chkForm32
        '
        Me.chkForm32.AutoSize = True
        Me.chkForm32.Font = New System.Drawing.Font("Tahoma", 8.25!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.chkForm32.Location = New System.Drawing.Point(9, 353)
        Me.chkForm32.Name = "chkForm32"
        Me.chkForm32.Size = New System.Drawing.Size(199, 17)
        Me.chkForm32.TabIndex = 25
        Me.chkForm32.Text = "Form 32 (As submitted in ROC)"
        Me.chkForm32.UseVisualStyleBackColor = True
        Me.chkForm32.Visible = False
        '
        'chkMemo
        '
        Me.chkMemo.AutoSize = True
        Me.chkMemo.Font = New System.Drawing.Font("Tahoma", 8.25!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.chkMemo.Location = New System.Drawing.Point(9, 338)
        Me.chkMemo.Name = "chkMemo"
        Me.chkMemo.Size = New System.Drawing.Size(288, 17)
        Me.chkMemo.TabIndex = 24
        Me.chkMemo.Text = "Certified Memorandum &  articles of association"
        Me.chkMemo.UseVisualStyleBackColor = True
        Me.chkMemo.Visible = False
        '
        'lblCompCorp
        '
        Me.lblCompCorp.AutoSize = True
        Me.lblCompCorp.Font = New System.Drawing.Font("Tahoma", 8.25!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.lblCompCorp.Location = New System.Drawing.Point(3, 3)
        Me.lblCompCorp.Name = "lblCompCorp"
        Me.lblCompCorp.Size = New System.Drawing.Size(311, 13)
        Me.lblCompCorp.TabIndex = 1
        Me.lblCompCorp.Text = "Details as required by Directors/Authorised Signatory"
        Me.lblCompCorp.Visible = False
        '
        'xtbCDSL
        '
        Me.xtbCDSL.Alignment = 0
        Me.xtbCDSL.AllowNegative = False
        Me.xtbCDSL.AllowSpaces = False
        Me.xtbCDSL.AllowSplChars = False
        Me.xtbCDSL.Appearance = 0
        Me.xtbCDSL.AssocCtl = ""
        Me.xtbCDSL.BackColor = System.Drawing.Color.FromArgb(CType(CType(191, Byte), Integer), CType(CType(227, Byte), Integer), CType(CType(247, Byte), Integer))
        Me.xtbCDSL.BorderStyle1 = 1
        Me.xtbCDSL.CaseType = xtb.xtb.eCaseType.UpperCase
        Me.xtbCDSL.DataType = xtb.xtb.eDataType.Numeric
        Me.xtbCDSL.DateMask = "dd-MMM-yyyy"
        Me.xtbCDSL.DecimalPlaces = CType(0, Short)
        Me.xtbCDSL.DefaultText = ""
        Me.xtbCDSL.DisabledColor = System.Drawing.Color.FromArgb(CType(CType(221, Byte), Integer), CType(CType(221, Byte), Integer), CType(CType(221, Byte), Integer))
        Me.xtbCDSL.Editable = True
        Me.xtbCDSL.Enabled = False
        Me.xtbCDSL.FieldName = ""
        Me.xtbCDSL.ForeColor = System.Drawing.Color.Gray
        Me.xtbCDSL.GotFocusColor = System.Drawing.Color.FromArgb(CType(CType(192, Byte), Integer), CType(CType(255, Byte), Integer), CType(CType(255, Byte), Integer))
        Me.xtbCDSL.Location = New System.Drawing.Point(589, 168)
        Me.xtbCDSL.LockedColor = System.Drawing.Color.FromArgb(CType(CType(190, Byte), Integer), CType(CType(222, Byte), Integer), CType(CType(223, Byte), Integer))
        Me.xtbCDSL.LockedForeColor = System.Drawing.Color.FromArgb(CType(CType(0, Byte), Integer), CType(CType(0, Byte), Integer), CType(CType(255, Byte), Integer))
        Me.xtbCDSL.LostFocusColor = System.Drawing.Color.FromArgb(CType(CType(220, Byte), Integer), CType(CType(240, Byte), Integer), CType(CType(255, Byte), Integer))
        Me.xtbCDSL.MaintainState = True
        Me.xtbCDSL.MaxLength = 16
        Me.xtbCDSL.MustFillColor = System.Drawing.Color.FromArgb(CType(CType(191, Byte), Integer), CType(CType(227, Byte), Integer), CType(CType(247, Byte), Integer))
        Me.xtbCDSL.Name = "xtbCDSL"
        Me.xtbCDSL.Persist = False
        Me.xtbCDSL.RangeMax = 0.0R
        Me.xtbCDSL.RangeMin = 0.0R
        Me.xtbCDSL.Required = False
        Me.xtbCDSL.SaveData = True
        Me.xtbCDSL.Size = New System.Drawing.Size(123, 21)
        Me.xtbCDSL.TabIndex = 16
        Me.xtbCDSL.TabOnReturnKey = True
        Me.xtbCDSL.TextAlign = System.Windows.Forms.HorizontalAlignment.Right
        Me.xtbCDSL.ValidData = True
        Me.xtbCDSL.ValidKeys = ""
        Me.xtbCDSL.ValidKeysData = Nothing
        '
        'xtbDPID
        '
        Me.xtbDPID.Alignment = 0
        Me.xtbDPID.AllowNegative = False
        Me.xtbDPID.AllowSpaces = False
        Me.xtbDPID.AllowSplChars = False
        Me.xtbDPID.Appearance = 0
        Me.xtbDPID.AssocCtl = ""
        Me.xtbDPID.BackColor = System.Drawing.Color.FromArgb(CType(CType(191, Byte), Integer), CType(CType(227, Byte), Integer), CType(CType(247, Byte), Integer))
        Me.xtbDPID.BorderStyle1 = 1
        Me.xtbDPID.CaseType = xtb.xtb.eCaseType.UpperCase
        Me.xtbDPID.DataType = xtb.xtb.eDataType.vchar
        Me.xtbDPID.DateMask = "dd-MMM-yyyy"
        Me.xtbDPID.DecimalPlaces = CType(0, Short)
        Me.xtbDPID.DefaultText = ""
        Me.xtbDPID.DisabledColor = System.Drawing.Color.FromArgb(CType(CType(221, Byte), Integer), CType(CType(221, Byte), Integer), CType(CType(221, Byte), Integer))
        Me.xtbDPID.Editable = True
        Me.xtbDPID.Enabled = False
        Me.xtbDPID.FieldName = ""
        Me.xtbDPID.ForeColor = System.Drawing.Color.Gray
        Me.xtbDPID.GotFocusColor = System.Drawing.Color.FromArgb(CType(CType(192, Byte), Integer), CType(CType(255, Byte), Integer), CType(CType(255, Byte), Integer))
        Me.xtbDPID.Location = New System.Drawing.Point(388, 168)
        Me.xtbDPID.LockedColor = System.Drawing.Color.FromArgb(CType(CType(190, Byte), Integer), CType(CType(222, Byte), Integer), CType(CType(223, Byte), Integer))
        Me.xtbDPID.LockedForeColor = System.Drawing.Color.FromArgb(CType(CType(0, Byte), Integer), CType(CType(0, Byte), Integer), CType(CType(255, Byte), Integer))
        Me.xtbDPID.LostFocusColor = System.Drawing.Color.FromArgb(CType(CType(220, Byte), Integer), CType(CType(240, Byte), Integer), CType(CType(255, Byte), Integer))
        Me.xtbDPID.MaintainState = True
        Me.xtbDPID.MaxLength = 8
        Me.xtbDPID.MustFillColor = System.Drawing.Color.FromArgb(CType(CType(191, Byte), Integer), CType(CType(227, Byte), Integer), CType(CType(247, Byte), Integer))
        Me.xtbDPID.Name = "xtbDPID"
        Me.xtbDPID.Persist = False
        Me.xtbDPID.RangeMax = 0.0R
        Me.xtbDPID.RangeMin = 0.0R
        Me.xtbDPID.Required = False
        Me.xtbDPID.SaveData = True
        Me.xtbDPID.Size = New System.Drawing.Size(123, 21)
        Me.xtbDPID.TabIndex = 14
        Me.xtbDPID.TabOnReturnKey = True
        Me.xtbDPID.TextAlign = System.Windows.Forms.HorizontalAlignment.Right
        Me.xtbDPID.ValidData = True
        Me.xtbDPID.ValidKeys = ""
        Me.xtbDPID.ValidKeysData = Nothing
        '
        'xtbClientID
        '
        Me.xtbClientID.Alignment = 0
        Me.xtbClientID.AllowNegative = False
        Me.xtbClientID.AllowSpaces = False
        Me.xtbClientID.AllowSplChars = False
        Me.xtbClientID.Appearance = 0
        Me.xtbClientID.AssocCtl = ""
        Me.xtbClientID.BackColor = System.Drawing.Color.FromArgb(CType(CType(191, Byte), Integer), CType(CType(227, Byte), Integer), CType(CType(247, Byte), Integer))
        Me.xtbClientID.BorderStyle1 = 1
        Me.xtbClientID.CaseType = xtb.xtb.eCaseType.UpperCase
        Me.xtbClientID.DataType = xtb.xtb.eDataType.Numeric
        Me.xtbClientID.DateMask = "dd-MMM-yyyy"
        Me.xtbClientID.DecimalPlaces = CType(0, Short)
        Me.xtbClientID.DefaultText = ""
        Me.xtbClientID.DisabledColor = System.Drawing.Color.FromArgb(CType(CType(221, Byte), Integer), CType(CType(221, Byte), Integer), CType(CType(221, Byte), Integer))
        Me.xtbClientID.Editable = True
        Me.xtbClientID.Enabled = False
        Me.xtbClientID.FieldName = ""
        Me.xtbClientID.ForeColor = System.Drawing.Color.Gray
        Me.xtbClientID.GotFocusColor = System.Drawing.Color.FromArgb(CType(CType(192, Byte), Integer), CType(CType(255, Byte), Integer), CType(CType(255, Byte), Integer))
        Me.xtbClientID.Location = New System.Drawing.Point(222, 168)
        Me.xtbClientID.LockedColor = System.Drawing.Color.FromArgb(CType(CType(190, Byte), Integer), CType(CType(222, Byte), Integer), CType(CType(223, Byte), Integer))
        Me.xtbClientID.LockedForeColor = System.Drawing.Color.FromArgb(CType(CType(0, Byte), Integer), CType(CType(0, Byte), Integer), CType(CType(255, Byte), Integer))
        Me.xtbClientID.LostFocusColor = System.Drawing.Color.FromArgb(CType(CType(220, Byte), Integer), CType(CType(240, Byte), Integer), CType(CType(255, Byte), Integer))
        Me.xtbClientID.MaintainState = True
        Me.xtbClientID.MaxLength = 8
        Me.xtbClientID.MustFillColor = System.Drawing.Color.FromArgb(CType(CType(191, Byte), Integer), CType(CType(227, Byte), Integer), CType(CType(247, Byte), Integer))
        Me.xtbClientID.Name = "xtbClientID"
        Me.xtbClientID.Persist = False
        Me.xtbClientID.RangeMax = 0.0R
        Me.xtbClientID.RangeMin = 0.0R
        Me.xtbClientID.Required = False
        Me.xtbClientID.SaveData = True
        Me.xtbClientID.Size = New System.Drawing.Size(123, 21)
        Me.xtbClientID.TabIndex = 12
        Me.xtbClientID.TabOnReturnKey = True
        Me.xtbClientID.TextAlign = System.Windows.Forms.HorizontalAlignment.Right
        Me.xtbClientID.ValidData = True
        Me.xtbClientID.ValidKeys = ""
        Me.xtbClientID.ValidKeysData = Nothing
        '
        'lblDetails
        '
        Me.lblDetails.AutoSize = True
        Me.lblDetails.Font = New System.Drawing.Font("Tahoma", 8.25!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.lblDetails.Location = New System.Drawing.Point(6, 276)
        Me.lblDetails.Name = "lblDetails"
        Me.lblDetails.Size = New System.Drawing.Size(419, 13)
        Me.lblDetails.TabIndex = 18
        Me.lblDetails.Text = "*Mandatory details are required for Proprietorship Account(Annexure-2)"
        Me.lblDetails.Visible = False
        '
        'chkCDSL
        '
        Me.chkCDSL.AutoSize = True
        Me.chkCDSL.Enabled = False
        Me.chkCDSL.Location = New System.Drawing.Point(523, 169)
        Me.chkCDSL.Name = "chkCDSL"
        Me.chkCDSL.Size = New System.Drawing.Size(51, 17)
        Me.chkCDSL.TabIndex = 15
        Me.chkCDSL.Text = "CDSL"
        Me.chkCDSL.UseVisualStyleBackColor = True
        '
        'lblDPID
        '
        Me.lblDPID.AutoSize = True
        Me.lblDPID.Location = New System.Drawing.Point(351, 171)
        Me.lblDPID.Name = "lblDPID"
        Me.lblDPID.Size = New System.Drawing.Size(34, 13)
        Me.lblDPID.TabIndex = 13
        Me.lblDPID.Text = "DP ID"
        '
        'lblClentID
        '
        Me.lblClentID.AutoSize = True
        Me.lblClentID.Location = New System.Drawing.Point(172, 171)
        Me.lblClentID.Name = "lblClentID"
        Me.lblClentID.Size = New System.Drawing.Size(48, 13)
        Me.lblClentID.TabIndex = 11
        Me.lblClentID.Text = "Client ID"
        '
        'chkNSDL
        '
        Me.chkNSDL.AutoSize = True
        Me.chkNSDL.Enabled = False
        Me.chkNSDL.Location = New System.Drawing.Point(116, 169)
        Me.chkNSDL.Name = "chkNSDL"
        Me.chkNSDL.Size = New System.Drawing.Size(51, 17)
        Me.chkNSDL.TabIndex = 10
        Me.chkNSDL.Text = "NSDL"
        Me.chkNSDL.UseVisualStyleBackColor = True
        '
        'radDpHldgStmnt
        '
        Me.radDpHldgStmnt.AutoSize = True
        Me.radDpHldgStmnt.Enabled = False
        Me.radDpHldgStmnt.Font = New System.Drawing.Font("Tahoma", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.radDpHldgStmnt.Location = New System.Drawing.Point(568, 147)
        Me.radDpHldgStmnt.Name = "radDpHldgStmnt"
        Me.radDpHldgStmnt.Size = New System.Drawing.Size(213, 17)
        Me.radDpHldgStmnt.TabIndex = 9
        Me.radDpHldgStmnt.Text = "Valid DP Holding/Transaction statement"
        Me.radDpHldgStmnt.UseVisualStyleBackColor = True
        '
        'radDPSlip
        '
        Me.radDPSlip.AutoSize = True
        Me.radDPSlip.Enabled = False
        Me.radDPSlip.Font = New System.Drawing.Font("Tahoma", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.radDPSlip.Location = New System.Drawing.Point(373, 148)
        Me.radDPSlip.Name = "radDPSlip"
        Me.radDPSlip.Size = New System.Drawing.Size(196, 17)
        Me.radDPSlip.TabIndex = 8
        Me.radDPSlip.Text = "DP Slip with Client name pre-printed"
        Me.radDPSlip.UseVisualStyleBackColor = True
        '
        'radClientMaster
        '
        Me.radClientMaster.AutoSize = True
        Me.radClientMaster.Checked = True
        Me.radClientMaster.Enabled = False
        Me.radClientMaster.Font = New System.Drawing.Font("Tahoma", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.radClientMaster.Location = New System.Drawing.Point(179, 147)
        Me.radClientMaster.Name = "radClientMaster"
        Me.radClientMaster.Size = New System.Drawing.Size(195, 17)
        Me.radClientMaster.TabIndex = 7
        Me.radClientMaster.TabStop = True
        Me.radClientMaster.Text = "Copy of Client Master Issued by DP"
        Me.radClientMaster.UseVisualStyleBackColor = True
        '
        'chkDeclaration
        '
        Me.chkDeclaration.AutoSize = True
        Me.chkDeclaration.Font = New System.Drawing.Font("Tahoma", 8.25!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.chkDeclaration.Location = New System.Drawing.Point(9, 290)
        Me.chkDeclaration.Name = "chkDeclaration"
        Me.chkDeclaration.Size = New System.Drawing.Size(464, 17)
        Me.chkDeclaration.TabIndex = 19
        Me.chkDeclaration.Text = "Declaration letter by firm on pre-printed letter head duly stamped and signed"
        Me.chkDeclaration.UseVisualStyleBackColor = True
        Me.chkDeclaration.Visible = False
        '
        'chkDPproof
        '
        Me.chkDPproof.AutoSize = True
        Me.chkDPproof.Font = New System.Drawing.Font("Tahoma", 8.25!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.chkDPproof.Location = New System.Drawing.Point(85, 149)
        Me.chkDPproof.Name = "chkDPproof"
        Me.chkDPproof.Size = New System.Drawing.Size(74, 17)
        Me.chkDPproof.TabIndex = 6
        Me.chkDPproof.Text = "DP Proof"
        Me.chkDPproof.UseVisualStyleBackColor = True
        '
        'LblAccountType
        '
        Me.LblAccountType.AutoSize = True
        Me.LblAccountType.Font = New System.Drawing.Font("Tahoma", 9.0!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.LblAccountType.ForeColor = System.Drawing.Color.DarkRed
        Me.LblAccountType.Location = New System.Drawing.Point(9, 0)
        Me.LblAccountType.Name = "LblAccountType"
        Me.LblAccountType.Size = New System.Drawing.Size(0, 14)
        Me.LblAccountType.TabIndex = 0
        '
        'tbcpClientDetails
        '
        Me.tbcpClientDetails.BackColor = System.Drawing.Color.Azure
        Me.tbcpClientDetails.Controls.Add(Me.btnTab)
        Me.tbcpClientDetails.Controls.Add(Me.grpAccForm)
        Me.tbcpClientDetails.Location = New System.Drawing.Point(4, 22)
        Me.tbcpClientDetails.Name = "tbcpClientDetails"
        Me.tbcpClientDetails.Padding = New System.Windows.Forms.Padding(3)
        Me.tbcpClientDetails.Size = New System.Drawing.Size(870, 601)
        Me.tbcpClientDetails.TabIndex = 0
        Me.tbcpClientDetails.Text = "Client Details"
        Me.tbcpClientDetails.UseVisualStyleBackColor = True
        '
        'btnTab
        '
        Me.btnTab.Location = New System.Drawing.Point(779, 553)
        Me.btnTab.Name = "btnTab"
        Me.btnTab.Size = New System.Drawing.Size(75, 23)
        Me.btnTab.TabIndex = 1
        Me.btnTab.Text = "Next"
        Me.btnTab.UseVisualStyleBackColor = True
        '
        'grpAccForm
        '
        Me.grpAccForm.BackColor = System.Drawing.Color.Azure
        Me.grpAccForm.Controls.Add(Me.lblRNM)
        Me.grpAccForm.Controls.Add(Me.lblRMName)
        Me.grpAccForm.Controls.Add(Me.xtbClientCode)
        Me.grpAccForm.Controls.Add(Me.xtbEKitNo)
        Me.grpAccForm.Controls.Add(Me.xtbCKitNo)
        Me.grpAccForm.Controls.Add(Me.xtbDKitNo)
        Me.grpAccForm.Controls.Add(Me.xtbPanNo)
        Me.grpAccForm.Controls.Add(Me.cmbInitials)
        Me.grpAccForm.Controls.Add(Me.xtbFirstName)
        Me.grpAccForm.Controls.Add(Me.xtbMiddleName)
        Me.grpAccForm.Controls.Add(Me.xtbLastName)
        Me.grpAccForm.Controls.Add(Me.xtbEmail)
        Me.grpAccForm.Controls.Add(Me.cmbRMCodes)
        Me.grpAccForm.Controls.Add(Me.xtbMACode)
        Me.grpAccForm.Controls.Add(Me.xtbBDECode)
        Me.grpAccForm.Controls.Add(Me.xtbSTDCode)
        Me.grpAccForm.Controls.Add(Me.xtbPhoneNo1)
        Me.grpAccForm.Controls.Add(Me.xtbPhoneNo2)
        Me.grpAccForm.Controls.Add(Me.xtbPhoneNo3)
        Me.grpAccForm.Controls.Add(Me.xtbMobNo)
        Me.grpAccForm.Controls.Add(Me.xtbFaxNo)
        Me.grpAccForm.Controls.Add(Me.dtpDate)
        Me.grpAccForm.Controls.Add(Me.xtbAddress1)
        Me.grpAccForm.Controls.Add(Me.xtbAddress2)
        Me.grpAccForm.Controls.Add(Me.xtbAddress3)
        Me.grpAccForm.Controls.Add(Me.xtbCity)
        Me.grpAccForm.Controls.Add(Me.cmbState)
        Me.grpAccForm.Controls.Add(Me.xtbPinCode)
        Me.grpAccForm.Controls.Add(Me.grpExch)
        Me.grpAccForm.Controls.Add(Me.GroupBox1)
        Me.grpAccForm.Controls.Add(Me.Panel1)
        Me.grpAccForm.Controls.Add(Me.chkLAS)
        Me.grpAccForm.Controls.Add(Me.chkDP)
        Me.grpAccForm.Controls.Add(Me.chkfamily)
        Me.grpAccForm.Controls.Add(Me.lblCCode)
        Me.grpAccForm.Controls.Add(Me.lblLName)
        Me.grpAccForm.Controls.Add(Me.lblMName)
        Me.grpAccForm.Controls.Add(Me.lblFirstName)
        Me.grpAccForm.Controls.Add(Me.lblInitals)
        Me.grpAccForm.Controls.Add(Me.lblDKitNo)
        Me.grpAccForm.Controls.Add(Me.lblCkitNo)
        Me.grpAccForm.Controls.Add(Me.lblExchng)
        Me.grpAccForm.Controls.Add(Me.lblAccTypeDetails)
        Me.grpAccForm.Controls.Add(Me.lblSelect)
        Me.grpAccForm.Controls.Add(Me.lblMandat)
        Me.grpAccForm.Controls.Add(Me.lblPin)
        Me.grpAccForm.Controls.Add(Me.lblState)
        Me.grpAccForm.Controls.Add(Me.lblCity)
        Me.grpAccForm.Controls.Add(Me.lblAddr3)
        Me.grpAccForm.Controls.Add(Me.lblAddr2)
        Me.grpAccForm.Controls.Add(Me.lblAddr1)
        Me.grpAccForm.Controls.Add(Me.lblStatus)
        Me.grpAccForm.Controls.Add(Me.lblDate)
        Me.grpAccForm.Controls.Add(Me.lblFaxNo)
        Me.grpAccForm.Controls.Add(Me.lblMobNo)
        Me.grpAccForm.Controls.Add(Me.lblPh3)
        Me.grpAccForm.Controls.Add(Me.lblPh2)
        Me.grpAccForm.Controls.Add(Me.lblPh1)
        Me.grpAccForm.Controls.Add(Me.lblSTDCode)
        Me.grpAccForm.Controls.Add(Me.lblPanNo)
        Me.grpAccForm.Controls.Add(Me.lblBDE)
        Me.grpAccForm.Controls.Add(Me.lblMA)
        Me.grpAccForm.Controls.Add(Me.lblRM)
        Me.grpAccForm.Controls.Add(Me.lblEmail)
        Me.grpAccForm.Controls.Add(Me.lblClientName)
        Me.grpAccForm.Controls.Add(Me.lblEKitNo)
        Me.grpAccForm.Controls.Add(Me.lblAcc)
        Me.grpAccForm.Font = New System.Drawing.Font("Tahoma", 9.0!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.grpAccForm.ForeColor = System.Drawing.SystemColors.WindowText
        Me.grpAccForm.Location = New System.Drawing.Point(6, 6)
        Me.grpAccForm.Name = "grpAccForm"
        Me.grpAccForm.Size = New System.Drawing.Size(815, 530)
        Me.grpAccForm.TabIndex = 0
        Me.grpAccForm.TabStop = False
        '
        'lblRNM
        '
        Me.lblRNM.AutoSize = True
        Me.lblRNM.Font = New System.Drawing.Font("Tahoma", 8.25!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.lblRNM.Location = New System.Drawing.Point(100, 350)
        Me.lblRNM.Name = "lblRNM"
        Me.lblRNM.Size = New System.Drawing.Size(0, 13)
        Me.lblRNM.TabIndex = 30
        '
        'lblRMName
        '
        Me.lblRMName.Location = New System.Drawing.Point(8, 350)
        Me.lblRMName.Name = "lblRMName"
        Me.lblRMName.Size = New System.Drawing.Size(76, 28)
        Me.lblRMName.TabIndex = 29
        Me.lblRMName.Text = "Advisor Name(RM):"
        '
        'xtbClientCode
        '
        Me.xtbClientCode.Alignment = 0
        Me.xtbClientCode.AllowNegative = False
        Me.xtbClientCode.AllowSpaces = False
        Me.xtbClientCode.AllowSplChars = False
        Me.xtbClientCode.Appearance = 0
        Me.xtbClientCode.AssocCtl = ""
        Me.xtbClientCode.BackColor = System.Drawing.Color.FromArgb(CType(CType(191, Byte), Integer), CType(CType(227, Byte), Integer), CType(CType(247, Byte), Integer))
        Me.xtbClientCode.BorderStyle1 = 1
        Me.xtbClientCode.CaseType = xtb.xtb.eCaseType.UpperCase
        Me.xtbClientCode.DataType = xtb.xtb.eDataType.vchar
        Me.xtbClientCode.DateMask = "dd-MMM-yyyy"
        Me.xtbClientCode.DecimalPlaces = CType(0, Short)
        Me.xtbClientCode.DefaultText = ""
        Me.xtbClientCode.DisabledColor = System.Drawing.Color.FromArgb(CType(CType(221, Byte), Integer), CType(CType(221, Byte), Integer), CType(CType(221, Byte), Integer))
        Me.xtbClientCode.Editable = True
        Me.xtbClientCode.FieldName = ""
        Me.xtbClientCode.Font = New System.Drawing.Font("Microsoft Sans Serif", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.xtbClientCode.ForeColor = System.Drawing.Color.Gray
        Me.xtbClientCode.GotFocusColor = System.Drawing.Color.FromArgb(CType(CType(192, Byte), Integer), CType(CType(255, Byte), Integer), CType(CType(255, Byte), Integer))
        Me.xtbClientCode.Location = New System.Drawing.Point(103, 61)
        Me.xtbClientCode.LockedColor = System.Drawing.Color.FromArgb(CType(CType(190, Byte), Integer), CType(CType(222, Byte), Integer), CType(CType(223, Byte), Integer))
        Me.xtbClientCode.LockedForeColor = System.Drawing.Color.FromArgb(CType(CType(0, Byte), Integer), CType(CType(0, Byte), Integer), CType(CType(255, Byte), Integer))
        Me.xtbClientCode.LostFocusColor = System.Drawing.Color.FromArgb(CType(CType(220, Byte), Integer), CType(CType(240, Byte), Integer), CType(CType(255, Byte), Integer))
        Me.xtbClientCode.MaintainState = True
        Me.xtbClientCode.MaxLength = 10
        Me.xtbClientCode.MustFillColor = System.Drawing.Color.FromArgb(CType(CType(191, Byte), Integer), CType(CType(227, Byte), Integer), CType(CType(247, Byte), Integer))
        Me.xtbClientCode.Name = "xtbClientCode"
        Me.xtbClientCode.Persist = False
        Me.xtbClientCode.RangeMax = 0.0R
        Me.xtbClientCode.RangeMin = 0.0R
        Me.xtbClientCode.Required = False
        Me.xtbClientCode.SaveData = True
        Me.xtbClientCode.Size = New System.Drawing.Size(150, 20)
        Me.xtbClientCode.TabIndex = 6
        Me.xtbClientCode.TabOnReturnKey = True
        Me.xtbClientCode.TextAlign = System.Windows.Forms.HorizontalAlignment.Right
        Me.xtbClientCode.ValidData = True
        Me.xtbClientCode.ValidKeys = ""
        Me.xtbClientCode.ValidKeysData = Nothing
        Me.xtbClientCode.Visible = False
        '
        'xtbEKitNo
        '
        Me.xtbEKitNo.Alignment = 0
        Me.xtbEKitNo.AllowNegative = False
        Me.xtbEKitNo.AllowSpaces = False
        Me.xtbEKitNo.AllowSplChars = False
        Me.xtbEKitNo.Appearance = 0
        Me.xtbEKitNo.AssocCtl = ""
        Me.xtbEKitNo.BackColor = System.Drawing.Color.FromArgb(CType(CType(191, Byte), Integer), CType(CType(227, Byte), Integer), CType(CType(247, Byte), Integer))
        Me.xtbEKitNo.BorderStyle1 = 1
        Me.xtbEKitNo.CaseType = xtb.xtb.eCaseType.NoSet
        Me.xtbEKitNo.DataType = xtb.xtb.eDataType.Numeric
        Me.xtbEKitNo.DateMask = "dd-MMM-yyyy"
        Me.xtbEKitNo.DecimalPlaces = CType(0, Short)
        Me.xtbEKitNo.DefaultText = ""
        Me.xtbEKitNo.DisabledColor = System.Drawing.Color.FromArgb(CType(CType(221, Byte), Integer), CType(CType(221, Byte), Integer), CType(CType(221, Byte), Integer))
        Me.xtbEKitNo.Editable = True
        Me.xtbEKitNo.FieldName = ""
        Me.xtbEKitNo.Font = New System.Drawing.Font("Microsoft Sans Serif", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.xtbEKitNo.ForeColor = System.Drawing.Color.Gray
        Me.xtbEKitNo.GotFocusColor = System.Drawing.Color.FromArgb(CType(CType(192, Byte), Integer), CType(CType(255, Byte), Integer), CType(CType(255, Byte), Integer))
        Me.xtbEKitNo.Location = New System.Drawing.Point(103, 87)
        Me.xtbEKitNo.LockedColor = System.Drawing.Color.FromArgb(CType(CType(190, Byte), Integer), CType(CType(222, Byte), Integer), CType(CType(223, Byte), Integer))
        Me.xtbEKitNo.LockedForeColor = System.Drawing.Color.FromArgb(CType(CType(0, Byte), Integer), CType(CType(0, Byte), Integer), CType(CType(255, Byte), Integer))
        Me.xtbEKitNo.LostFocusColor = System.Drawing.Color.FromArgb(CType(CType(220, Byte), Integer), CType(CType(240, Byte), Integer), CType(CType(255, Byte), Integer))
        Me.xtbEKitNo.MaintainState = True
        Me.xtbEKitNo.MaxLength = 10
        Me.xtbEKitNo.MustFillColor = System.Drawing.Color.FromArgb(CType(CType(191, Byte), Integer), CType(CType(227, Byte), Integer), CType(CType(247, Byte), Integer))
        Me.xtbEKitNo.Name = "xtbEKitNo"
        Me.xtbEKitNo.Persist = False
        Me.xtbEKitNo.RangeMax = 0.0R
        Me.xtbEKitNo.RangeMin = 0.0R
        Me.xtbEKitNo.Required = False
        Me.xtbEKitNo.SaveData = True
        Me.xtbEKitNo.Size = New System.Drawing.Size(70, 20)
        Me.xtbEKitNo.TabIndex = 8
        Me.xtbEKitNo.TabOnReturnKey = True
        Me.xtbEKitNo.TextAlign = System.Windows.Forms.HorizontalAlignment.Right
        Me.xtbEKitNo.ValidData = True
        Me.xtbEKitNo.ValidKeys = ""
        Me.xtbEKitNo.ValidKeysData = Nothing
        Me.xtbEKitNo.Visible = False
        '
        'xtbCKitNo
        '
        Me.xtbCKitNo.Alignment = 0
        Me.xtbCKitNo.AllowNegative = False
        Me.xtbCKitNo.AllowSpaces = False
        Me.xtbCKitNo.AllowSplChars = False
        Me.xtbCKitNo.Appearance = 0
        Me.xtbCKitNo.AssocCtl = ""
        Me.xtbCKitNo.BackColor = System.Drawing.Color.FromArgb(CType(CType(191, Byte), Integer), CType(CType(227, Byte), Integer), CType(CType(247, Byte), Integer))
        Me.xtbCKitNo.BorderStyle1 = 1
        Me.xtbCKitNo.CaseType = xtb.xtb.eCaseType.NoSet
        Me.xtbCKitNo.DataType = xtb.xtb.eDataType.Numeric
        Me.xtbCKitNo.DateMask = "dd-MMM-yyyy"
        Me.xtbCKitNo.DecimalPlaces = CType(0, Short)
        Me.xtbCKitNo.DefaultText = ""
        Me.xtbCKitNo.DisabledColor = System.Drawing.Color.FromArgb(CType(CType(221, Byte), Integer), CType(CType(221, Byte), Integer), CType(CType(221, Byte), Integer))
        Me.xtbCKitNo.Editable = True
        Me.xtbCKitNo.FieldName = ""
        Me.xtbCKitNo.Font = New System.Drawing.Font("Microsoft Sans Serif", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.xtbCKitNo.ForeColor = System.Drawing.Color.Gray
        Me.xtbCKitNo.GotFocusColor = System.Drawing.Color.FromArgb(CType(CType(192, Byte), Integer), CType(CType(255, Byte), Integer), CType(CType(255, Byte), Integer))
        Me.xtbCKitNo.Location = New System.Drawing.Point(309, 87)
        Me.xtbCKitNo.LockedColor = System.Drawing.Color.FromArgb(CType(CType(190, Byte), Integer), CType(CType(222, Byte), Integer), CType(CType(223, Byte), Integer))
        Me.xtbCKitNo.LockedForeColor = System.Drawing.Color.FromArgb(CType(CType(0, Byte), Integer), CType(CType(0, Byte), Integer), CType(CType(255, Byte), Integer))
        Me.xtbCKitNo.LostFocusColor = System.Drawing.Color.FromArgb(CType(CType(220, Byte), Integer), CType(CType(240, Byte), Integer), CType(CType(255, Byte), Integer))
        Me.xtbCKitNo.MaintainState = True
        Me.xtbCKitNo.MaxLength = 10
        Me.xtbCKitNo.MustFillColor = System.Drawing.Color.FromArgb(CType(CType(191, Byte), Integer), CType(CType(227, Byte), Integer), CType(CType(247, Byte), Integer))
        Me.xtbCKitNo.Name = "xtbCKitNo"
        Me.xtbCKitNo.Persist = False
        Me.xtbCKitNo.RangeMax = 0.0R
        Me.xtbCKitNo.RangeMin = 0.0R
        Me.xtbCKitNo.Required = False
        Me.xtbCKitNo.SaveData = True
        Me.xtbCKitNo.Size = New System.Drawing.Size(70, 20)
        Me.xtbCKitNo.TabIndex = 10
        Me.xtbCKitNo.TabOnReturnKey = True
        Me.xtbCKitNo.TextAlign = System.Windows.Forms.HorizontalAlignment.Right
        Me.xtbCKitNo.ValidData = True
        Me.xtbCKitNo.ValidKeys = ""
        Me.xtbCKitNo.ValidKeysData = Nothing
        Me.xtbCKitNo.Visible = False
        '
        'xtbDKitNo
        '
        Me.xtbDKitNo.Alignment = 0
        Me.xtbDKitNo.AllowNegative = False
        Me.xtbDKitNo.AllowSpaces = False
        Me.xtbDKitNo.AllowSplChars = False
        Me.xtbDKitNo.Appearance = 0
        Me.xtbDKitNo.AssocCtl = ""
        Me.xtbDKitNo.BackColor = System.Drawing.Color.FromArgb(CType(CType(191, Byte), Integer), CType(CType(227, Byte), Integer), CType(CType(247, Byte), Integer))
        Me.xtbDKitNo.BorderStyle1 = 1
        Me.xtbDKitNo.CaseType = xtb.xtb.eCaseType.NoSet
        Me.xtbDKitNo.DataType = xtb.xtb.eDataType.Numeric
        Me.xtbDKitNo.DateMask = "dd-MMM-yyyy"
        Me.xtbDKitNo.DecimalPlaces = CType(0, Short)
        Me.xtbDKitNo.DefaultText = ""
        Me.xtbDKitNo.DisabledColor = System.Drawing.Color.FromArgb(CType(CType(221, Byte), Integer), CType(CType(221, Byte), Integer), CType(CType(221, Byte), Integer))
        Me.xtbDKitNo.Editable = True
        Me.xtbDKitNo.FieldName = ""
        Me.xtbDKitNo.Font = New System.Drawing.Font("Microsoft Sans Serif", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.xtbDKitNo.ForeColor = System.Drawing.Color.Gray
        Me.xtbDKitNo.GotFocusColor = System.Drawing.Color.FromArgb(CType(CType(192, Byte), Integer), CType(CType(255, Byte), Integer), CType(CType(255, Byte), Integer))
        Me.xtbDKitNo.Location = New System.Drawing.Point(459, 87)
        Me.xtbDKitNo.LockedColor = System.Drawing.Color.FromArgb(CType(CType(190, Byte), Integer), CType(CType(222, Byte), Integer), CType(CType(223, Byte), Integer))
        Me.xtbDKitNo.LockedForeColor = System.Drawing.Color.FromArgb(CType(CType(0, Byte), Integer), CType(CType(0, Byte), Integer), CType(CType(255, Byte), Integer))
        Me.xtbDKitNo.LostFocusColor = System.Drawing.Color.FromArgb(CType(CType(220, Byte), Integer), CType(CType(240, Byte), Integer), CType(CType(255, Byte), Integer))
        Me.xtbDKitNo.MaintainState = True
        Me.xtbDKitNo.MaxLength = 10
        Me.xtbDKitNo.MustFillColor = System.Drawing.Color.FromArgb(CType(CType(191, Byte), Integer), CType(CType(227, Byte), Integer), CType(CType(247, Byte), Integer))
        Me.xtbDKitNo.Name = "xtbDKitNo"
        Me.xtbDKitNo.Persist = False
        Me.xtbDKitNo.RangeMax = 0.0R
        Me.xtbDKitNo.RangeMin = 0.0R
        Me.xtbDKitNo.Required = False
        Me.xtbDKitNo.SaveData = True
        Me.xtbDKitNo.Size = New System.Drawing.Size(70, 20)
        Me.xtbDKitNo.TabIndex = 12
        Me.xtbDKitNo.TabOnReturnKey = True
        Me.xtbDKitNo.TextAlign = System.Windows.Forms.HorizontalAlignment.Right
        Me.xtbDKitNo.ValidData = True
        Me.xtbDKitNo.ValidKeys = ""
        Me.xtbDKitNo.ValidKeysData = Nothing
        Me.xtbDKitNo.Visible = False
        '
        'xtbPanNo
        '
        Me.xtbPanNo.Alignment = 0
        Me.xtbPanNo.AllowNegative = False
        Me.xtbPanNo.AllowSpaces = True
        Me.xtbPanNo.AllowSplChars = False
        Me.xtbPanNo.Appearance = 0
        Me.xtbPanNo.AssocCtl = ""
        Me.xtbPanNo.BackColor = System.Drawing.Color.FromArgb(CType(CType(191, Byte), Integer), CType(CType(227, Byte), Integer), CType(CType(247, Byte), Integer))
        Me.xtbPanNo.BorderStyle1 = 1
        Me.xtbPanNo.CaseType = xtb.xtb.eCaseType.UpperCase
        Me.xtbPanNo.DataType = xtb.xtb.eDataType.vchar
        Me.xtbPanNo.DateMask = "dd-MMM-yyyy"
        Me.xtbPanNo.DecimalPlaces = CType(0, Short)
        Me.xtbPanNo.DefaultText = ""
        Me.xtbPanNo.DisabledColor = System.Drawing.Color.FromArgb(CType(CType(221, Byte), Integer), CType(CType(221, Byte), Integer), CType(CType(221, Byte), Integer))
        Me.xtbPanNo.Editable = True
        Me.xtbPanNo.FieldName = "Pan no"
        Me.xtbPanNo.Font = New System.Drawing.Font("Microsoft Sans Serif", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.xtbPanNo.ForeColor = System.Drawing.Color.Gray
        Me.xtbPanNo.GotFocusColor = System.Drawing.Color.FromArgb(CType(CType(192, Byte), Integer), CType(CType(255, Byte), Integer), CType(CType(255, Byte), Integer))
        Me.xtbPanNo.Location = New System.Drawing.Point(103, 135)
        Me.xtbPanNo.LockedColor = System.Drawing.Color.FromArgb(CType(CType(190, Byte), Integer), CType(CType(222, Byte), Integer), CType(CType(223, Byte), Integer))
        Me.xtbPanNo.LockedForeColor = System.Drawing.Color.FromArgb(CType(CType(0, Byte), Integer), CType(CType(0, Byte), Integer), CType(CType(255, Byte), Integer))
        Me.xtbPanNo.LostFocusColor = System.Drawing.Color.FromArgb(CType(CType(220, Byte), Integer), CType(CType(240, Byte), Integer), CType(CType(255, Byte), Integer))
        Me.xtbPanNo.MaintainState = True
    End Sub

End Class
End Namespace
