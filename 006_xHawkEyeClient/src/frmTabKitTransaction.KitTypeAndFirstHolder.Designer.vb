Namespace xHawkEyeClient
Partial Class frmTabKitTransaction
    Inherits System.Windows.Forms.Form

    'NOTE: The following procedure is required by the Windows Form Designer
    'It can be modified using the Windows Form Designer.  
    'Do not modify it using the code editor.
    <System.Diagnostics.DebuggerStepThrough()> _
    Private Sub InitializeComponentPart4()

        Me.lblAccTypeDetails.TabIndex = 13
        Me.lblAccTypeDetails.Text = "In the name of Partenership firm"
        '
        'lblSelect
        '
        Me.lblSelect.AutoSize = True
        Me.lblSelect.Font = New System.Drawing.Font("Tahoma", 8.25!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.lblSelect.ForeColor = System.Drawing.Color.Red
        Me.lblSelect.Location = New System.Drawing.Point(208, 38)
        Me.lblSelect.Name = "lblSelect"
        Me.lblSelect.Size = New System.Drawing.Size(158, 13)
        Me.lblSelect.TabIndex = 3
        Me.lblSelect.Text = "(Select Account Type first)"
        Me.lblSelect.Visible = False
        '
        'lblMandat
        '
        Me.lblMandat.AutoSize = True
        Me.lblMandat.Font = New System.Drawing.Font("Tahoma", 8.25!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.lblMandat.ForeColor = System.Drawing.SystemColors.ActiveCaption
        Me.lblMandat.Location = New System.Drawing.Point(12, 38)
        Me.lblMandat.Name = "lblMandat"
        Me.lblMandat.Size = New System.Drawing.Size(200, 13)
        Me.lblMandat.TabIndex = 2
        Me.lblMandat.Text = "Fields marked as * are mandatory"
        '
        'lblPin
        '
        Me.lblPin.AutoSize = True
        Me.lblPin.Font = New System.Drawing.Font("Tahoma", 8.25!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.lblPin.Location = New System.Drawing.Point(304, 410)
        Me.lblPin.Name = "lblPin"
        Me.lblPin.Size = New System.Drawing.Size(58, 13)
        Me.lblPin.TabIndex = 61
        Me.lblPin.Text = "Pincode*"
        '
        'lblState
        '
        Me.lblState.AutoSize = True
        Me.lblState.Font = New System.Drawing.Font("Tahoma", 8.25!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.lblState.Location = New System.Drawing.Point(304, 384)
        Me.lblState.Name = "lblState"
        Me.lblState.Size = New System.Drawing.Size(45, 13)
        Me.lblState.TabIndex = 59
        Me.lblState.Text = "State*"
        '
        'lblCity
        '
        Me.lblCity.AutoSize = True
        Me.lblCity.Font = New System.Drawing.Font("Tahoma", 8.25!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.lblCity.Location = New System.Drawing.Point(304, 361)
        Me.lblCity.Name = "lblCity"
        Me.lblCity.Size = New System.Drawing.Size(36, 13)
        Me.lblCity.TabIndex = 57
        Me.lblCity.Text = "City*"
        '
        'lblAddr3
        '
        Me.lblAddr3.AutoSize = True
        Me.lblAddr3.Font = New System.Drawing.Font("Tahoma", 8.25!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.lblAddr3.Location = New System.Drawing.Point(304, 335)
        Me.lblAddr3.Name = "lblAddr3"
        Me.lblAddr3.Size = New System.Drawing.Size(63, 13)
        Me.lblAddr3.TabIndex = 55
        Me.lblAddr3.Text = "Address 3"
        '
        'lblAddr2
        '
        Me.lblAddr2.AutoSize = True
        Me.lblAddr2.Font = New System.Drawing.Font("Tahoma", 8.25!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.lblAddr2.Location = New System.Drawing.Point(304, 308)
        Me.lblAddr2.Name = "lblAddr2"
        Me.lblAddr2.Size = New System.Drawing.Size(63, 13)
        Me.lblAddr2.TabIndex = 53
        Me.lblAddr2.Text = "Address 2"
        '
        'lblAddr1
        '
        Me.lblAddr1.AutoSize = True
        Me.lblAddr1.Font = New System.Drawing.Font("Tahoma", 8.25!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.lblAddr1.Location = New System.Drawing.Point(304, 281)
        Me.lblAddr1.Name = "lblAddr1"
        Me.lblAddr1.Size = New System.Drawing.Size(70, 13)
        Me.lblAddr1.TabIndex = 51
        Me.lblAddr1.Text = "Address 1*"
        '
        'lblStatus
        '
        Me.lblStatus.AutoSize = True
        Me.lblStatus.Font = New System.Drawing.Font("Tahoma", 8.25!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.lblStatus.Location = New System.Drawing.Point(293, 203)
        Me.lblStatus.Name = "lblStatus"
        Me.lblStatus.Size = New System.Drawing.Size(79, 13)
        Me.lblStatus.TabIndex = 49
        Me.lblStatus.Text = "Client Status"
        '
        'lblDate
        '
        Me.lblDate.AutoSize = True
        Me.lblDate.Font = New System.Drawing.Font("Tahoma", 8.25!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.lblDate.Location = New System.Drawing.Point(254, 175)
        Me.lblDate.Name = "lblDate"
        Me.lblDate.Size = New System.Drawing.Size(129, 13)
        Me.lblDate.TabIndex = 47
        Me.lblDate.Text = "Date of Incorporation"
        '
        'lblFaxNo
        '
        Me.lblFaxNo.AutoSize = True
        Me.lblFaxNo.Font = New System.Drawing.Font("Tahoma", 8.25!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.lblFaxNo.Location = New System.Drawing.Point(308, 147)
        Me.lblFaxNo.Name = "lblFaxNo"
        Me.lblFaxNo.Size = New System.Drawing.Size(47, 13)
        Me.lblFaxNo.TabIndex = 45
        Me.lblFaxNo.Text = "Fax No."
        '
        'lblMobNo
        '
        Me.lblMobNo.AutoSize = True
        Me.lblMobNo.Font = New System.Drawing.Font("Tahoma", 8.25!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.lblMobNo.Location = New System.Drawing.Point(308, 118)
        Me.lblMobNo.Name = "lblMobNo"
        Me.lblMobNo.Size = New System.Drawing.Size(67, 13)
        Me.lblMobNo.TabIndex = 43
        Me.lblMobNo.Text = "Mobile No. "
        '
        'lblPh3
        '
        Me.lblPh3.AutoSize = True
        Me.lblPh3.Font = New System.Drawing.Font("Tahoma", 8.25!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.lblPh3.Location = New System.Drawing.Point(8, 506)
        Me.lblPh3.Name = "lblPh3"
        Me.lblPh3.Size = New System.Drawing.Size(69, 13)
        Me.lblPh3.TabIndex = 41
        Me.lblPh3.Text = "Phone No.3"
        '
        'lblPh2
        '
        Me.lblPh2.AutoSize = True
        Me.lblPh2.Font = New System.Drawing.Font("Tahoma", 8.25!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.lblPh2.Location = New System.Drawing.Point(8, 480)
        Me.lblPh2.Name = "lblPh2"
        Me.lblPh2.Size = New System.Drawing.Size(69, 13)
        Me.lblPh2.TabIndex = 39
        Me.lblPh2.Text = "Phone No.2"
        '
        'lblPh1
        '
        Me.lblPh1.AutoSize = True
        Me.lblPh1.Font = New System.Drawing.Font("Tahoma", 8.25!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.lblPh1.Location = New System.Drawing.Point(7, 454)
        Me.lblPh1.Name = "lblPh1"
        Me.lblPh1.Size = New System.Drawing.Size(69, 13)
        Me.lblPh1.TabIndex = 37
        Me.lblPh1.Text = "Phone No.1"
        '
        'lblSTDCode
        '
        Me.lblSTDCode.AutoSize = True
        Me.lblSTDCode.Font = New System.Drawing.Font("Tahoma", 8.25!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.lblSTDCode.Location = New System.Drawing.Point(7, 428)
        Me.lblSTDCode.Name = "lblSTDCode"
        Me.lblSTDCode.Size = New System.Drawing.Size(60, 13)
        Me.lblSTDCode.TabIndex = 35
        Me.lblSTDCode.Text = "STD Code"
        '
        'lblPanNo
        '
        Me.lblPanNo.AutoSize = True
        Me.lblPanNo.Font = New System.Drawing.Font("Tahoma", 8.25!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.lblPanNo.Location = New System.Drawing.Point(7, 138)
        Me.lblPanNo.Name = "lblPanNo"
        Me.lblPanNo.Size = New System.Drawing.Size(56, 13)
        Me.lblPanNo.TabIndex = 14
        Me.lblPanNo.Text = "PAN No.*"
        '
        'lblBDE
        '
        Me.lblBDE.AutoSize = True
        Me.lblBDE.Font = New System.Drawing.Font("Tahoma", 8.25!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.lblBDE.Location = New System.Drawing.Point(5, 404)
        Me.lblBDE.Name = "lblBDE"
        Me.lblBDE.Size = New System.Drawing.Size(100, 13)
        Me.lblBDE.TabIndex = 33
        Me.lblBDE.Text = "Acquisition Code"
        '
        'lblMA
        '
        Me.lblMA.AutoSize = True
        Me.lblMA.Font = New System.Drawing.Font("Tahoma", 8.25!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.lblMA.Location = New System.Drawing.Point(8, 380)
        Me.lblMA.Name = "lblMA"
        Me.lblMA.Size = New System.Drawing.Size(56, 13)
        Me.lblMA.TabIndex = 31
        Me.lblMA.Text = "MA Code"
        '
        'lblRM
        '
        Me.lblRM.Font = New System.Drawing.Font("Tahoma", 8.25!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.lblRM.Location = New System.Drawing.Point(8, 320)
        Me.lblRM.Name = "lblRM"
        Me.lblRM.Size = New System.Drawing.Size(79, 30)
        Me.lblRM.TabIndex = 27
        Me.lblRM.Text = "Advisor Code (RM)*"
        '
        'lblEmail
        '
        Me.lblEmail.AutoSize = True
        Me.lblEmail.Font = New System.Drawing.Font("Tahoma", 8.25!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.lblEmail.Location = New System.Drawing.Point(8, 298)
        Me.lblEmail.Name = "lblEmail"
        Me.lblEmail.Size = New System.Drawing.Size(62, 13)
        Me.lblEmail.TabIndex = 25
        Me.lblEmail.Text = "Email-ID*"
        '
        'lblClientName
        '
        Me.lblClientName.AutoSize = True
        Me.lblClientName.Font = New System.Drawing.Font("Tahoma", 8.25!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.lblClientName.Location = New System.Drawing.Point(100, 167)
        Me.lblClientName.Name = "lblClientName"
        Me.lblClientName.Size = New System.Drawing.Size(81, 13)
        Me.lblClientName.TabIndex = 17
        Me.lblClientName.Text = "Client Name*"
        '
        'lblEKitNo
        '
        Me.lblEKitNo.AutoSize = True
        Me.lblEKitNo.Font = New System.Drawing.Font("Tahoma", 8.25!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.lblEKitNo.Location = New System.Drawing.Point(7, 87)
        Me.lblEKitNo.Name = "lblEKitNo"
        Me.lblEKitNo.Size = New System.Drawing.Size(87, 13)
        Me.lblEKitNo.TabIndex = 7
        Me.lblEKitNo.Text = "Equity Kit No.*"
        Me.lblEKitNo.Visible = False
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
        'tabMain
        '
        Me.tabMain.BackColor = System.Drawing.Color.Azure
        Me.tabMain.Controls.Add(Me.lblCount)
        Me.tabMain.Controls.Add(Me.lblText)
        Me.tabMain.Controls.Add(Me.lblKiType)
        Me.tabMain.Controls.Add(Me.btnNext)
        Me.tabMain.Controls.Add(Me.grpKitType)
        Me.tabMain.Controls.Add(Me.grpAccType)
        Me.tabMain.Controls.Add(Me.lblAcctyp)
        Me.tabMain.Location = New System.Drawing.Point(4, 22)
        Me.tabMain.Name = "tabMain"
        Me.tabMain.Size = New System.Drawing.Size(870, 601)
        Me.tabMain.TabIndex = 2
        Me.tabMain.Text = "Main Option"
        Me.tabMain.UseVisualStyleBackColor = True
        '
        'lblCount
        '
        Me.lblCount.AutoSize = True
        Me.lblCount.Location = New System.Drawing.Point(580, 23)
        Me.lblCount.Name = "lblCount"
        Me.lblCount.Size = New System.Drawing.Size(38, 13)
        Me.lblCount.TabIndex = 0
        Me.lblCount.Text = "Label3"
        '
        'lblText
        '
        Me.lblText.AutoSize = True
        Me.lblText.Font = New System.Drawing.Font("Tahoma", 11.25!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.lblText.Location = New System.Drawing.Point(176, 162)
        Me.lblText.Name = "lblText"
        Me.lblText.Size = New System.Drawing.Size(293, 18)
        Me.lblText.TabIndex = 1
        Me.lblText.Text = "Select Kit Type and Account Type First"
        '
        'lblKiType
        '
        Me.lblKiType.AutoSize = True
        Me.lblKiType.Font = New System.Drawing.Font("Tahoma", 9.75!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.lblKiType.Location = New System.Drawing.Point(176, 199)
        Me.lblKiType.Name = "lblKiType"
        Me.lblKiType.Size = New System.Drawing.Size(59, 16)
        Me.lblKiType.TabIndex = 2
        Me.lblKiType.Text = "Kit type"
        '
        'btnNext
        '
        Me.btnNext.Font = New System.Drawing.Font("Tahoma", 9.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.btnNext.Location = New System.Drawing.Point(620, 403)
        Me.btnNext.Name = "btnNext"
        Me.btnNext.Size = New System.Drawing.Size(75, 23)
        Me.btnNext.TabIndex = 6
        Me.btnNext.Text = "&Next"
        Me.btnNext.UseVisualStyleBackColor = True
        '
        'grpKitType
        '
        Me.grpKitType.Controls.Add(Me.chkDPM)
        Me.grpKitType.Controls.Add(Me.chkCommodity)
        Me.grpKitType.Controls.Add(Me.chkEquity)
        Me.grpKitType.Location = New System.Drawing.Point(179, 226)
        Me.grpKitType.Name = "grpKitType"
        Me.grpKitType.Size = New System.Drawing.Size(222, 140)
        Me.grpKitType.TabIndex = 3
        Me.grpKitType.TabStop = False
        '
        'chkDPM
        '
        Me.chkDPM.AutoSize = True
        Me.chkDPM.Font = New System.Drawing.Font("Tahoma", 9.75!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.chkDPM.Location = New System.Drawing.Point(4, 106)
        Me.chkDPM.Name = "chkDPM"
        Me.chkDPM.Size = New System.Drawing.Size(42, 20)
        Me.chkDPM.TabIndex = 2
        Me.chkDPM.Text = "DP"
        Me.chkDPM.UseVisualStyleBackColor = True
        '
        'chkCommodity
        '
        Me.chkCommodity.AutoSize = True
        Me.chkCommodity.Font = New System.Drawing.Font("Tahoma", 9.75!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.chkCommodity.Location = New System.Drawing.Point(3, 60)
        Me.chkCommodity.Name = "chkCommodity"
        Me.chkCommodity.Size = New System.Drawing.Size(91, 20)
        Me.chkCommodity.TabIndex = 1
        Me.chkCommodity.Text = "Commodity"
        Me.chkCommodity.UseVisualStyleBackColor = True
        '
        'chkEquity
        '
        Me.chkEquity.AutoSize = True
        Me.chkEquity.Font = New System.Drawing.Font("Tahoma", 9.75!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.chkEquity.Location = New System.Drawing.Point(4, 18)
        Me.chkEquity.Name = "chkEquity"
        Me.chkEquity.Size = New System.Drawing.Size(61, 20)
        Me.chkEquity.TabIndex = 0
        Me.chkEquity.Text = "Equity"
        Me.chkEquity.UseVisualStyleBackColor = True
        '
        'grpAccType
        '
        Me.grpAccType.Controls.Add(Me.radProp)
        Me.grpAccType.Controls.Add(Me.radAccHUF)
        Me.grpAccType.Controls.Add(Me.radAccCorpComp)
        Me.grpAccType.Controls.Add(Me.radAccPartnerShip)
        Me.grpAccType.Controls.Add(Me.radAccIndividual)
        Me.grpAccType.Location = New System.Drawing.Point(473, 226)
        Me.grpAccType.Name = "grpAccType"
        Me.grpAccType.Size = New System.Drawing.Size(222, 140)
        Me.grpAccType.TabIndex = 5
        Me.grpAccType.TabStop = False
        '
        'radProp
        '
        Me.radProp.AutoSize = True
        Me.radProp.Font = New System.Drawing.Font("Tahoma", 9.75!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.radProp.Location = New System.Drawing.Point(4, 42)
        Me.radProp.Name = "radProp"
        Me.radProp.Size = New System.Drawing.Size(106, 20)
        Me.radProp.TabIndex = 1
        Me.radProp.Text = "Proprietorship"
        Me.radProp.UseVisualStyleBackColor = True
        '
        'radAccHUF
        '
        Me.radAccHUF.AutoSize = True
        Me.radAccHUF.Font = New System.Drawing.Font("Tahoma", 9.75!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.radAccHUF.Location = New System.Drawing.Point(4, 112)
        Me.radAccHUF.Name = "radAccHUF"
        Me.radAccHUF.Size = New System.Drawing.Size(49, 20)
        Me.radAccHUF.TabIndex = 4
        Me.radAccHUF.Text = "HUF"
        Me.radAccHUF.UseVisualStyleBackColor = True
        '
        'radAccCorpComp
        '
        Me.radAccCorpComp.AutoSize = True
        Me.radAccCorpComp.Font = New System.Drawing.Font("Tahoma", 9.75!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.radAccCorpComp.Location = New System.Drawing.Point(4, 89)
        Me.radAccCorpComp.Name = "radAccCorpComp"
        Me.radAccCorpComp.Size = New System.Drawing.Size(141, 20)
        Me.radAccCorpComp.TabIndex = 3
        Me.radAccCorpComp.Text = "Corporate/Company"
        Me.radAccCorpComp.UseVisualStyleBackColor = True
        '
        'radAccPartnerShip
        '
        Me.radAccPartnerShip.AutoSize = True
        Me.radAccPartnerShip.Font = New System.Drawing.Font("Tahoma", 9.75!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.radAccPartnerShip.Location = New System.Drawing.Point(4, 65)
        Me.radAccPartnerShip.Name = "radAccPartnerShip"
        Me.radAccPartnerShip.Size = New System.Drawing.Size(91, 20)
        Me.radAccPartnerShip.TabIndex = 2
        Me.radAccPartnerShip.Text = "Partnership"
        Me.radAccPartnerShip.UseVisualStyleBackColor = True
        '
        'radAccIndividual
        '
        Me.radAccIndividual.AutoSize = True
        Me.radAccIndividual.Font = New System.Drawing.Font("Tahoma", 9.75!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.radAccIndividual.Location = New System.Drawing.Point(4, 17)
        Me.radAccIndividual.Name = "radAccIndividual"
        Me.radAccIndividual.Size = New System.Drawing.Size(80, 20)
        Me.radAccIndividual.TabIndex = 0
        Me.radAccIndividual.Text = "Individual"
        Me.radAccIndividual.UseVisualStyleBackColor = True
        '
        'lblAcctyp
        '
        Me.lblAcctyp.AutoSize = True
        Me.lblAcctyp.Font = New System.Drawing.Font("Tahoma", 9.75!, System.Drawing.FontStyle.Bold)
        Me.lblAcctyp.Location = New System.Drawing.Point(470, 199)
        Me.lblAcctyp.Name = "lblAcctyp"
        Me.lblAcctyp.Size = New System.Drawing.Size(97, 16)
        Me.lblAcctyp.TabIndex = 4
        Me.lblAcctyp.Text = "Account Type"
        '
        'tbcKitTransaction
        '
        Me.tbcKitTransaction.Controls.Add(Me.tabMain)
        Me.tbcKitTransaction.Controls.Add(Me.tbcpClientDetails)
        Me.tbcKitTransaction.Controls.Add(Me.tbcpDocDetails)
        Me.tbcKitTransaction.Controls.Add(Me.tbcpFirstHolder)
        Me.tbcKitTransaction.Controls.Add(Me.tbcpSecondHolder)
        Me.tbcKitTransaction.Controls.Add(Me.tbClientBankDetails)
        Me.tbcKitTransaction.Controls.Add(Me.tbScans)
        Me.tbcKitTransaction.Location = New System.Drawing.Point(3, 2)
        Me.tbcKitTransaction.Name = "tbcKitTransaction"
        Me.tbcKitTransaction.SelectedIndex = 0
        Me.tbcKitTransaction.Size = New System.Drawing.Size(878, 627)
        Me.tbcKitTransaction.TabIndex = 0
        '
        'tbcpFirstHolder
        '
        Me.tbcpFirstHolder.Controls.Add(Me.btnFNext)
        Me.tbcpFirstHolder.Controls.Add(Me.btnNext_FH)
        Me.tbcpFirstHolder.Controls.Add(Me.grpAccForm_FH)
        Me.tbcpFirstHolder.Location = New System.Drawing.Point(4, 22)
        Me.tbcpFirstHolder.Name = "tbcpFirstHolder"
        Me.tbcpFirstHolder.Padding = New System.Windows.Forms.Padding(3)
        Me.tbcpFirstHolder.Size = New System.Drawing.Size(870, 601)
        Me.tbcpFirstHolder.TabIndex = 3
        Me.tbcpFirstHolder.Text = "First Holder"
        Me.tbcpFirstHolder.UseVisualStyleBackColor = True
        '
        'btnFNext
        '
        Me.btnFNext.Location = New System.Drawing.Point(746, 519)
        Me.btnFNext.Name = "btnFNext"
        Me.btnFNext.Size = New System.Drawing.Size(75, 23)
        Me.btnFNext.TabIndex = 4
        Me.btnFNext.Text = "Next"
        Me.btnFNext.UseVisualStyleBackColor = True
        '
        'btnNext_FH
        '
        Me.btnNext_FH.Location = New System.Drawing.Point(905, 519)
        Me.btnNext_FH.Name = "btnNext_FH"
        Me.btnNext_FH.Size = New System.Drawing.Size(75, 23)
        Me.btnNext_FH.TabIndex = 3
        Me.btnNext_FH.Text = "Next"
        Me.btnNext_FH.UseVisualStyleBackColor = True
        '
        'grpAccForm_FH
        '
        Me.grpAccForm_FH.BackColor = System.Drawing.Color.Azure
        Me.grpAccForm_FH.Controls.Add(Me.lblLName_FH)
        Me.grpAccForm_FH.Controls.Add(Me.lblMName_FH)
        Me.grpAccForm_FH.Controls.Add(Me.lblFirstName_FH)
        Me.grpAccForm_FH.Controls.Add(Me.xtbLName_FH)
        Me.grpAccForm_FH.Controls.Add(Me.xtbMName_FH)
        Me.grpAccForm_FH.Controls.Add(Me.lblInitials_FH)
        Me.grpAccForm_FH.Controls.Add(Me.xtbPinCode_FH)
        Me.grpAccForm_FH.Controls.Add(Me.dtpDate_FH)
        Me.grpAccForm_FH.Controls.Add(Me.cmbInitials_FH)
        Me.grpAccForm_FH.Controls.Add(Me.Panel4)
        Me.grpAccForm_FH.Controls.Add(Me.lblSelect_FH)
        Me.grpAccForm_FH.Controls.Add(Me.lblMandat_FH)
        Me.grpAccForm_FH.Controls.Add(Me.cmbState_FH)
        Me.grpAccForm_FH.Controls.Add(Me.xtbCity_FH)
        Me.grpAccForm_FH.Controls.Add(Me.xtbAddress3_FH)
        Me.grpAccForm_FH.Controls.Add(Me.xtbAddress2_FH)
        Me.grpAccForm_FH.Controls.Add(Me.xtbAddress1_FH)
        Me.grpAccForm_FH.Controls.Add(Me.xtbFaxNo_FH)
        Me.grpAccForm_FH.Controls.Add(Me.xtbMobileNo_FH)
        Me.grpAccForm_FH.Controls.Add(Me.Label45)
        Me.grpAccForm_FH.Controls.Add(Me.Label46)
        Me.grpAccForm_FH.Controls.Add(Me.Label47)
        Me.grpAccForm_FH.Controls.Add(Me.Label48)
        Me.grpAccForm_FH.Controls.Add(Me.Label49)
        Me.grpAccForm_FH.Controls.Add(Me.Label50)
        Me.grpAccForm_FH.Controls.Add(Me.lblDate_FH)
        Me.grpAccForm_FH.Controls.Add(Me.lblFaxNo_FH)
        Me.grpAccForm_FH.Controls.Add(Me.lblMobileNo_FH)
        Me.grpAccForm_FH.Controls.Add(Me.xtbPhoneNo3_FH)
        Me.grpAccForm_FH.Controls.Add(Me.xtbPhoneNo2_FH)
        Me.grpAccForm_FH.Controls.Add(Me.xtbPhoneNo1_FH)
        Me.grpAccForm_FH.Controls.Add(Me.xtbSTDCode_FH)
        Me.grpAccForm_FH.Controls.Add(Me.xtbPanNo_FH)
        Me.grpAccForm_FH.Controls.Add(Me.xtbBDECode_FH)
        Me.grpAccForm_FH.Controls.Add(Me.xtbMACode_FH)
        Me.grpAccForm_FH.Controls.Add(Me.xtbRMCode_FH)
        Me.grpAccForm_FH.Controls.Add(Me.xtbEmail_FH)
        Me.grpAccForm_FH.Controls.Add(Me.lblPh3_FH)
        Me.grpAccForm_FH.Controls.Add(Me.lblPh2_FH)
        Me.grpAccForm_FH.Controls.Add(Me.lblPh1_FH)
        Me.grpAccForm_FH.Controls.Add(Me.lblSTDCode_FH)
        Me.grpAccForm_FH.Controls.Add(Me.lbl)
        Me.grpAccForm_FH.Controls.Add(Me.lblBDECode_FH)
        Me.grpAccForm_FH.Controls.Add(Me.lblMACode_FH)
        Me.grpAccForm_FH.Controls.Add(Me.lblRMCode_FH)
        Me.grpAccForm_FH.Controls.Add(Me.lblEmail_FH)
        Me.grpAccForm_FH.Controls.Add(Me.xtbFName_FH)
        Me.grpAccForm_FH.Controls.Add(Me.lblClientName_FH)
        Me.grpAccForm_FH.Controls.Add(Me.lblAcc_FH)
        Me.grpAccForm_FH.Font = New System.Drawing.Font("Microsoft Sans Serif", 9.0!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.grpAccForm_FH.ForeColor = System.Drawing.SystemColors.WindowText
        Me.grpAccForm_FH.Location = New System.Drawing.Point(6, 6)
        Me.grpAccForm_FH.Name = "grpAccForm_FH"
        Me.grpAccForm_FH.Size = New System.Drawing.Size(815, 507)
        Me.grpAccForm_FH.TabIndex = 0
        Me.grpAccForm_FH.TabStop = False
        '
        'lblLName_FH
        '
        Me.lblLName_FH.AutoSize = True
        Me.lblLName_FH.Location = New System.Drawing.Point(8, 158)
        Me.lblLName_FH.Name = "lblLName_FH"
        Me.lblLName_FH.Size = New System.Drawing.Size(76, 15)
        Me.lblLName_FH.TabIndex = 11
        Me.lblLName_FH.Text = "Last Name"
        '
        'lblMName_FH
        '
        Me.lblMName_FH.AutoSize = True
        Me.lblMName_FH.Location = New System.Drawing.Point(8, 133)
        Me.lblMName_FH.Name = "lblMName_FH"
        Me.lblMName_FH.Size = New System.Drawing.Size(97, 15)
        Me.lblMName_FH.TabIndex = 9
        Me.lblMName_FH.Text = "Middle Name:"
        '
        'lblFirstName_FH
        '
        Me.lblFirstName_FH.AutoSize = True
        Me.lblFirstName_FH.Location = New System.Drawing.Point(7, 106)
        Me.lblFirstName_FH.Name = "lblFirstName_FH"
        Me.lblFirstName_FH.Size = New System.Drawing.Size(81, 15)
        Me.lblFirstName_FH.TabIndex = 7
        Me.lblFirstName_FH.Text = "First Name:"
        '
        'xtbLName_FH
        '
        Me.xtbLName_FH.Alignment = xtb.xtb.eAlignment.Left
        Me.xtbLName_FH.AllowNegative = False
        Me.xtbLName_FH.AllowSpaces = True
        Me.xtbLName_FH.AllowSplChars = False
        Me.xtbLName_FH.Appearance = 0
        Me.xtbLName_FH.AssocCtl = ""
        Me.xtbLName_FH.BackColor = System.Drawing.Color.FromArgb(CType(CType(191, Byte), Integer), CType(CType(227, Byte), Integer), CType(CType(247, Byte), Integer))
        Me.xtbLName_FH.BorderStyle1 = xtb.xtb.eBorderStyle.FixedSingle
        Me.xtbLName_FH.CaseType = xtb.xtb.eCaseType.LowerAllProper
        Me.xtbLName_FH.DataType = xtb.xtb.eDataType.DT_STR
        Me.xtbLName_FH.DateMask = "dd-MMM-yyyy"
        Me.xtbLName_FH.DecimalPlaces = CType(0, Short)
        Me.xtbLName_FH.DefaultText = ""
        Me.xtbLName_FH.DisabledColor = System.Drawing.Color.FromArgb(CType(CType(221, Byte), Integer), CType(CType(221, Byte), Integer), CType(CType(221, Byte), Integer))
        Me.xtbLName_FH.Editable = True
        Me.xtbLName_FH.FieldName = ""
        Me.xtbLName_FH.ForeColor = System.Drawing.Color.Gray
        Me.xtbLName_FH.GotFocusColor = System.Drawing.Color.FromArgb(CType(CType(192, Byte), Integer), CType(CType(255, Byte), Integer), CType(CType(255, Byte), Integer))
        Me.xtbLName_FH.Location = New System.Drawing.Point(113, 159)
        Me.xtbLName_FH.LockedColor = System.Drawing.Color.FromArgb(CType(CType(190, Byte), Integer), CType(CType(222, Byte), Integer), CType(CType(223, Byte), Integer))
        Me.xtbLName_FH.LockedForeColor = System.Drawing.Color.FromArgb(CType(CType(0, Byte), Integer), CType(CType(0, Byte), Integer), CType(CType(255, Byte), Integer))
        Me.xtbLName_FH.LostFocusColor = System.Drawing.Color.FromArgb(CType(CType(220, Byte), Integer), CType(CType(240, Byte), Integer), CType(CType(255, Byte), Integer))
        Me.xtbLName_FH.MaintainState = True
        Me.xtbLName_FH.MaxLength = 100
        Me.xtbLName_FH.MustFillColor = System.Drawing.Color.FromArgb(CType(CType(191, Byte), Integer), CType(CType(227, Byte), Integer), CType(CType(247, Byte), Integer))
        Me.xtbLName_FH.Name = "xtbLName_FH"
        Me.xtbLName_FH.Persist = False
        Me.xtbLName_FH.RangeMax = 0.0R
        Me.xtbLName_FH.RangeMin = 0.0R
        Me.xtbLName_FH.Required = True
        Me.xtbLName_FH.SaveData = True
        Me.xtbLName_FH.Size = New System.Drawing.Size(150, 21)
        Me.xtbLName_FH.TabIndex = 12
        Me.xtbLName_FH.TabOnReturnKey = True
        Me.xtbLName_FH.Tag = ""
        Me.xtbLName_FH.ValidData = False
        Me.xtbLName_FH.ValidKeys = ""
        Me.xtbLName_FH.ValidKeysData = Nothing
        '
        'xtbMName_FH
        '
        Me.xtbMName_FH.Alignment = xtb.xtb.eAlignment.Left
        Me.xtbMName_FH.AllowNegative = False
        Me.xtbMName_FH.AllowSpaces = True
        Me.xtbMName_FH.AllowSplChars = False
        Me.xtbMName_FH.Appearance = 0
        Me.xtbMName_FH.AssocCtl = ""
        Me.xtbMName_FH.BackColor = System.Drawing.Color.FromArgb(CType(CType(191, Byte), Integer), CType(CType(227, Byte), Integer), CType(CType(247, Byte), Integer))
        Me.xtbMName_FH.BorderStyle1 = xtb.xtb.eBorderStyle.FixedSingle
        Me.xtbMName_FH.CaseType = xtb.xtb.eCaseType.LowerAllProper
        Me.xtbMName_FH.DataType = xtb.xtb.eDataType.DT_STR
        Me.xtbMName_FH.DateMask = "dd-MMM-yyyy"
        Me.xtbMName_FH.DecimalPlaces = CType(0, Short)
        Me.xtbMName_FH.DefaultText = ""
        Me.xtbMName_FH.DisabledColor = System.Drawing.Color.FromArgb(CType(CType(221, Byte), Integer), CType(CType(221, Byte), Integer), CType(CType(221, Byte), Integer))
        Me.xtbMName_FH.Editable = True
        Me.xtbMName_FH.FieldName = ""
        Me.xtbMName_FH.ForeColor = System.Drawing.Color.Gray
        Me.xtbMName_FH.GotFocusColor = System.Drawing.Color.FromArgb(CType(CType(192, Byte), Integer), CType(CType(255, Byte), Integer), CType(CType(255, Byte), Integer))
        Me.xtbMName_FH.Location = New System.Drawing.Point(113, 133)
        Me.xtbMName_FH.LockedColor = System.Drawing.Color.FromArgb(CType(CType(190, Byte), Integer), CType(CType(222, Byte), Integer), CType(CType(223, Byte), Integer))
        Me.xtbMName_FH.LockedForeColor = System.Drawing.Color.FromArgb(CType(CType(0, Byte), Integer), CType(CType(0, Byte), Integer), CType(CType(255, Byte), Integer))
        Me.xtbMName_FH.LostFocusColor = System.Drawing.Color.FromArgb(CType(CType(220, Byte), Integer), CType(CType(240, Byte), Integer), CType(CType(255, Byte), Integer))
        Me.xtbMName_FH.MaintainState = True
        Me.xtbMName_FH.MaxLength = 100
        Me.xtbMName_FH.MustFillColor = System.Drawing.Color.FromArgb(CType(CType(191, Byte), Integer), CType(CType(227, Byte), Integer), CType(CType(247, Byte), Integer))
        Me.xtbMName_FH.Name = "xtbMName_FH"
        Me.xtbMName_FH.Persist = False
        Me.xtbMName_FH.RangeMax = 0.0R
        Me.xtbMName_FH.RangeMin = 0.0R
        Me.xtbMName_FH.Required = True
        Me.xtbMName_FH.SaveData = True
        Me.xtbMName_FH.Size = New System.Drawing.Size(150, 21)
        Me.xtbMName_FH.TabIndex = 10
        Me.xtbMName_FH.TabOnReturnKey = True
        Me.xtbMName_FH.Tag = ""
        Me.xtbMName_FH.ValidData = False
        Me.xtbMName_FH.ValidKeys = ""
        Me.xtbMName_FH.ValidKeysData = Nothing
        '
        'lblInitials_FH
        '
        Me.lblInitials_FH.AutoSize = True
        Me.lblInitials_FH.Font = New System.Drawing.Font("Tahoma", 9.0!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.lblInitials_FH.Location = New System.Drawing.Point(7, 82)
        Me.lblInitials_FH.Name = "lblInitials_FH"
        Me.lblInitials_FH.Size = New System.Drawing.Size(48, 14)
        Me.lblInitials_FH.TabIndex = 5
        Me.lblInitials_FH.Text = "Initials"
        '
        'xtbPinCode_FH
        '
        Me.xtbPinCode_FH.Alignment = xtb.xtb.eAlignment.Left
        Me.xtbPinCode_FH.AllowNegative = False
        Me.xtbPinCode_FH.AllowSpaces = False
        Me.xtbPinCode_FH.AllowSplChars = False
        Me.xtbPinCode_FH.Appearance = 0
        Me.xtbPinCode_FH.AssocCtl = ""
        Me.xtbPinCode_FH.BackColor = System.Drawing.Color.FromArgb(CType(CType(191, Byte), Integer), CType(CType(227, Byte), Integer), CType(CType(247, Byte), Integer))
        Me.xtbPinCode_FH.BorderStyle1 = xtb.xtb.eBorderStyle.FixedSingle
        Me.xtbPinCode_FH.CaseType = xtb.xtb.eCaseType.LowerAll
        Me.xtbPinCode_FH.DataType = xtb.xtb.eDataType.DT_INT
        Me.xtbPinCode_FH.DateMask = "dd-MMM-yyyy"
        Me.xtbPinCode_FH.DecimalPlaces = CType(0, Short)
        Me.xtbPinCode_FH.DefaultText = ""
        Me.xtbPinCode_FH.DisabledColor = System.Drawing.Color.FromArgb(CType(CType(221, Byte), Integer), CType(CType(221, Byte), Integer), CType(CType(221, Byte), Integer))
        Me.xtbPinCode_FH.Editable = True
        Me.xtbPinCode_FH.FieldName = "PinCode"
        Me.xtbPinCode_FH.ForeColor = System.Drawing.Color.Gray
        Me.xtbPinCode_FH.GotFocusColor = System.Drawing.Color.FromArgb(CType(CType(192, Byte), Integer), CType(CType(255, Byte), Integer), CType(CType(255, Byte), Integer))
        Me.xtbPinCode_FH.Location = New System.Drawing.Point(459, 294)
        Me.xtbPinCode_FH.LockedColor = System.Drawing.Color.FromArgb(CType(CType(190, Byte), Integer), CType(CType(222, Byte), Integer), CType(CType(223, Byte), Integer))
        Me.xtbPinCode_FH.LockedForeColor = System.Drawing.Color.FromArgb(CType(CType(0, Byte), Integer), CType(CType(0, Byte), Integer), CType(CType(255, Byte), Integer))
        Me.xtbPinCode_FH.LostFocusColor = System.Drawing.Color.FromArgb(CType(CType(220, Byte), Integer), CType(CType(240, Byte), Integer), CType(CType(255, Byte), Integer))
        Me.xtbPinCode_FH.MaintainState = True
        Me.xtbPinCode_FH.MaxLength = 6
        Me.xtbPinCode_FH.MustFillColor = System.Drawing.Color.FromArgb(CType(CType(191, Byte), Integer), CType(CType(227, Byte), Integer), CType(CType(247, Byte), Integer))
        Me.xtbPinCode_FH.Name = "xtbPinCode_FH"
        Me.xtbPinCode_FH.Persist = False
        Me.xtbPinCode_FH.RangeMax = 0.0R
        Me.xtbPinCode_FH.RangeMin = 0.0R
        Me.xtbPinCode_FH.Required = True
        Me.xtbPinCode_FH.SaveData = True
        Me.xtbPinCode_FH.Size = New System.Drawing.Size(150, 21)
        Me.xtbPinCode_FH.TabIndex = 49
        Me.xtbPinCode_FH.TabOnReturnKey = True
        Me.xtbPinCode_FH.Tag = "*"
        Me.xtbPinCode_FH.TextAlign = System.Windows.Forms.HorizontalAlignment.Right
        Me.xtbPinCode_FH.ValidData = False
        Me.xtbPinCode_FH.ValidKeys = ""
        Me.xtbPinCode_FH.ValidKeysData = Nothing
        '
        'dtpDate_FH
        '
        Me.dtpDate_FH.CustomFormat = "dd-MMM-yyyy"
        Me.dtpDate_FH.Format = System.Windows.Forms.DateTimePickerFormat.Custom
        Me.dtpDate_FH.Location = New System.Drawing.Point(459, 138)
        Me.dtpDate_FH.MinDate = System.Windows.Forms.DateTimePicker.MinimumDateTime
        Me.dtpDate_FH.Name = "dtpDate_FH"
        Me.dtpDate_FH.Size = New System.Drawing.Size(150, 21)
        Me.dtpDate_FH.TabIndex = 37
        Me.dtpDate_FH.Value = New Date(1980, 1, 1, 0, 0, 0, 0)
        '
        'cmbInitials_FH
        '
        Me.cmbInitials_FH.DisplayMember = "1"
        Me.cmbInitials_FH.DropDownStyle = System.Windows.Forms.ComboBoxStyle.DropDownList
        Me.cmbInitials_FH.ForeColor = System.Drawing.SystemColors.ActiveCaption
        Me.cmbInitials_FH.FormattingEnabled = True
        Me.cmbInitials_FH.Items.AddRange(New Object() {"MR.", "MRS.", "Ms."})
        Me.cmbInitials_FH.Location = New System.Drawing.Point(113, 79)
        Me.cmbInitials_FH.Name = "cmbInitials_FH"
        Me.cmbInitials_FH.Size = New System.Drawing.Size(76, 23)
        Me.cmbInitials_FH.TabIndex = 6
        Me.cmbInitials_FH.ValueMember = "1"
        '
        'Panel4
        '
        Me.Panel4.BackColor = System.Drawing.Color.DarkCyan
        Me.Panel4.Location = New System.Drawing.Point(3, 22)
        Me.Panel4.Name = "Panel4"
        Me.Panel4.Size = New System.Drawing.Size(978, 10)
        Me.Panel4.TabIndex = 1
        '
        'lblSelect_FH
        '
        Me.lblSelect_FH.AutoSize = True
        Me.lblSelect_FH.Font = New System.Drawing.Font("Tahoma", 8.25!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.lblSelect_FH.ForeColor = System.Drawing.Color.Red
        Me.lblSelect_FH.Location = New System.Drawing.Point(208, 40)
        Me.lblSelect_FH.Name = "lblSelect_FH"
        Me.lblSelect_FH.Size = New System.Drawing.Size(158, 13)
        Me.lblSelect_FH.TabIndex = 3
        Me.lblSelect_FH.Text = "(Select Account Type first)"
        '
        'lblMandat_FH
        '
        Me.lblMandat_FH.AutoSize = True
        Me.lblMandat_FH.Font = New System.Drawing.Font("Tahoma", 8.25!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.lblMandat_FH.ForeColor = System.Drawing.SystemColors.ActiveCaption
        Me.lblMandat_FH.Location = New System.Drawing.Point(12, 40)
        Me.lblMandat_FH.Name = "lblMandat_FH"
        Me.lblMandat_FH.Size = New System.Drawing.Size(200, 13)
        Me.lblMandat_FH.TabIndex = 2
        Me.lblMandat_FH.Text = "Fields marked as * are mandatory"
        '
        'cmbState_FH
        '
        Me.cmbState_FH.DropDownStyle = System.Windows.Forms.ComboBoxStyle.DropDownList
        Me.cmbState_FH.FormattingEnabled = True
        Me.cmbState_FH.Items.AddRange(New Object() {"Gujarat", "Maharashtra", "Andhra Pradesh", "TamilNadu"})
        Me.cmbState_FH.Location = New System.Drawing.Point(459, 266)
        Me.cmbState_FH.Name = "cmbState_FH"
        Me.cmbState_FH.Size = New System.Drawing.Size(150, 23)
        Me.cmbState_FH.TabIndex = 47
        '
        'xtbCity_FH
        '
        Me.xtbCity_FH.Alignment = xtb.xtb.eAlignment.Left
        Me.xtbCity_FH.AllowNegative = False
        Me.xtbCity_FH.AllowSpaces = True
        Me.xtbCity_FH.AllowSplChars = False
        Me.xtbCity_FH.Appearance = 0
        Me.xtbCity_FH.AssocCtl = ""
        Me.xtbCity_FH.BackColor = System.Drawing.Color.FromArgb(CType(CType(191, Byte), Integer), CType(CType(227, Byte), Integer), CType(CType(247, Byte), Integer))
        Me.xtbCity_FH.BorderStyle1 = xtb.xtb.eBorderStyle.FixedSingle
        Me.xtbCity_FH.CaseType = xtb.xtb.eCaseType.LowerAllProper
        Me.xtbCity_FH.DataType = xtb.xtb.eDataType.DT_CHR
        Me.xtbCity_FH.DateMask = "dd-MMM-yyyy"
        Me.xtbCity_FH.DecimalPlaces = CType(0, Short)
        Me.xtbCity_FH.DefaultText = ""
        Me.xtbCity_FH.DisabledColor = System.Drawing.Color.FromArgb(CType(CType(221, Byte), Integer), CType(CType(221, Byte), Integer), CType(CType(221, Byte), Integer))
        Me.xtbCity_FH.Editable = True
        Me.xtbCity_FH.FieldName = "City"
        Me.xtbCity_FH.ForeColor = System.Drawing.Color.Gray
        Me.xtbCity_FH.GotFocusColor = System.Drawing.Color.FromArgb(CType(CType(192, Byte), Integer), CType(CType(255, Byte), Integer), CType(CType(255, Byte), Integer))
        Me.xtbCity_FH.Location = New System.Drawing.Point(459, 241)
        Me.xtbCity_FH.LockedColor = System.Drawing.Color.FromArgb(CType(CType(190, Byte), Integer), CType(CType(222, Byte), Integer), CType(CType(223, Byte), Integer))
        Me.xtbCity_FH.LockedForeColor = System.Drawing.Color.FromArgb(CType(CType(0, Byte), Integer), CType(CType(0, Byte), Integer), CType(CType(255, Byte), Integer))
        Me.xtbCity_FH.LostFocusColor = System.Drawing.Color.FromArgb(CType(CType(220, Byte), Integer), CType(CType(240, Byte), Integer), CType(CType(255, Byte), Integer))
        Me.xtbCity_FH.MaintainState = True
        Me.xtbCity_FH.MaxLength = 20
        Me.xtbCity_FH.MustFillColor = System.Drawing.Color.FromArgb(CType(CType(191, Byte), Integer), CType(CType(227, Byte), Integer), CType(CType(247, Byte), Integer))
        Me.xtbCity_FH.Name = "xtbCity_FH"
        Me.xtbCity_FH.Persist = False
        Me.xtbCity_FH.RangeMax = 0.0R
        Me.xtbCity_FH.RangeMin = 0.0R
        Me.xtbCity_FH.Required = True
        Me.xtbCity_FH.SaveData = True
        Me.xtbCity_FH.Size = New System.Drawing.Size(150, 21)
        Me.xtbCity_FH.TabIndex = 45
        Me.xtbCity_FH.TabOnReturnKey = True
        Me.xtbCity_FH.Tag = "*"
        Me.xtbCity_FH.ValidData = False
        Me.xtbCity_FH.ValidKeys = ""
        Me.xtbCity_FH.ValidKeysData = Nothing
        '
        'xtbAddress3_FH
        '
        Me.xtbAddress3_FH.Alignment = xtb.xtb.eAlignment.Left
        Me.xtbAddress3_FH.AllowNegative = False
        Me.xtbAddress3_FH.AllowSpaces = True
        Me.xtbAddress3_FH.AllowSplChars = False
        Me.xtbAddress3_FH.Appearance = 0
        Me.xtbAddress3_FH.AssocCtl = ""
        Me.xtbAddress3_FH.BackColor = System.Drawing.Color.FromArgb(CType(CType(191, Byte), Integer), CType(CType(227, Byte), Integer), CType(CType(247, Byte), Integer))
        Me.xtbAddress3_FH.BorderStyle1 = xtb.xtb.eBorderStyle.FixedSingle
        Me.xtbAddress3_FH.CaseType = xtb.xtb.eCaseType.LowerAllProper
        Me.xtbAddress3_FH.DataType = xtb.xtb.eDataType.DT_ANY
        Me.xtbAddress3_FH.DateMask = "dd-MMM-yyyy"
        Me.xtbAddress3_FH.DecimalPlaces = CType(0, Short)
        Me.xtbAddress3_FH.DefaultText = ""
        Me.xtbAddress3_FH.DisabledColor = System.Drawing.Color.FromArgb(CType(CType(221, Byte), Integer), CType(CType(221, Byte), Integer), CType(CType(221, Byte), Integer))
        Me.xtbAddress3_FH.Editable = True
        Me.xtbAddress3_FH.FieldName = ""
        Me.xtbAddress3_FH.ForeColor = System.Drawing.Color.Gray
        Me.xtbAddress3_FH.GotFocusColor = System.Drawing.Color.FromArgb(CType(CType(192, Byte), Integer), CType(CType(255, Byte), Integer), CType(CType(255, Byte), Integer))
        Me.xtbAddress3_FH.Location = New System.Drawing.Point(459, 215)
        Me.xtbAddress3_FH.LockedColor = System.Drawing.Color.FromArgb(CType(CType(190, Byte), Integer), CType(CType(222, Byte), Integer), CType(CType(223, Byte), Integer))
        Me.xtbAddress3_FH.LockedForeColor = System.Drawing.Color.FromArgb(CType(CType(0, Byte), Integer), CType(CType(0, Byte), Integer), CType(CType(255, Byte), Integer))
        Me.xtbAddress3_FH.LostFocusColor = System.Drawing.Color.FromArgb(CType(CType(220, Byte), Integer), CType(CType(240, Byte), Integer), CType(CType(255, Byte), Integer))
        Me.xtbAddress3_FH.MaintainState = True
        Me.xtbAddress3_FH.MaxLength = 50
        Me.xtbAddress3_FH.MustFillColor = System.Drawing.Color.FromArgb(CType(CType(191, Byte), Integer), CType(CType(227, Byte), Integer), CType(CType(247, Byte), Integer))
        Me.xtbAddress3_FH.Name = "xtbAddress3_FH"
        Me.xtbAddress3_FH.Persist = False
        Me.xtbAddress3_FH.RangeMax = 0.0R
        Me.xtbAddress3_FH.RangeMin = 0.0R
        Me.xtbAddress3_FH.Required = True
        Me.xtbAddress3_FH.SaveData = True
        Me.xtbAddress3_FH.Size = New System.Drawing.Size(150, 21)
        Me.xtbAddress3_FH.TabIndex = 43
        Me.xtbAddress3_FH.TabOnReturnKey = True
        Me.xtbAddress3_FH.ValidData = False
        Me.xtbAddress3_FH.ValidKeys = ""
        Me.xtbAddress3_FH.ValidKeysData = Nothing
        '
        'xtbAddress2_FH
        '
        Me.xtbAddress2_FH.Alignment = xtb.xtb.eAlignment.Left
        Me.xtbAddress2_FH.AllowNegative = False
        Me.xtbAddress2_FH.AllowSpaces = True
        Me.xtbAddress2_FH.AllowSplChars = False
        Me.xtbAddress2_FH.Appearance = 0
        Me.xtbAddress2_FH.AssocCtl = ""
        Me.xtbAddress2_FH.BackColor = System.Drawing.Color.FromArgb(CType(CType(191, Byte), Integer), CType(CType(227, Byte), Integer), CType(CType(247, Byte), Integer))
        Me.xtbAddress2_FH.BorderStyle1 = xtb.xtb.eBorderStyle.FixedSingle
        Me.xtbAddress2_FH.CaseType = xtb.xtb.eCaseType.LowerAllProper
        Me.xtbAddress2_FH.DataType = xtb.xtb.eDataType.DT_ANY
        Me.xtbAddress2_FH.DateMask = "dd-MMM-yyyy"
        Me.xtbAddress2_FH.DecimalPlaces = CType(0, Short)
        Me.xtbAddress2_FH.DefaultText = ""
        Me.xtbAddress2_FH.DisabledColor = System.Drawing.Color.FromArgb(CType(CType(221, Byte), Integer), CType(CType(221, Byte), Integer), CType(CType(221, Byte), Integer))
        Me.xtbAddress2_FH.Editable = True
        Me.xtbAddress2_FH.FieldName = ""
        Me.xtbAddress2_FH.ForeColor = System.Drawing.Color.Gray
        Me.xtbAddress2_FH.GotFocusColor = System.Drawing.Color.FromArgb(CType(CType(192, Byte), Integer), CType(CType(255, Byte), Integer), CType(CType(255, Byte), Integer))
        Me.xtbAddress2_FH.Location = New System.Drawing.Point(459, 189)
        Me.xtbAddress2_FH.LockedColor = System.Drawing.Color.FromArgb(CType(CType(190, Byte), Integer), CType(CType(222, Byte), Integer), CType(CType(223, Byte), Integer))
        Me.xtbAddress2_FH.LockedForeColor = System.Drawing.Color.FromArgb(CType(CType(0, Byte), Integer), CType(CType(0, Byte), Integer), CType(CType(255, Byte), Integer))
        Me.xtbAddress2_FH.LostFocusColor = System.Drawing.Color.FromArgb(CType(CType(220, Byte), Integer), CType(CType(240, Byte), Integer), CType(CType(255, Byte), Integer))
        Me.xtbAddress2_FH.MaintainState = True
        Me.xtbAddress2_FH.MaxLength = 50
        Me.xtbAddress2_FH.MustFillColor = System.Drawing.Color.FromArgb(CType(CType(191, Byte), Integer), CType(CType(227, Byte), Integer), CType(CType(247, Byte), Integer))
        Me.xtbAddress2_FH.Name = "xtbAddress2_FH"
        Me.xtbAddress2_FH.Persist = False
        Me.xtbAddress2_FH.RangeMax = 0.0R
        Me.xtbAddress2_FH.RangeMin = 0.0R
        Me.xtbAddress2_FH.Required = True
        Me.xtbAddress2_FH.SaveData = True
        Me.xtbAddress2_FH.Size = New System.Drawing.Size(150, 21)
        Me.xtbAddress2_FH.TabIndex = 41
        Me.xtbAddress2_FH.TabOnReturnKey = True
        Me.xtbAddress2_FH.ValidData = False
        Me.xtbAddress2_FH.ValidKeys = ""
        Me.xtbAddress2_FH.ValidKeysData = Nothing
        '
        'xtbAddress1_FH
        '
        Me.xtbAddress1_FH.Alignment = xtb.xtb.eAlignment.Left
        Me.xtbAddress1_FH.AllowNegative = False
        Me.xtbAddress1_FH.AllowSpaces = True
        Me.xtbAddress1_FH.AllowSplChars = False
        Me.xtbAddress1_FH.Appearance = 0
        Me.xtbAddress1_FH.AssocCtl = ""
        Me.xtbAddress1_FH.BackColor = System.Drawing.Color.FromArgb(CType(CType(191, Byte), Integer), CType(CType(227, Byte), Integer), CType(CType(247, Byte), Integer))
        Me.xtbAddress1_FH.BorderStyle1 = xtb.xtb.eBorderStyle.FixedSingle
        Me.xtbAddress1_FH.CaseType = xtb.xtb.eCaseType.LowerAllProper
        Me.xtbAddress1_FH.DataType = xtb.xtb.eDataType.DT_ANY
        Me.xtbAddress1_FH.DateMask = "dd-MMM-yyyy"
        Me.xtbAddress1_FH.DecimalPlaces = CType(0, Short)
        Me.xtbAddress1_FH.DefaultText = ""
        Me.xtbAddress1_FH.DisabledColor = System.Drawing.Color.FromArgb(CType(CType(221, Byte), Integer), CType(CType(221, Byte), Integer), CType(CType(221, Byte), Integer))
        Me.xtbAddress1_FH.Editable = True
        Me.xtbAddress1_FH.FieldName = "Address"
        Me.xtbAddress1_FH.ForeColor = System.Drawing.Color.Gray
        Me.xtbAddress1_FH.GotFocusColor = System.Drawing.Color.FromArgb(CType(CType(192, Byte), Integer), CType(CType(255, Byte), Integer), CType(CType(255, Byte), Integer))
        Me.xtbAddress1_FH.Location = New System.Drawing.Point(459, 163)
        Me.xtbAddress1_FH.LockedColor = System.Drawing.Color.FromArgb(CType(CType(190, Byte), Integer), CType(CType(222, Byte), Integer), CType(CType(223, Byte), Integer))
        Me.xtbAddress1_FH.LockedForeColor = System.Drawing.Color.FromArgb(CType(CType(0, Byte), Integer), CType(CType(0, Byte), Integer), CType(CType(255, Byte), Integer))
        Me.xtbAddress1_FH.LostFocusColor = System.Drawing.Color.FromArgb(CType(CType(220, Byte), Integer), CType(CType(240, Byte), Integer), CType(CType(255, Byte), Integer))
        Me.xtbAddress1_FH.MaintainState = True
        Me.xtbAddress1_FH.MaxLength = 50
        Me.xtbAddress1_FH.MustFillColor = System.Drawing.Color.FromArgb(CType(CType(191, Byte), Integer), CType(CType(227, Byte), Integer), CType(CType(247, Byte), Integer))
        Me.xtbAddress1_FH.Name = "xtbAddress1_FH"
        Me.xtbAddress1_FH.Persist = False
        Me.xtbAddress1_FH.RangeMax = 0.0R
        Me.xtbAddress1_FH.RangeMin = 0.0R
        Me.xtbAddress1_FH.Required = True
        Me.xtbAddress1_FH.SaveData = True
        Me.xtbAddress1_FH.Size = New System.Drawing.Size(150, 21)
        Me.xtbAddress1_FH.TabIndex = 39
        Me.xtbAddress1_FH.TabOnReturnKey = True
        Me.xtbAddress1_FH.Tag = "*"
        Me.xtbAddress1_FH.ValidData = False
        Me.xtbAddress1_FH.ValidKeys = ""
        Me.xtbAddress1_FH.ValidKeysData = Nothing
        '
        'xtbFaxNo_FH
        '
        Me.xtbFaxNo_FH.Alignment = xtb.xtb.eAlignment.Left
        Me.xtbFaxNo_FH.AllowNegative = False
        Me.xtbFaxNo_FH.AllowSpaces = False
        Me.xtbFaxNo_FH.AllowSplChars = False
        Me.xtbFaxNo_FH.Appearance = 0
        Me.xtbFaxNo_FH.AssocCtl = ""
        Me.xtbFaxNo_FH.BackColor = System.Drawing.Color.FromArgb(CType(CType(191, Byte), Integer), CType(CType(227, Byte), Integer), CType(CType(247, Byte), Integer))
        Me.xtbFaxNo_FH.BorderStyle1 = xtb.xtb.eBorderStyle.FixedSingle
        Me.xtbFaxNo_FH.CaseType = xtb.xtb.eCaseType.LowerAll
        Me.xtbFaxNo_FH.DataType = xtb.xtb.eDataType.DT_INT
        Me.xtbFaxNo_FH.DateMask = "dd-MMM-yyyy"
        Me.xtbFaxNo_FH.DecimalPlaces = CType(0, Short)
        Me.xtbFaxNo_FH.DefaultText = "0"
        Me.xtbFaxNo_FH.DisabledColor = System.Drawing.Color.FromArgb(CType(CType(221, Byte), Integer), CType(CType(221, Byte), Integer), CType(CType(221, Byte), Integer))
        Me.xtbFaxNo_FH.Editable = True
        Me.xtbFaxNo_FH.FieldName = ""
        Me.xtbFaxNo_FH.ForeColor = System.Drawing.Color.Gray
        Me.xtbFaxNo_FH.GotFocusColor = System.Drawing.Color.FromArgb(CType(CType(192, Byte), Integer), CType(CType(255, Byte), Integer), CType(CType(255, Byte), Integer))
        Me.xtbFaxNo_FH.Location = New System.Drawing.Point(459, 112)
        Me.xtbFaxNo_FH.LockedColor = System.Drawing.Color.FromArgb(CType(CType(190, Byte), Integer), CType(CType(222, Byte), Integer), CType(CType(223, Byte), Integer))
        Me.xtbFaxNo_FH.LockedForeColor = System.Drawing.Color.FromArgb(CType(CType(0, Byte), Integer), CType(CType(0, Byte), Integer), CType(CType(255, Byte), Integer))
        Me.xtbFaxNo_FH.LostFocusColor = System.Drawing.Color.FromArgb(CType(CType(220, Byte), Integer), CType(CType(240, Byte), Integer), CType(CType(255, Byte), Integer))
        Me.xtbFaxNo_FH.MaintainState = True
        Me.xtbFaxNo_FH.MaxLength = 10
        Me.xtbFaxNo_FH.MustFillColor = System.Drawing.Color.FromArgb(CType(CType(191, Byte), Integer), CType(CType(227, Byte), Integer), CType(CType(247, Byte), Integer))
        Me.xtbFaxNo_FH.Name = "xtbFaxNo_FH"
        Me.xtbFaxNo_FH.Persist = False
        Me.xtbFaxNo_FH.RangeMax = 0.0R
        Me.xtbFaxNo_FH.RangeMin = 0.0R
        Me.xtbFaxNo_FH.Required = True
        Me.xtbFaxNo_FH.SaveData = True
        Me.xtbFaxNo_FH.Size = New System.Drawing.Size(150, 21)
        Me.xtbFaxNo_FH.TabIndex = 35
        Me.xtbFaxNo_FH.TabOnReturnKey = True
        Me.xtbFaxNo_FH.Text = "0"
        Me.xtbFaxNo_FH.TextAlign = System.Windows.Forms.HorizontalAlignment.Right
        Me.xtbFaxNo_FH.ValidData = False
        Me.xtbFaxNo_FH.ValidKeys = ""
        Me.xtbFaxNo_FH.ValidKeysData = Nothing
        '
        'xtbMobileNo_FH
        '
        Me.xtbMobileNo_FH.Alignment = xtb.xtb.eAlignment.Left
        Me.xtbMobileNo_FH.AllowNegative = False
        Me.xtbMobileNo_FH.AllowSpaces = False
        Me.xtbMobileNo_FH.AllowSplChars = False
        Me.xtbMobileNo_FH.Appearance = 0
        Me.xtbMobileNo_FH.AssocCtl = ""
        Me.xtbMobileNo_FH.BackColor = System.Drawing.Color.FromArgb(CType(CType(191, Byte), Integer), CType(CType(227, Byte), Integer), CType(CType(247, Byte), Integer))
        Me.xtbMobileNo_FH.BorderStyle1 = xtb.xtb.eBorderStyle.FixedSingle
        Me.xtbMobileNo_FH.CaseType = xtb.xtb.eCaseType.LowerAll
        Me.xtbMobileNo_FH.DataType = xtb.xtb.eDataType.DT_INT
        Me.xtbMobileNo_FH.DateMask = "dd-MMM-yyyy"
        Me.xtbMobileNo_FH.DecimalPlaces = CType(0, Short)
        Me.xtbMobileNo_FH.DefaultText = ""
        Me.xtbMobileNo_FH.DisabledColor = System.Drawing.Color.FromArgb(CType(CType(221, Byte), Integer), CType(CType(221, Byte), Integer), CType(CType(221, Byte), Integer))
        Me.xtbMobileNo_FH.Editable = True
        Me.xtbMobileNo_FH.FieldName = "Contact No"
        Me.xtbMobileNo_FH.ForeColor = System.Drawing.Color.Gray
        Me.xtbMobileNo_FH.GotFocusColor = System.Drawing.Color.FromArgb(CType(CType(192, Byte), Integer), CType(CType(255, Byte), Integer), CType(CType(255, Byte), Integer))
        Me.xtbMobileNo_FH.Location = New System.Drawing.Point(459, 86)
        Me.xtbMobileNo_FH.LockedColor = System.Drawing.Color.FromArgb(CType(CType(190, Byte), Integer), CType(CType(222, Byte), Integer), CType(CType(223, Byte), Integer))
        Me.xtbMobileNo_FH.LockedForeColor = System.Drawing.Color.FromArgb(CType(CType(0, Byte), Integer), CType(CType(0, Byte), Integer), CType(CType(255, Byte), Integer))
        Me.xtbMobileNo_FH.LostFocusColor = System.Drawing.Color.FromArgb(CType(CType(220, Byte), Integer), CType(CType(240, Byte), Integer), CType(CType(255, Byte), Integer))
        Me.xtbMobileNo_FH.MaintainState = True
        Me.xtbMobileNo_FH.MaxLength = 10
        Me.xtbMobileNo_FH.MustFillColor = System.Drawing.Color.FromArgb(CType(CType(191, Byte), Integer), CType(CType(227, Byte), Integer), CType(CType(247, Byte), Integer))
        Me.xtbMobileNo_FH.Name = "xtbMobileNo_FH"
    End Sub

End Class
End Namespace
