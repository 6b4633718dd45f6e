Namespace xHawkEyeClient
Partial Class frmKitAcceptReject
    Inherits System.Windows.Forms.Form

    'NOTE: The following procedure is required by the Windows Form Designer
    'It can be modified using the Windows Form Designer.  
    'Do not modify it using the code editor.
    <System.Diagnostics.DebuggerStepThrough()> _
    Private Sub InitializeComponentPart2()
        Me.pnlIdentity.Controls.Add(Me.xtbPassportNo)
        Me.pnlIdentity.Controls.Add(Me.xtbPlcVidIss)
        Me.pnlIdentity.Controls.Add(Me.xtbVoterIDno)
        Me.pnlIdentity.Controls.Add(Me.dtpExpDL)
        Me.pnlIdentity.Controls.Add(Me.dtpIssDL)
        Me.pnlIdentity.Controls.Add(Me.dtpExpPassport)
        Me.pnlIdentity.Controls.Add(Me.dtpIssPassport)
        Me.pnlIdentity.Controls.Add(Me.dtpIssueVid)
        Me.pnlIdentity.Controls.Add(Me.lblDateOfExpDL)
        Me.pnlIdentity.Controls.Add(Me.lblDateOfIssueDL)
        Me.pnlIdentity.Controls.Add(Me.lblPlaceOfIssueDL)
        Me.pnlIdentity.Controls.Add(Me.lblDLno)
        Me.pnlIdentity.Controls.Add(Me.lblDateOfExpiryPass)
        Me.pnlIdentity.Controls.Add(Me.lblDateOfIssuePass)
        Me.pnlIdentity.Controls.Add(Me.lblPlaceOfIssuePass)
        Me.pnlIdentity.Controls.Add(Me.lblPassportNo)
        Me.pnlIdentity.Controls.Add(Me.lblDateOfIssueVC)
        Me.pnlIdentity.Controls.Add(Me.lblPlaceOfIssue)
        Me.pnlIdentity.Controls.Add(Me.lblVoterIdNo)
        Me.pnlIdentity.Controls.Add(Me.chkDrivingLicence)
        Me.pnlIdentity.Controls.Add(Me.chkPassport)
        Me.pnlIdentity.Controls.Add(Me.chkVoterID)
        Me.pnlIdentity.Location = New System.Drawing.Point(0, 35)
        Me.pnlIdentity.Name = "pnlIdentity"
        Me.pnlIdentity.Size = New System.Drawing.Size(860, 105)
        Me.pnlIdentity.TabIndex = 2
        '
        'chkPancard
        '
        Me.chkPancard.AutoSize = True
        Me.chkPancard.Enabled = False
        Me.chkPancard.Location = New System.Drawing.Point(149, 17)
        Me.chkPancard.Name = "chkPancard"
        Me.chkPancard.Size = New System.Drawing.Size(224, 17)
        Me.chkPancard.TabIndex = 2
        Me.chkPancard.Text = "Clear Copy of PanCard duly self-attested"
        Me.chkPancard.UseVisualStyleBackColor = True
        '
        'chkPhotosigned
        '
        Me.chkPhotosigned.AutoSize = True
        Me.chkPhotosigned.Enabled = False
        Me.chkPhotosigned.Font = New System.Drawing.Font("Tahoma", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.chkPhotosigned.Location = New System.Drawing.Point(3, 17)
        Me.chkPhotosigned.Name = "chkPhotosigned"
        Me.chkPhotosigned.Size = New System.Drawing.Size(139, 17)
        Me.chkPhotosigned.TabIndex = 1
        Me.chkPhotosigned.Text = "Photograph duly signed"
        Me.chkPhotosigned.UseVisualStyleBackColor = True
        '
        'chkPhotoRequired
        '
        Me.chkPhotoRequired.AutoSize = True
        Me.chkPhotoRequired.Enabled = False
        Me.chkPhotoRequired.Font = New System.Drawing.Font("Tahoma", 8.25!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.chkPhotoRequired.Location = New System.Drawing.Point(3, 1)
        Me.chkPhotoRequired.Name = "chkPhotoRequired"
        Me.chkPhotoRequired.Size = New System.Drawing.Size(112, 17)
        Me.chkPhotoRequired.TabIndex = 0
        Me.chkPhotoRequired.Text = "Identity Proof*"
        Me.chkPhotoRequired.UseVisualStyleBackColor = True
        '
        'xtbPlcDLIss
        '
        Me.xtbPlcDLIss.Alignment = 0
        Me.xtbPlcDLIss.AllowNegative = False
        Me.xtbPlcDLIss.AllowSpaces = False
        Me.xtbPlcDLIss.AllowSplChars = False
        Me.xtbPlcDLIss.Appearance = 0
        Me.xtbPlcDLIss.AssocCtl = ""
        Me.xtbPlcDLIss.BackColor = System.Drawing.Color.FromArgb(CType(CType(191, Byte), Integer), CType(CType(227, Byte), Integer), CType(CType(247, Byte), Integer))
        Me.xtbPlcDLIss.BorderStyle1 = 1
        Me.xtbPlcDLIss.CaseType = Global.xtb.xtb.eCaseType.UpperCase
        Me.xtbPlcDLIss.DataType = Global.xtb.xtb.eDataType.Text
        Me.xtbPlcDLIss.DateMask = "dd-MMM-yyyy"
        Me.xtbPlcDLIss.DecimalPlaces = CType(0, Short)
        Me.xtbPlcDLIss.DefaultText = "0"
        Me.xtbPlcDLIss.DisabledColor = System.Drawing.Color.FromArgb(CType(CType(221, Byte), Integer), CType(CType(221, Byte), Integer), CType(CType(221, Byte), Integer))
        Me.xtbPlcDLIss.Editable = True
        Me.xtbPlcDLIss.Enabled = False
        Me.xtbPlcDLIss.FieldName = ""
        Me.xtbPlcDLIss.ForeColor = System.Drawing.Color.Gray
        Me.xtbPlcDLIss.GotFocusColor = System.Drawing.Color.FromArgb(CType(CType(192, Byte), Integer), CType(CType(255, Byte), Integer), CType(CType(255, Byte), Integer))
        Me.xtbPlcDLIss.Location = New System.Drawing.Point(388, 80)
        Me.xtbPlcDLIss.LockedColor = System.Drawing.Color.FromArgb(CType(CType(190, Byte), Integer), CType(CType(222, Byte), Integer), CType(CType(223, Byte), Integer))
        Me.xtbPlcDLIss.LockedForeColor = System.Drawing.Color.FromArgb(CType(CType(0, Byte), Integer), CType(CType(0, Byte), Integer), CType(CType(255, Byte), Integer))
        Me.xtbPlcDLIss.LostFocusColor = System.Drawing.Color.FromArgb(CType(CType(220, Byte), Integer), CType(CType(240, Byte), Integer), CType(CType(255, Byte), Integer))
        Me.xtbPlcDLIss.MaintainState = True
        Me.xtbPlcDLIss.MaxLength = 50
        Me.xtbPlcDLIss.MustFillColor = System.Drawing.Color.FromArgb(CType(CType(191, Byte), Integer), CType(CType(227, Byte), Integer), CType(CType(247, Byte), Integer))
        Me.xtbPlcDLIss.Name = "xtbPlcDLIss"
        Me.xtbPlcDLIss.Persist = False
        Me.xtbPlcDLIss.RangeMax = 0.0R
        Me.xtbPlcDLIss.RangeMin = 0.0R
        Me.xtbPlcDLIss.Required = False
        Me.xtbPlcDLIss.SaveData = True
        Me.xtbPlcDLIss.Size = New System.Drawing.Size(123, 21)
        Me.xtbPlcDLIss.TabIndex = 23
        Me.xtbPlcDLIss.TabOnReturnKey = True
        Me.xtbPlcDLIss.Text = "0"
        Me.xtbPlcDLIss.TextAlign = System.Windows.Forms.HorizontalAlignment.Right
        Me.xtbPlcDLIss.ValidData = True
        Me.xtbPlcDLIss.ValidKeys = ""
        Me.xtbPlcDLIss.ValidKeysData = Nothing
        '
        'xtbDLno
        '
        Me.xtbDLno.Alignment = 0
        Me.xtbDLno.AllowNegative = False
        Me.xtbDLno.AllowSpaces = False
        Me.xtbDLno.AllowSplChars = False
        Me.xtbDLno.Appearance = 0
        Me.xtbDLno.AssocCtl = ""
        Me.xtbDLno.BackColor = System.Drawing.Color.FromArgb(CType(CType(191, Byte), Integer), CType(CType(227, Byte), Integer), CType(CType(247, Byte), Integer))
        Me.xtbDLno.BorderStyle1 = 1
        Me.xtbDLno.CaseType = Global.xtb.xtb.eCaseType.UpperCase
        Me.xtbDLno.DataType = Global.xtb.xtb.eDataType.Text
        Me.xtbDLno.DateMask = "dd-MMM-yyyy"
        Me.xtbDLno.DecimalPlaces = CType(0, Short)
        Me.xtbDLno.DefaultText = "0"
        Me.xtbDLno.DisabledColor = System.Drawing.Color.FromArgb(CType(CType(221, Byte), Integer), CType(CType(221, Byte), Integer), CType(CType(221, Byte), Integer))
        Me.xtbDLno.Editable = True
        Me.xtbDLno.Enabled = False
        Me.xtbDLno.FieldName = ""
        Me.xtbDLno.ForeColor = System.Drawing.Color.Gray
        Me.xtbDLno.GotFocusColor = System.Drawing.Color.FromArgb(CType(CType(192, Byte), Integer), CType(CType(255, Byte), Integer), CType(CType(255, Byte), Integer))
        Me.xtbDLno.Location = New System.Drawing.Point(175, 80)
        Me.xtbDLno.LockedColor = System.Drawing.Color.FromArgb(CType(CType(190, Byte), Integer), CType(CType(222, Byte), Integer), CType(CType(223, Byte), Integer))
        Me.xtbDLno.LockedForeColor = System.Drawing.Color.FromArgb(CType(CType(0, Byte), Integer), CType(CType(0, Byte), Integer), CType(CType(255, Byte), Integer))
        Me.xtbDLno.LostFocusColor = System.Drawing.Color.FromArgb(CType(CType(220, Byte), Integer), CType(CType(240, Byte), Integer), CType(CType(255, Byte), Integer))
        Me.xtbDLno.MaintainState = True
        Me.xtbDLno.MaxLength = 15
        Me.xtbDLno.MustFillColor = System.Drawing.Color.FromArgb(CType(CType(191, Byte), Integer), CType(CType(227, Byte), Integer), CType(CType(247, Byte), Integer))
        Me.xtbDLno.Name = "xtbDLno"
        Me.xtbDLno.Persist = False
        Me.xtbDLno.RangeMax = 0.0R
        Me.xtbDLno.RangeMin = 0.0R
        Me.xtbDLno.Required = False
        Me.xtbDLno.SaveData = True
        Me.xtbDLno.Size = New System.Drawing.Size(123, 21)
        Me.xtbDLno.TabIndex = 21
        Me.xtbDLno.TabOnReturnKey = True
        Me.xtbDLno.Text = "0"
        Me.xtbDLno.TextAlign = System.Windows.Forms.HorizontalAlignment.Right
        Me.xtbDLno.ValidData = True
        Me.xtbDLno.ValidKeys = ""
        Me.xtbDLno.ValidKeysData = Nothing
        '
        'xtbPlcIssPass
        '
        Me.xtbPlcIssPass.Alignment = 0
        Me.xtbPlcIssPass.AllowNegative = False
        Me.xtbPlcIssPass.AllowSpaces = False
        Me.xtbPlcIssPass.AllowSplChars = False
        Me.xtbPlcIssPass.Appearance = 0
        Me.xtbPlcIssPass.AssocCtl = ""
        Me.xtbPlcIssPass.BackColor = System.Drawing.Color.FromArgb(CType(CType(191, Byte), Integer), CType(CType(227, Byte), Integer), CType(CType(247, Byte), Integer))
        Me.xtbPlcIssPass.BorderStyle1 = 1
        Me.xtbPlcIssPass.CaseType = Global.xtb.xtb.eCaseType.ProperCase
        Me.xtbPlcIssPass.DataType = Global.xtb.xtb.eDataType.Text
        Me.xtbPlcIssPass.DateMask = "dd-MMM-yyyy"
        Me.xtbPlcIssPass.DecimalPlaces = CType(0, Short)
        Me.xtbPlcIssPass.DefaultText = "0"
        Me.xtbPlcIssPass.DisabledColor = System.Drawing.Color.FromArgb(CType(CType(221, Byte), Integer), CType(CType(221, Byte), Integer), CType(CType(221, Byte), Integer))
        Me.xtbPlcIssPass.Editable = True
        Me.xtbPlcIssPass.Enabled = False
        Me.xtbPlcIssPass.FieldName = ""
        Me.xtbPlcIssPass.ForeColor = System.Drawing.Color.Gray
        Me.xtbPlcIssPass.GotFocusColor = System.Drawing.Color.FromArgb(CType(CType(192, Byte), Integer), CType(CType(255, Byte), Integer), CType(CType(255, Byte), Integer))
        Me.xtbPlcIssPass.Location = New System.Drawing.Point(387, 57)
        Me.xtbPlcIssPass.LockedColor = System.Drawing.Color.FromArgb(CType(CType(190, Byte), Integer), CType(CType(222, Byte), Integer), CType(CType(223, Byte), Integer))
        Me.xtbPlcIssPass.LockedForeColor = System.Drawing.Color.FromArgb(CType(CType(0, Byte), Integer), CType(CType(0, Byte), Integer), CType(CType(255, Byte), Integer))
        Me.xtbPlcIssPass.LostFocusColor = System.Drawing.Color.FromArgb(CType(CType(220, Byte), Integer), CType(CType(240, Byte), Integer), CType(CType(255, Byte), Integer))
        Me.xtbPlcIssPass.MaintainState = True
        Me.xtbPlcIssPass.MaxLength = 50
        Me.xtbPlcIssPass.MustFillColor = System.Drawing.Color.FromArgb(CType(CType(191, Byte), Integer), CType(CType(227, Byte), Integer), CType(CType(247, Byte), Integer))
        Me.xtbPlcIssPass.Name = "xtbPlcIssPass"
        Me.xtbPlcIssPass.Persist = False
        Me.xtbPlcIssPass.RangeMax = 0.0R
        Me.xtbPlcIssPass.RangeMin = 0.0R
        Me.xtbPlcIssPass.Required = False
        Me.xtbPlcIssPass.SaveData = True
        Me.xtbPlcIssPass.Size = New System.Drawing.Size(123, 21)
        Me.xtbPlcIssPass.TabIndex = 14
        Me.xtbPlcIssPass.TabOnReturnKey = True
        Me.xtbPlcIssPass.Text = "0"
        Me.xtbPlcIssPass.TextAlign = System.Windows.Forms.HorizontalAlignment.Right
        Me.xtbPlcIssPass.ValidData = True
        Me.xtbPlcIssPass.ValidKeys = ""
        Me.xtbPlcIssPass.ValidKeysData = Nothing
        '
        'xtbPassportNo
        '
        Me.xtbPassportNo.Alignment = 0
        Me.xtbPassportNo.AllowNegative = False
        Me.xtbPassportNo.AllowSpaces = False
        Me.xtbPassportNo.AllowSplChars = False
        Me.xtbPassportNo.Appearance = 0
        Me.xtbPassportNo.AssocCtl = ""
        Me.xtbPassportNo.BackColor = System.Drawing.Color.FromArgb(CType(CType(191, Byte), Integer), CType(CType(227, Byte), Integer), CType(CType(247, Byte), Integer))
        Me.xtbPassportNo.BorderStyle1 = 1
        Me.xtbPassportNo.CaseType = Global.xtb.xtb.eCaseType.UpperCase
        Me.xtbPassportNo.DataType = Global.xtb.xtb.eDataType.Text
        Me.xtbPassportNo.DateMask = "dd-MMM-yyyy"
        Me.xtbPassportNo.DecimalPlaces = CType(0, Short)
        Me.xtbPassportNo.DefaultText = "0"
        Me.xtbPassportNo.DisabledColor = System.Drawing.Color.FromArgb(CType(CType(221, Byte), Integer), CType(CType(221, Byte), Integer), CType(CType(221, Byte), Integer))
        Me.xtbPassportNo.Editable = True
        Me.xtbPassportNo.Enabled = False
        Me.xtbPassportNo.FieldName = ""
        Me.xtbPassportNo.ForeColor = System.Drawing.Color.Gray
        Me.xtbPassportNo.GotFocusColor = System.Drawing.Color.FromArgb(CType(CType(192, Byte), Integer), CType(CType(255, Byte), Integer), CType(CType(255, Byte), Integer))
        Me.xtbPassportNo.Location = New System.Drawing.Point(175, 57)
        Me.xtbPassportNo.LockedColor = System.Drawing.Color.FromArgb(CType(CType(190, Byte), Integer), CType(CType(222, Byte), Integer), CType(CType(223, Byte), Integer))
        Me.xtbPassportNo.LockedForeColor = System.Drawing.Color.FromArgb(CType(CType(0, Byte), Integer), CType(CType(0, Byte), Integer), CType(CType(255, Byte), Integer))
        Me.xtbPassportNo.LostFocusColor = System.Drawing.Color.FromArgb(CType(CType(220, Byte), Integer), CType(CType(240, Byte), Integer), CType(CType(255, Byte), Integer))
        Me.xtbPassportNo.MaintainState = True
        Me.xtbPassportNo.MaxLength = 8
        Me.xtbPassportNo.MustFillColor = System.Drawing.Color.FromArgb(CType(CType(191, Byte), Integer), CType(CType(227, Byte), Integer), CType(CType(247, Byte), Integer))
        Me.xtbPassportNo.Name = "xtbPassportNo"
        Me.xtbPassportNo.Persist = False
        Me.xtbPassportNo.RangeMax = 0.0R
        Me.xtbPassportNo.RangeMin = 0.0R
        Me.xtbPassportNo.Required = False
        Me.xtbPassportNo.SaveData = True
        Me.xtbPassportNo.Size = New System.Drawing.Size(123, 21)
        Me.xtbPassportNo.TabIndex = 12
        Me.xtbPassportNo.TabOnReturnKey = True
        Me.xtbPassportNo.Text = "0"
        Me.xtbPassportNo.TextAlign = System.Windows.Forms.HorizontalAlignment.Right
        Me.xtbPassportNo.ValidData = True
        Me.xtbPassportNo.ValidKeys = ""
        Me.xtbPassportNo.ValidKeysData = Nothing
        '
        'xtbPlcVidIss
        '
        Me.xtbPlcVidIss.Alignment = 0
        Me.xtbPlcVidIss.AllowNegative = False
        Me.xtbPlcVidIss.AllowSpaces = False
        Me.xtbPlcVidIss.AllowSplChars = False
        Me.xtbPlcVidIss.Appearance = 0
        Me.xtbPlcVidIss.AssocCtl = ""
        Me.xtbPlcVidIss.BackColor = System.Drawing.Color.FromArgb(CType(CType(191, Byte), Integer), CType(CType(227, Byte), Integer), CType(CType(247, Byte), Integer))
        Me.xtbPlcVidIss.BorderStyle1 = 1
        Me.xtbPlcVidIss.CaseType = Global.xtb.xtb.eCaseType.ProperCase
        Me.xtbPlcVidIss.DataType = Global.xtb.xtb.eDataType.Text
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
        Me.xtbPlcVidIss.MaxLength = 50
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
        Me.xtbVoterIDno.CaseType = Global.xtb.xtb.eCaseType.UpperCase
        Me.xtbVoterIDno.DataType = Global.xtb.xtb.eDataType.Text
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
        Me.chkDrivingLicence.Enabled = False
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
        Me.chkPassport.Enabled = False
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
        Me.chkVoterID.Enabled = False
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
        Me.btnPrevious.Location = New System.Drawing.Point(785, 498)
        Me.btnPrevious.Name = "btnPrevious"
        Me.btnPrevious.Size = New System.Drawing.Size(75, 23)
        Me.btnPrevious.TabIndex = 32
        Me.btnPrevious.Text = "&Previous"
        Me.btnPrevious.UseVisualStyleBackColor = True
        '
        'chkHUF
        '
        Me.chkHUF.AutoSize = True
        Me.chkHUF.Enabled = False
        Me.chkHUF.Font = New System.Drawing.Font("Tahoma", 8.25!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.chkHUF.Location = New System.Drawing.Point(7, 388)
        Me.chkHUF.Name = "chkHUF"
        Me.chkHUF.Size = New System.Drawing.Size(219, 17)
        Me.chkHUF.TabIndex = 20
        Me.chkHUF.Text = "Annexure-5(Duly signed by Karta)"
        Me.chkHUF.UseVisualStyleBackColor = True
        Me.chkHUF.Visible = False
        '
        'chkPartner
        '
        Me.chkPartner.AutoSize = True
        Me.chkPartner.Enabled = False
        Me.chkPartner.Font = New System.Drawing.Font("Tahoma", 8.25!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.chkPartner.Location = New System.Drawing.Point(7, 372)
        Me.chkPartner.Name = "chkPartner"
        Me.chkPartner.Size = New System.Drawing.Size(226, 17)
        Me.chkPartner.TabIndex = 19
        Me.chkPartner.Text = "Original Notarized Partnership deed"
        Me.chkPartner.UseVisualStyleBackColor = True
        Me.chkPartner.Visible = False
        '
        'chkResolution
        '
        Me.chkResolution.AutoSize = True
        Me.chkResolution.Enabled = False
        Me.chkResolution.Font = New System.Drawing.Font("Tahoma", 8.25!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.chkResolution.Location = New System.Drawing.Point(7, 499)
        Me.chkResolution.Name = "chkResolution"
        Me.chkResolution.Size = New System.Drawing.Size(506, 17)
        Me.chkResolution.TabIndex = 27
        Me.chkResolution.Text = "Board Resolution to be obtained on pre-printed letter-head of company(Annexure-4)"
        Me.chkResolution.UseVisualStyleBackColor = True
        Me.chkResolution.Visible = False
        '
        'chkList
        '
        Me.chkList.AutoSize = True
        Me.chkList.Enabled = False
        Me.chkList.Font = New System.Drawing.Font("Tahoma", 8.25!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.chkList.Location = New System.Drawing.Point(7, 483)
        Me.chkList.Name = "chkList"
        Me.chkList.Size = New System.Drawing.Size(392, 17)
        Me.chkList.TabIndex = 26
        Me.chkList.Text = "List of directors obtained on pre-printed letter-head of company "
        Me.chkList.UseVisualStyleBackColor = True
        Me.chkList.Visible = False
        '
        'chkNetworth
        '
        Me.chkNetworth.AutoSize = True
        Me.chkNetworth.Enabled = False
        Me.chkNetworth.Font = New System.Drawing.Font("Tahoma", 8.25!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.chkNetworth.Location = New System.Drawing.Point(7, 467)
        Me.chkNetworth.Name = "chkNetworth"
        Me.chkNetworth.Size = New System.Drawing.Size(235, 17)
        Me.chkNetworth.TabIndex = 25
        Me.chkNetworth.Text = "Networth Certificate(Attested by CA)"
        Me.chkNetworth.UseVisualStyleBackColor = True
        Me.chkNetworth.Visible = False
        '
        'chkShareHolders
        '
        Me.chkShareHolders.AutoSize = True
        Me.chkShareHolders.Enabled = False
        Me.chkShareHolders.Font = New System.Drawing.Font("Tahoma", 8.25!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.chkShareHolders.Location = New System.Drawing.Point(7, 451)
        Me.chkShareHolders.Name = "chkShareHolders"
        Me.chkShareHolders.Size = New System.Drawing.Size(291, 17)
        Me.chkShareHolders.TabIndex = 24
        Me.chkShareHolders.Text = "Shareholders list having more than 5% holding"
        Me.chkShareHolders.UseVisualStyleBackColor = True
        Me.chkShareHolders.Visible = False
        '
        'chkAnnualRpt
        '
        Me.chkAnnualRpt.AutoSize = True
        Me.chkAnnualRpt.Enabled = False
        Me.chkAnnualRpt.Font = New System.Drawing.Font("Tahoma", 8.25!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.chkAnnualRpt.Location = New System.Drawing.Point(7, 435)
        Me.chkAnnualRpt.Name = "chkAnnualRpt"
        Me.chkAnnualRpt.Size = New System.Drawing.Size(259, 17)
        Me.chkAnnualRpt.TabIndex = 23
        Me.chkAnnualRpt.Text = "Last 2 years annual report verified by CA "
        Me.chkAnnualRpt.UseVisualStyleBackColor = True
        Me.chkAnnualRpt.Visible = False
        '
        'chkForm32
        '
        Me.chkForm32.AutoSize = True
        Me.chkForm32.Enabled = False
        Me.chkForm32.Font = New System.Drawing.Font("Tahoma", 8.25!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.chkForm32.Location = New System.Drawing.Point(7, 419)
        Me.chkForm32.Name = "chkForm32"
        Me.chkForm32.Size = New System.Drawing.Size(199, 17)
        Me.chkForm32.TabIndex = 22
        Me.chkForm32.Text = "Form 32 (As submitted in ROC)"
        Me.chkForm32.UseVisualStyleBackColor = True
        Me.chkForm32.Visible = False
        '
        'chkMemo
        '
        Me.chkMemo.AutoSize = True
        Me.chkMemo.Enabled = False
        Me.chkMemo.Font = New System.Drawing.Font("Tahoma", 8.25!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.chkMemo.Location = New System.Drawing.Point(7, 403)
        Me.chkMemo.Name = "chkMemo"
        Me.chkMemo.Size = New System.Drawing.Size(288, 17)
        Me.chkMemo.TabIndex = 21
        Me.chkMemo.Text = "Certified Memorandum &  articles of association"
        Me.chkMemo.UseVisualStyleBackColor = True
        Me.chkMemo.Visible = False
        '
        'lblParCorpHuf
        '
        Me.lblParCorpHuf.AutoSize = True
        Me.lblParCorpHuf.Font = New System.Drawing.Font("Tahoma", 8.25!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.lblParCorpHuf.Location = New System.Drawing.Point(4, 141)
        Me.lblParCorpHuf.Name = "lblParCorpHuf"
        Me.lblParCorpHuf.Size = New System.Drawing.Size(459, 13)
        Me.lblParCorpHuf.TabIndex = 3
        Me.lblParCorpHuf.Text = "*Following details are required in the name of Partenership Firm/Corporate/HUF"
        Me.lblParCorpHuf.Visible = False
        '
        'lblCompCorp
        '
        Me.lblCompCorp.AutoSize = True
        Me.lblCompCorp.Font = New System.Drawing.Font("Tahoma", 8.25!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.lblCompCorp.Location = New System.Drawing.Point(3, 21)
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
        Me.xtbCDSL.CaseType = Global.xtb.xtb.eCaseType.UpperCase
        Me.xtbCDSL.DataType = Global.xtb.xtb.eDataType.Numeric
        Me.xtbCDSL.DateMask = "dd-MMM-yyyy"
        Me.xtbCDSL.DecimalPlaces = CType(0, Short)
        Me.xtbCDSL.DefaultText = "0"
        Me.xtbCDSL.DisabledColor = System.Drawing.Color.FromArgb(CType(CType(221, Byte), Integer), CType(CType(221, Byte), Integer), CType(CType(221, Byte), Integer))
        Me.xtbCDSL.Editable = True
        Me.xtbCDSL.Enabled = False
        Me.xtbCDSL.FieldName = ""
        Me.xtbCDSL.ForeColor = System.Drawing.Color.Gray
        Me.xtbCDSL.GotFocusColor = System.Drawing.Color.FromArgb(CType(CType(192, Byte), Integer), CType(CType(255, Byte), Integer), CType(CType(255, Byte), Integer))
        Me.xtbCDSL.Location = New System.Drawing.Point(587, 171)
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
        Me.xtbCDSL.TabIndex = 15
        Me.xtbCDSL.TabOnReturnKey = True
        Me.xtbCDSL.Text = "0"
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
        Me.xtbDPID.CaseType = Global.xtb.xtb.eCaseType.UpperCase
        Me.xtbDPID.DataType = Global.xtb.xtb.eDataType.Text
        Me.xtbDPID.DateMask = "dd-MMM-yyyy"
        Me.xtbDPID.DecimalPlaces = CType(0, Short)
        Me.xtbDPID.DefaultText = "0"
        Me.xtbDPID.DisabledColor = System.Drawing.Color.FromArgb(CType(CType(221, Byte), Integer), CType(CType(221, Byte), Integer), CType(CType(221, Byte), Integer))
        Me.xtbDPID.Editable = True
        Me.xtbDPID.Enabled = False
        Me.xtbDPID.FieldName = ""
        Me.xtbDPID.ForeColor = System.Drawing.Color.Gray
        Me.xtbDPID.GotFocusColor = System.Drawing.Color.FromArgb(CType(CType(192, Byte), Integer), CType(CType(255, Byte), Integer), CType(CType(255, Byte), Integer))
        Me.xtbDPID.Location = New System.Drawing.Point(386, 189)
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
        Me.xtbDPID.TabIndex = 13
        Me.xtbDPID.TabOnReturnKey = True
        Me.xtbDPID.Text = "0"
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
        Me.xtbClientID.CaseType = Global.xtb.xtb.eCaseType.UpperCase
        Me.xtbClientID.DataType = Global.xtb.xtb.eDataType.Numeric
        Me.xtbClientID.DateMask = "dd-MMM-yyyy"
        Me.xtbClientID.DecimalPlaces = CType(0, Short)
        Me.xtbClientID.DefaultText = "0"
        Me.xtbClientID.DisabledColor = System.Drawing.Color.FromArgb(CType(CType(221, Byte), Integer), CType(CType(221, Byte), Integer), CType(CType(221, Byte), Integer))
        Me.xtbClientID.Editable = True
        Me.xtbClientID.Enabled = False
        Me.xtbClientID.FieldName = ""
        Me.xtbClientID.ForeColor = System.Drawing.Color.Gray
        Me.xtbClientID.GotFocusColor = System.Drawing.Color.FromArgb(CType(CType(192, Byte), Integer), CType(CType(255, Byte), Integer), CType(CType(255, Byte), Integer))
        Me.xtbClientID.Location = New System.Drawing.Point(220, 189)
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
        Me.xtbClientID.TabIndex = 11
        Me.xtbClientID.TabOnReturnKey = True
        Me.xtbClientID.Text = "0"
        Me.xtbClientID.TextAlign = System.Windows.Forms.HorizontalAlignment.Right
        Me.xtbClientID.ValidData = True
        Me.xtbClientID.ValidKeys = ""
        Me.xtbClientID.ValidKeysData = Nothing
        '
        'lblDetails
        '
        Me.lblDetails.AutoSize = True
        Me.lblDetails.Font = New System.Drawing.Font("Tahoma", 8.25!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.lblDetails.Location = New System.Drawing.Point(4, 297)
        Me.lblDetails.Name = "lblDetails"
        Me.lblDetails.Size = New System.Drawing.Size(419, 13)
        Me.lblDetails.TabIndex = 17
        Me.lblDetails.Text = "*Mandatory details are required for Proprietorship Account(Annexure-2)"
        Me.lblDetails.Visible = False
        '
        'chkCDSL
        '
        Me.chkCDSL.AutoSize = True
        Me.chkCDSL.Enabled = False
        Me.chkCDSL.Location = New System.Drawing.Point(521, 172)
        Me.chkCDSL.Name = "chkCDSL"
        Me.chkCDSL.Size = New System.Drawing.Size(51, 17)
        Me.chkCDSL.TabIndex = 14
        Me.chkCDSL.Text = "CDSL"
        Me.chkCDSL.UseVisualStyleBackColor = True
        '
        'lblDPID
        '
        Me.lblDPID.AutoSize = True
        Me.lblDPID.Location = New System.Drawing.Point(349, 192)
        Me.lblDPID.Name = "lblDPID"
        Me.lblDPID.Size = New System.Drawing.Size(34, 13)
        Me.lblDPID.TabIndex = 12
        Me.lblDPID.Text = "DP ID"
        '
        'lblClentID
        '
        Me.lblClentID.AutoSize = True
        Me.lblClentID.Location = New System.Drawing.Point(170, 192)
        Me.lblClentID.Name = "lblClentID"
        Me.lblClentID.Size = New System.Drawing.Size(48, 13)
        Me.lblClentID.TabIndex = 10
        Me.lblClentID.Text = "Client ID"
        '
        'chkNSDL
        '
        Me.chkNSDL.AutoSize = True
        Me.chkNSDL.Enabled = False
        Me.chkNSDL.Location = New System.Drawing.Point(114, 190)
        Me.chkNSDL.Name = "chkNSDL"
        Me.chkNSDL.Size = New System.Drawing.Size(51, 17)
        Me.chkNSDL.TabIndex = 9
        Me.chkNSDL.Text = "NSDL"
        Me.chkNSDL.UseVisualStyleBackColor = True
        '
        'radDpHldgStmnt
        '
        Me.radDpHldgStmnt.AutoSize = True
        Me.radDpHldgStmnt.Enabled = False
        Me.radDpHldgStmnt.Font = New System.Drawing.Font("Tahoma", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.radDpHldgStmnt.Location = New System.Drawing.Point(564, 150)
        Me.radDpHldgStmnt.Name = "radDpHldgStmnt"
        Me.radDpHldgStmnt.Size = New System.Drawing.Size(213, 17)
        Me.radDpHldgStmnt.TabIndex = 8
        Me.radDpHldgStmnt.Text = "Valid DP Holding/Transaction statement"
        Me.radDpHldgStmnt.UseVisualStyleBackColor = True
        '
        'radDPSlip
        '
        Me.radDPSlip.AutoSize = True
        Me.radDPSlip.Enabled = False
        Me.radDPSlip.Font = New System.Drawing.Font("Tahoma", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.radDPSlip.Location = New System.Drawing.Point(369, 169)
        Me.radDPSlip.Name = "radDPSlip"
        Me.radDPSlip.Size = New System.Drawing.Size(196, 17)
        Me.radDPSlip.TabIndex = 7
        Me.radDPSlip.Text = "DP Slip with Client name pre-printed"
        Me.radDPSlip.UseVisualStyleBackColor = True
        '
        'radClientMaster
        '
        Me.radClientMaster.AutoSize = True
        Me.radClientMaster.Checked = True
        Me.radClientMaster.Enabled = False
        Me.radClientMaster.Font = New System.Drawing.Font("Tahoma", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.radClientMaster.Location = New System.Drawing.Point(175, 168)
        Me.radClientMaster.Name = "radClientMaster"
        Me.radClientMaster.Size = New System.Drawing.Size(195, 17)
        Me.radClientMaster.TabIndex = 6
        Me.radClientMaster.TabStop = True
        Me.radClientMaster.Text = "Copy of Client Master Issued by DP"
        Me.radClientMaster.UseVisualStyleBackColor = True
        '
        'chkDeclaration
        '
        Me.chkDeclaration.AutoSize = True
        Me.chkDeclaration.Enabled = False
        Me.chkDeclaration.Font = New System.Drawing.Font("Tahoma", 8.25!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.chkDeclaration.Location = New System.Drawing.Point(7, 356)
        Me.chkDeclaration.Name = "chkDeclaration"
        Me.chkDeclaration.Size = New System.Drawing.Size(464, 17)
        Me.chkDeclaration.TabIndex = 18
        Me.chkDeclaration.Text = "Declaration letter by firm on pre-printed letter head duly stamped and signed"
        Me.chkDeclaration.UseVisualStyleBackColor = True
        Me.chkDeclaration.Visible = False
        '
        'chkDPproof
        '
        Me.chkDPproof.AutoSize = True
        Me.chkDPproof.Enabled = False
        Me.chkDPproof.Font = New System.Drawing.Font("Tahoma", 8.25!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.chkDPproof.Location = New System.Drawing.Point(80, 170)
        Me.chkDPproof.Name = "chkDPproof"
        Me.chkDPproof.Size = New System.Drawing.Size(74, 17)
        Me.chkDPproof.TabIndex = 5
        Me.chkDPproof.Text = "DP Proof"
        Me.chkDPproof.UseVisualStyleBackColor = True
        '
        'LblAccountType
        '
        Me.LblAccountType.AutoSize = True
        Me.LblAccountType.Font = New System.Drawing.Font("Tahoma", 9.0!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.LblAccountType.ForeColor = System.Drawing.Color.DarkRed
        Me.LblAccountType.Location = New System.Drawing.Point(9, 11)
        Me.LblAccountType.Name = "LblAccountType"
        Me.LblAccountType.Size = New System.Drawing.Size(0, 14)
        Me.LblAccountType.TabIndex = 0
        '
        'chkNmdChq
        '
        Me.chkNmdChq.AutoSize = True
        Me.chkNmdChq.Enabled = False
        Me.chkNmdChq.Location = New System.Drawing.Point(105, 26)
        Me.chkNmdChq.Name = "chkNmdChq"
        Me.chkNmdChq.Size = New System.Drawing.Size(174, 17)
        Me.chkNmdChq.TabIndex = 1
        Me.chkNmdChq.Text = "Is name pre-printed on cheque"
        Me.chkNmdChq.UseVisualStyleBackColor = True
        '
        'xtbAmountC
        '
        Me.xtbAmountC.Alignment = 0
        Me.xtbAmountC.AllowNegative = False
        Me.xtbAmountC.AllowSpaces = False
        Me.xtbAmountC.AllowSplChars = False
        Me.xtbAmountC.Appearance = 0
        Me.xtbAmountC.AssocCtl = ""
        Me.xtbAmountC.BackColor = System.Drawing.Color.FromArgb(CType(CType(191, Byte), Integer), CType(CType(227, Byte), Integer), CType(CType(247, Byte), Integer))
        Me.xtbAmountC.BorderStyle1 = 1
        Me.xtbAmountC.CaseType = Global.xtb.xtb.eCaseType.None
        Me.xtbAmountC.DataType = Global.xtb.xtb.eDataType.Numeric
        Me.xtbAmountC.DateMask = "dd-MMM-yyyy"
        Me.xtbAmountC.DecimalPlaces = CType(2, Short)
        Me.xtbAmountC.DefaultText = "0"
        Me.xtbAmountC.DisabledColor = System.Drawing.Color.FromArgb(CType(CType(221, Byte), Integer), CType(CType(221, Byte), Integer), CType(CType(221, Byte), Integer))
        Me.xtbAmountC.Editable = True
        Me.xtbAmountC.Enabled = False
        Me.xtbAmountC.FieldName = ""
        Me.xtbAmountC.ForeColor = System.Drawing.Color.Gray
        Me.xtbAmountC.GotFocusColor = System.Drawing.Color.FromArgb(CType(CType(192, Byte), Integer), CType(CType(255, Byte), Integer), CType(CType(255, Byte), Integer))
        Me.xtbAmountC.Location = New System.Drawing.Point(574, 29)
        Me.xtbAmountC.LockedColor = System.Drawing.Color.FromArgb(CType(CType(190, Byte), Integer), CType(CType(222, Byte), Integer), CType(CType(223, Byte), Integer))
        Me.xtbAmountC.LockedForeColor = System.Drawing.Color.FromArgb(CType(CType(0, Byte), Integer), CType(CType(0, Byte), Integer), CType(CType(255, Byte), Integer))
        Me.xtbAmountC.LostFocusColor = System.Drawing.Color.FromArgb(CType(CType(220, Byte), Integer), CType(CType(240, Byte), Integer), CType(CType(255, Byte), Integer))
        Me.xtbAmountC.MaintainState = True
        Me.xtbAmountC.MaxLength = 20
        Me.xtbAmountC.MustFillColor = System.Drawing.Color.FromArgb(CType(CType(191, Byte), Integer), CType(CType(227, Byte), Integer), CType(CType(247, Byte), Integer))
        Me.xtbAmountC.Name = "xtbAmountC"
        Me.xtbAmountC.Persist = False
        Me.xtbAmountC.RangeMax = 0.0R
        Me.xtbAmountC.RangeMin = 0.0R
        Me.xtbAmountC.Required = False
        Me.xtbAmountC.SaveData = True
        Me.xtbAmountC.Size = New System.Drawing.Size(123, 21)
        Me.xtbAmountC.TabIndex = 32
        Me.xtbAmountC.TabOnReturnKey = True
        Me.xtbAmountC.Text = "0"
        Me.xtbAmountC.TextAlign = System.Windows.Forms.HorizontalAlignment.Right
        Me.xtbAmountC.ValidData = True
        Me.xtbAmountC.ValidKeys = ""
        Me.xtbAmountC.ValidKeysData = Nothing
        '
        'xtbChqNoC
        '
        Me.xtbChqNoC.Alignment = 0
        Me.xtbChqNoC.AllowNegative = False
        Me.xtbChqNoC.AllowSpaces = False
        Me.xtbChqNoC.AllowSplChars = False
        Me.xtbChqNoC.Appearance = 0
        Me.xtbChqNoC.AssocCtl = ""
        Me.xtbChqNoC.BackColor = System.Drawing.Color.FromArgb(CType(CType(191, Byte), Integer), CType(CType(227, Byte), Integer), CType(CType(247, Byte), Integer))
        Me.xtbChqNoC.BorderStyle1 = 1
        Me.xtbChqNoC.CaseType = Global.xtb.xtb.eCaseType.None
        Me.xtbChqNoC.DataType = Global.xtb.xtb.eDataType.Numeric
        Me.xtbChqNoC.DateMask = "dd-MMM-yyyy"
        Me.xtbChqNoC.DecimalPlaces = CType(0, Short)
        Me.xtbChqNoC.DefaultText = "0"
        Me.xtbChqNoC.DisabledColor = System.Drawing.Color.FromArgb(CType(CType(221, Byte), Integer), CType(CType(221, Byte), Integer), CType(CType(221, Byte), Integer))
        Me.xtbChqNoC.Editable = True
        Me.xtbChqNoC.Enabled = False
        Me.xtbChqNoC.FieldName = ""
        Me.xtbChqNoC.ForeColor = System.Drawing.Color.Gray
        Me.xtbChqNoC.GotFocusColor = System.Drawing.Color.FromArgb(CType(CType(192, Byte), Integer), CType(CType(255, Byte), Integer), CType(CType(255, Byte), Integer))
        Me.xtbChqNoC.Location = New System.Drawing.Point(445, 29)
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
        Me.xtbChqNoC.Text = "0"
        Me.xtbChqNoC.TextAlign = System.Windows.Forms.HorizontalAlignment.Right
        Me.xtbChqNoC.ValidData = True
        Me.xtbChqNoC.ValidKeys = ""
        Me.xtbChqNoC.ValidKeysData = Nothing
        '
        'xtbBankAccNoC
        '
        Me.xtbBankAccNoC.Alignment = 0
        Me.xtbBankAccNoC.AllowNegative = False
        Me.xtbBankAccNoC.AllowSpaces = False
        Me.xtbBankAccNoC.AllowSplChars = False
        Me.xtbBankAccNoC.Appearance = 0
        Me.xtbBankAccNoC.AssocCtl = ""
        Me.xtbBankAccNoC.BackColor = System.Drawing.Color.FromArgb(CType(CType(191, Byte), Integer), CType(CType(227, Byte), Integer), CType(CType(247, Byte), Integer))
        Me.xtbBankAccNoC.BorderStyle1 = 1
        Me.xtbBankAccNoC.CaseType = Global.xtb.xtb.eCaseType.None
        Me.xtbBankAccNoC.DataType = Global.xtb.xtb.eDataType.Text
        Me.xtbBankAccNoC.DateMask = "dd-MMM-yyyy"
        Me.xtbBankAccNoC.DecimalPlaces = CType(0, Short)
        Me.xtbBankAccNoC.DefaultText = "0"
        Me.xtbBankAccNoC.DisabledColor = System.Drawing.Color.FromArgb(CType(CType(221, Byte), Integer), CType(CType(221, Byte), Integer), CType(CType(221, Byte), Integer))
        Me.xtbBankAccNoC.Editable = True
        Me.xtbBankAccNoC.Enabled = False
        Me.xtbBankAccNoC.FieldName = ""
        Me.xtbBankAccNoC.ForeColor = System.Drawing.Color.Gray
        Me.xtbBankAccNoC.GotFocusColor = System.Drawing.Color.FromArgb(CType(CType(192, Byte), Integer), CType(CType(255, Byte), Integer), CType(CType(255, Byte), Integer))
        Me.xtbBankAccNoC.Location = New System.Drawing.Point(316, 29)
        Me.xtbBankAccNoC.LockedColor = System.Drawing.Color.FromArgb(CType(CType(190, Byte), Integer), CType(CType(222, Byte), Integer), CType(CType(223, Byte), Integer))
        Me.xtbBankAccNoC.LockedForeColor = System.Drawing.Color.FromArgb(CType(CType(0, Byte), Integer), CType(CType(0, Byte), Integer), CType(CType(255, Byte), Integer))
    End Sub

End Class
End Namespace
