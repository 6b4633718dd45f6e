Namespace xHawkEyeClient
Partial Class frmTabKitTransaction
    Inherits System.Windows.Forms.Form

    'NOTE: The following procedure is required by the Windows Form Designer
    'It can be modified using the Windows Form Designer.  
    'Do not modify it using the code editor.
    <System.Diagnostics.DebuggerStepThrough()> _
    Private Sub InitializeComponent()
        Me.components = New System.ComponentModel.Container
        Me.btnReject = New System.Windows.Forms.Button
        Me.btnRefresh = New System.Windows.Forms.Button
        Me.btnClose = New System.Windows.Forms.Button
        Me.btnSubmit = New System.Windows.Forms.Button
        Me.tbcpDocDetails = New System.Windows.Forms.TabPage
        Me.pnlDocDetails = New System.Windows.Forms.Panel
        Me.btndocDet_NEXT = New System.Windows.Forms.Button
        Me.lblParCorpHuf = New System.Windows.Forms.Label
        Me.chkDPKit = New System.Windows.Forms.CheckBox
        Me.chk2bnkrs = New System.Windows.Forms.CheckBox
        Me.chkPartDecl = New System.Windows.Forms.CheckBox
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
        Me.lblCriteriaForRejection = New System.Windows.Forms.Label
        Me.chklstReject = New System.Windows.Forms.CheckedListBox
        Me.chkHUF = New System.Windows.Forms.CheckBox
        Me.chkPartner = New System.Windows.Forms.CheckBox
        Me.chkResolution = New System.Windows.Forms.CheckBox
        Me.chkList = New System.Windows.Forms.CheckBox
        Me.chkNetworth = New System.Windows.Forms.CheckBox
        Me.chkShareHolders = New System.Windows.Forms.CheckBox
        Me.chkAnnualRpt = New System.Windows.Forms.CheckBox
        Me.chkForm32 = New System.Windows.Forms.CheckBox
        Me.chkMemo = New System.Windows.Forms.CheckBox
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
        Me.tbcpClientDetails = New System.Windows.Forms.TabPage
        Me.btnTab = New System.Windows.Forms.Button
        Me.grpAccForm = New System.Windows.Forms.GroupBox
        Me.lblRNM = New System.Windows.Forms.Label
        Me.lblRMName = New System.Windows.Forms.Label
        Me.xtbClientCode = New xtb.xtb(Me.components)
        Me.xtbEKitNo = New xtb.xtb(Me.components)
        Me.xtbCKitNo = New xtb.xtb(Me.components)
        Me.xtbDKitNo = New xtb.xtb(Me.components)
        Me.xtbPanNo = New xtb.xtb(Me.components)
        Me.cmbInitials = New System.Windows.Forms.ComboBox
        Me.xtbFirstName = New xtb.xtb(Me.components)
        Me.xtbMiddleName = New xtb.xtb(Me.components)
        Me.xtbLastName = New xtb.xtb(Me.components)
        Me.xtbEmail = New xtb.xtb(Me.components)
        Me.cmbRMCodes = New System.Windows.Forms.ComboBox
        Me.xtbMACode = New xtb.xtb(Me.components)
        Me.xtbBDECode = New xtb.xtb(Me.components)
        Me.xtbSTDCode = New xtb.xtb(Me.components)
        Me.xtbPhoneNo1 = New xtb.xtb(Me.components)
        Me.xtbPhoneNo2 = New xtb.xtb(Me.components)
        Me.xtbPhoneNo3 = New xtb.xtb(Me.components)
        Me.xtbMobNo = New xtb.xtb(Me.components)
        Me.xtbFaxNo = New xtb.xtb(Me.components)
        Me.dtpDate = New System.Windows.Forms.DateTimePicker
        Me.xtbAddress1 = New xtb.xtb(Me.components)
        Me.xtbAddress2 = New xtb.xtb(Me.components)
        Me.xtbAddress3 = New xtb.xtb(Me.components)
        Me.xtbCity = New xtb.xtb(Me.components)
        Me.cmbState = New System.Windows.Forms.ComboBox
        Me.xtbPinCode = New xtb.xtb(Me.components)
        Me.grpExch = New System.Windows.Forms.GroupBox
        Me.chkExhCommodity = New System.Windows.Forms.CheckBox
        Me.chkExchEquity = New System.Windows.Forms.CheckBox
        Me.GroupBox1 = New System.Windows.Forms.GroupBox
        Me.radOffline = New System.Windows.Forms.RadioButton
        Me.radOnline = New System.Windows.Forms.RadioButton
        Me.Panel1 = New System.Windows.Forms.Panel
        Me.chkLAS = New System.Windows.Forms.CheckBox
        Me.chkDP = New System.Windows.Forms.CheckBox
        Me.chkfamily = New System.Windows.Forms.CheckBox
        Me.lblCCode = New System.Windows.Forms.Label
        Me.lblLName = New System.Windows.Forms.Label
        Me.lblMName = New System.Windows.Forms.Label
        Me.lblFirstName = New System.Windows.Forms.Label
        Me.lblInitals = New System.Windows.Forms.Label
        Me.lblDKitNo = New System.Windows.Forms.Label
        Me.lblCkitNo = New System.Windows.Forms.Label
        Me.lblExchng = New System.Windows.Forms.Label
        Me.lblAccTypeDetails = New System.Windows.Forms.Label
        Me.lblSelect = New System.Windows.Forms.Label
        Me.lblMandat = New System.Windows.Forms.Label
        Me.lblPin = New System.Windows.Forms.Label
        Me.lblState = New System.Windows.Forms.Label
        Me.lblCity = New System.Windows.Forms.Label
        Me.lblAddr3 = New System.Windows.Forms.Label
        Me.lblAddr2 = New System.Windows.Forms.Label
        Me.lblAddr1 = New System.Windows.Forms.Label
        Me.lblStatus = New System.Windows.Forms.Label
        Me.lblDate = New System.Windows.Forms.Label
        Me.lblFaxNo = New System.Windows.Forms.Label
        Me.lblMobNo = New System.Windows.Forms.Label
        Me.lblPh3 = New System.Windows.Forms.Label
        Me.lblPh2 = New System.Windows.Forms.Label
        Me.lblPh1 = New System.Windows.Forms.Label
        Me.lblSTDCode = New System.Windows.Forms.Label
        Me.lblPanNo = New System.Windows.Forms.Label
        Me.lblBDE = New System.Windows.Forms.Label
        Me.lblMA = New System.Windows.Forms.Label
        Me.lblRM = New System.Windows.Forms.Label
        Me.lblEmail = New System.Windows.Forms.Label
        Me.lblClientName = New System.Windows.Forms.Label
        Me.lblEKitNo = New System.Windows.Forms.Label
        Me.lblAcc = New System.Windows.Forms.Label
        Me.tabMain = New System.Windows.Forms.TabPage
        Me.lblCount = New System.Windows.Forms.Label
        Me.lblText = New System.Windows.Forms.Label
        Me.lblKiType = New System.Windows.Forms.Label
        Me.btnNext = New System.Windows.Forms.Button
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
        Me.tbcKitTransaction = New System.Windows.Forms.TabControl
        Me.tbcpFirstHolder = New System.Windows.Forms.TabPage
        Me.btnFNext = New System.Windows.Forms.Button
        Me.btnNext_FH = New System.Windows.Forms.Button
        Me.grpAccForm_FH = New System.Windows.Forms.GroupBox
        Me.lblLName_FH = New System.Windows.Forms.Label
        Me.lblMName_FH = New System.Windows.Forms.Label
        Me.lblFirstName_FH = New System.Windows.Forms.Label
        Me.xtbLName_FH = New xtb.xtb(Me.components)
        Me.xtbMName_FH = New xtb.xtb(Me.components)
        Me.lblInitials_FH = New System.Windows.Forms.Label
        Me.xtbPinCode_FH = New xtb.xtb(Me.components)
        Me.dtpDate_FH = New System.Windows.Forms.DateTimePicker
        Me.cmbInitials_FH = New System.Windows.Forms.ComboBox
        Me.Panel4 = New System.Windows.Forms.Panel
        Me.lblSelect_FH = New System.Windows.Forms.Label
        Me.lblMandat_FH = New System.Windows.Forms.Label
        Me.cmbState_FH = New System.Windows.Forms.ComboBox
        Me.xtbCity_FH = New xtb.xtb(Me.components)
        Me.xtbAddress3_FH = New xtb.xtb(Me.components)
        Me.xtbAddress2_FH = New xtb.xtb(Me.components)
        Me.xtbAddress1_FH = New xtb.xtb(Me.components)
        Me.xtbFaxNo_FH = New xtb.xtb(Me.components)
        Me.xtbMobileNo_FH = New xtb.xtb(Me.components)
        Me.Label45 = New System.Windows.Forms.Label
        Me.Label46 = New System.Windows.Forms.Label
        Me.Label47 = New System.Windows.Forms.Label
        Me.Label48 = New System.Windows.Forms.Label
        Me.Label49 = New System.Windows.Forms.Label
        Me.Label50 = New System.Windows.Forms.Label
        Me.lblDate_FH = New System.Windows.Forms.Label
        Me.lblFaxNo_FH = New System.Windows.Forms.Label
        Me.lblMobileNo_FH = New System.Windows.Forms.Label
        Me.xtbPhoneNo3_FH = New xtb.xtb(Me.components)
        Me.xtbPhoneNo2_FH = New xtb.xtb(Me.components)
        Me.xtbPhoneNo1_FH = New xtb.xtb(Me.components)
        Me.xtbSTDCode_FH = New xtb.xtb(Me.components)
        Me.xtbPanNo_FH = New xtb.xtb(Me.components)
        Me.xtbBDECode_FH = New xtb.xtb(Me.components)
        Me.xtbMACode_FH = New xtb.xtb(Me.components)
        Me.xtbRMCode_FH = New xtb.xtb(Me.components)
        Me.xtbEmail_FH = New xtb.xtb(Me.components)
        Me.lblPh3_FH = New System.Windows.Forms.Label
        Me.lblPh2_FH = New System.Windows.Forms.Label
        Me.lblPh1_FH = New System.Windows.Forms.Label
        Me.lblSTDCode_FH = New System.Windows.Forms.Label
        Me.lbl = New System.Windows.Forms.Label
        Me.lblBDECode_FH = New System.Windows.Forms.Label
        Me.lblMACode_FH = New System.Windows.Forms.Label
        Me.lblRMCode_FH = New System.Windows.Forms.Label
        Me.lblEmail_FH = New System.Windows.Forms.Label
        Me.xtbFName_FH = New xtb.xtb(Me.components)
        Me.lblClientName_FH = New System.Windows.Forms.Label
        Me.lblAcc_FH = New System.Windows.Forms.Label
        Me.tbcpSecondHolder = New System.Windows.Forms.TabPage
        Me.btnSNext = New System.Windows.Forms.Button
        Me.btnNext_SH = New System.Windows.Forms.Button
        Me.grpAccForm_SH = New System.Windows.Forms.GroupBox
        Me.Label67 = New System.Windows.Forms.Label
        Me.Label68 = New System.Windows.Forms.Label
        Me.Label69 = New System.Windows.Forms.Label
        Me.xtbLastName_SH = New xtb.xtb(Me.components)
        Me.xtbMiddleName_SH = New xtb.xtb(Me.components)
        Me.Label70 = New System.Windows.Forms.Label
        Me.xtbPinCode_SH = New xtb.xtb(Me.components)
        Me.dtpDate_SH = New System.Windows.Forms.DateTimePicker
        Me.cmbInitials_SH = New System.Windows.Forms.ComboBox
        Me.Panel5 = New System.Windows.Forms.Panel
        Me.Label75 = New System.Windows.Forms.Label
        Me.lblMand_SH = New System.Windows.Forms.Label
        Me.cmbState_SH = New System.Windows.Forms.ComboBox
        Me.xtbCity_SH = New xtb.xtb(Me.components)
        Me.xtbAddress3_SH = New xtb.xtb(Me.components)
        Me.xtbAddress2_SH = New xtb.xtb(Me.components)
        Me.xtbAddress1_SH = New xtb.xtb(Me.components)
        Me.xtbFaxNo_SH = New xtb.xtb(Me.components)
        Me.xtbMobileNo_SH = New xtb.xtb(Me.components)
        Me.Label77 = New System.Windows.Forms.Label
        Me.Label78 = New System.Windows.Forms.Label
        Me.Label79 = New System.Windows.Forms.Label
        Me.Label80 = New System.Windows.Forms.Label
        Me.Label81 = New System.Windows.Forms.Label
        Me.Label82 = New System.Windows.Forms.Label
        Me.Label84 = New System.Windows.Forms.Label
        Me.Label85 = New System.Windows.Forms.Label
        Me.Label86 = New System.Windows.Forms.Label
        Me.xtbPhoneNo3_SH = New xtb.xtb(Me.components)
        Me.xtbPhoneNo2_SH = New xtb.xtb(Me.components)
        Me.xtbPhoneNo1_SH = New xtb.xtb(Me.components)
        Me.xtbSTDCode_SH = New xtb.xtb(Me.components)
        Me.xtbPanNo_SH = New xtb.xtb(Me.components)
        Me.xtbBDECode_SH = New xtb.xtb(Me.components)
        Me.xtbMACode_SH = New xtb.xtb(Me.components)
        Me.xtbRMCode_SH = New xtb.xtb(Me.components)
        Me.xtbEmail_SH = New xtb.xtb(Me.components)
        Me.Label87 = New System.Windows.Forms.Label
        Me.Label88 = New System.Windows.Forms.Label
        Me.Label89 = New System.Windows.Forms.Label
        Me.Label90 = New System.Windows.Forms.Label
        Me.Label91 = New System.Windows.Forms.Label
        Me.Label92 = New System.Windows.Forms.Label
        Me.Label93 = New System.Windows.Forms.Label
        Me.Label94 = New System.Windows.Forms.Label
        Me.Label95 = New System.Windows.Forms.Label
        Me.xtbFirstName_SH = New xtb.xtb(Me.components)
        Me.Label96 = New System.Windows.Forms.Label
        Me.Label98 = New System.Windows.Forms.Label
        Me.tbClientBankDetails = New System.Windows.Forms.TabPage
        Me.btnBank_Previous = New System.Windows.Forms.Button
        Me.GroupBox2 = New System.Windows.Forms.GroupBox
        Me.pnlBankProof = New System.Windows.Forms.Panel
        Me.grpBankDetails_Comm = New System.Windows.Forms.GroupBox
        Me.cmbCompAccNo_Com = New System.Windows.Forms.ComboBox
        Me.cmbCompDetails_Com = New System.Windows.Forms.ComboBox
        Me.Label37 = New System.Windows.Forms.Label
        Me.Label38 = New System.Windows.Forms.Label
        Me.cmbBankNameC = New System.Windows.Forms.ComboBox
        Me.chkChequeDetailC = New System.Windows.Forms.CheckBox
        Me.lblBnkNC = New System.Windows.Forms.Label
        Me.xtbAmountC = New xtb.xtb(Me.components)
        Me.lblBnkAccNC = New System.Windows.Forms.Label
        Me.xtbChqNoC = New xtb.xtb(Me.components)
        Me.lblChqC = New System.Windows.Forms.Label
        Me.xtbBankAccNoC = New xtb.xtb(Me.components)
        Me.lblAmtC = New System.Windows.Forms.Label
        Me.dtpIssDateC = New System.Windows.Forms.DateTimePicker
        Me.lblIssDC = New System.Windows.Forms.Label
        Me.grpBankDetails_Equity = New System.Windows.Forms.GroupBox
        Me.cmbCompAccNo_Eq = New System.Windows.Forms.ComboBox
        Me.cmbCompDetails_eq = New System.Windows.Forms.ComboBox
        Me.Label3 = New System.Windows.Forms.Label
        Me.cmbbankName = New System.Windows.Forms.ComboBox
        Me.chkChequeDetail = New System.Windows.Forms.CheckBox
        Me.lblBankNm = New System.Windows.Forms.Label
        Me.Label25 = New System.Windows.Forms.Label
        Me.lblBankacno = New System.Windows.Forms.Label
        Me.lblChequeNo = New System.Windows.Forms.Label
        Me.lblAmount = New System.Windows.Forms.Label
        Me.lblChqIssDt = New System.Windows.Forms.Label
        Me.dtpChqIss = New System.Windows.Forms.DateTimePicker
        Me.xtbBankAccno = New xtb.xtb(Me.components)
        Me.xtbChequeNo = New xtb.xtb(Me.components)
        Me.xtbAmount = New xtb.xtb(Me.components)
        Me.chkNmdChq = New System.Windows.Forms.CheckBox
        Me.chkUniCommodities = New System.Windows.Forms.CheckBox
        Me.cmbBnkName = New System.Windows.Forms.ComboBox
        Me.xtbBnkAccNo = New xtb.xtb(Me.components)
        Me.lblDiffCheque = New System.Windows.Forms.Label
        Me.lblBankName = New System.Windows.Forms.Label
        Me.lblBnkAccNo = New System.Windows.Forms.Label
        Me.cmbAccTyp = New System.Windows.Forms.ComboBox
        Me.lblAccountTyp = New System.Windows.Forms.Label
        Me.chkUniconCheque = New System.Windows.Forms.CheckBox
        Me.chkBnkStatement = New System.Windows.Forms.CheckBox
        Me.chkBnkPass = New System.Windows.Forms.CheckBox
        Me.chkBankProof = New System.Windows.Forms.CheckBox
        Me.tbScans = New System.Windows.Forms.TabPage
        Me.xtbRefNo = New xtb.xtb(Me.components)
        Me.lblRefNo = New System.Windows.Forms.Label
        Me.btnShow = New System.Windows.Forms.Button
        Me.btnUpload = New System.Windows.Forms.Button
        Me.cfgScans = New C1.Win.C1FlexGrid.C1FlexGrid
        Me.Label1 = New System.Windows.Forms.Label
        Me.Label2 = New System.Windows.Forms.Label
        Me.Label4 = New System.Windows.Forms.Label
        Me.Xtb1 = New xtb.xtb(Me.components)
        Me.Xtb2 = New xtb.xtb(Me.components)
        Me.Label5 = New System.Windows.Forms.Label
        Me.Xtb3 = New xtb.xtb(Me.components)
        Me.Label6 = New System.Windows.Forms.Label
        Me.Xtb4 = New xtb.xtb(Me.components)
        Me.Label7 = New System.Windows.Forms.Label
        Me.Xtb5 = New xtb.xtb(Me.components)
        Me.GroupBox3 = New System.Windows.Forms.GroupBox
        Me.CheckBox1 = New System.Windows.Forms.CheckBox
        Me.CheckBox2 = New System.Windows.Forms.CheckBox
        Me.GroupBox4 = New System.Windows.Forms.GroupBox
        Me.RadioButton1 = New System.Windows.Forms.RadioButton
        Me.RadioButton2 = New System.Windows.Forms.RadioButton
        Me.DateTimePicker1 = New System.Windows.Forms.DateTimePicker
        Me.ComboBox1 = New System.Windows.Forms.ComboBox
        Me.Panel2 = New System.Windows.Forms.Panel
        Me.CheckBox3 = New System.Windows.Forms.CheckBox
        Me.CheckBox4 = New System.Windows.Forms.CheckBox
        Me.Label8 = New System.Windows.Forms.Label
        Me.Label9 = New System.Windows.Forms.Label
        Me.Label10 = New System.Windows.Forms.Label
        Me.Label11 = New System.Windows.Forms.Label
        Me.ComboBox2 = New System.Windows.Forms.ComboBox
        Me.Xtb6 = New xtb.xtb(Me.components)
        Me.Xtb7 = New xtb.xtb(Me.components)
        Me.Xtb8 = New xtb.xtb(Me.components)
        Me.Xtb9 = New xtb.xtb(Me.components)
        Me.Xtb10 = New xtb.xtb(Me.components)
        Me.Xtb11 = New xtb.xtb(Me.components)
        Me.Label12 = New System.Windows.Forms.Label
        Me.Label13 = New System.Windows.Forms.Label
        Me.Label14 = New System.Windows.Forms.Label
        Me.Label15 = New System.Windows.Forms.Label
        Me.Label16 = New System.Windows.Forms.Label
        Me.Label17 = New System.Windows.Forms.Label
        Me.Label18 = New System.Windows.Forms.Label
        Me.Label19 = New System.Windows.Forms.Label
        Me.Label20 = New System.Windows.Forms.Label
        Me.Label21 = New System.Windows.Forms.Label
        Me.Xtb12 = New xtb.xtb(Me.components)
        Me.Xtb13 = New xtb.xtb(Me.components)
        Me.Xtb14 = New xtb.xtb(Me.components)
        Me.Xtb15 = New xtb.xtb(Me.components)
        Me.Xtb16 = New xtb.xtb(Me.components)
        Me.Xtb17 = New xtb.xtb(Me.components)
        Me.Xtb18 = New xtb.xtb(Me.components)
        Me.Xtb19 = New xtb.xtb(Me.components)
        Me.Xtb20 = New xtb.xtb(Me.components)
        Me.Label22 = New System.Windows.Forms.Label
        Me.Label23 = New System.Windows.Forms.Label
        Me.Label24 = New System.Windows.Forms.Label
        Me.Label26 = New System.Windows.Forms.Label
        Me.Label27 = New System.Windows.Forms.Label
        Me.Label28 = New System.Windows.Forms.Label
        Me.Label29 = New System.Windows.Forms.Label
        Me.Label30 = New System.Windows.Forms.Label
        Me.Label31 = New System.Windows.Forms.Label
        Me.Xtb21 = New xtb.xtb(Me.components)
        Me.Label32 = New System.Windows.Forms.Label
        Me.Xtb22 = New xtb.xtb(Me.components)
        Me.Label33 = New System.Windows.Forms.Label
        Me.Label34 = New System.Windows.Forms.Label
        Me.tbcpDocDetails.SuspendLayout()
        Me.pnlDocDetails.SuspendLayout()
        Me.pnlAddressProof.SuspendLayout()
        Me.pnlIdentity.SuspendLayout()
        Me.tbcpClientDetails.SuspendLayout()
        Me.grpAccForm.SuspendLayout()
        Me.grpExch.SuspendLayout()
        Me.GroupBox1.SuspendLayout()
        Me.tabMain.SuspendLayout()
        Me.grpKitType.SuspendLayout()
        Me.grpAccType.SuspendLayout()
        Me.tbcKitTransaction.SuspendLayout()
        Me.tbcpFirstHolder.SuspendLayout()
        Me.grpAccForm_FH.SuspendLayout()
        Me.tbcpSecondHolder.SuspendLayout()
        Me.grpAccForm_SH.SuspendLayout()
        Me.tbClientBankDetails.SuspendLayout()
        Me.GroupBox2.SuspendLayout()
        Me.pnlBankProof.SuspendLayout()
        Me.grpBankDetails_Comm.SuspendLayout()
        Me.grpBankDetails_Equity.SuspendLayout()
        Me.tbScans.SuspendLayout()
        CType(Me.cfgScans, System.ComponentModel.ISupportInitialize).BeginInit()
        Me.GroupBox3.SuspendLayout()
        Me.GroupBox4.SuspendLayout()
        Me.SuspendLayout()
        '
        'btnReject
        '
        Me.btnReject.Location = New System.Drawing.Point(526, 635)
        Me.btnReject.Name = "btnReject"
        Me.btnReject.Size = New System.Drawing.Size(75, 23)
        Me.btnReject.TabIndex = 4
        Me.btnReject.Text = "Reject"
        Me.btnReject.UseVisualStyleBackColor = True
        Me.btnReject.Visible = False
        '
        'btnRefresh
        '
        Me.btnRefresh.BackColor = System.Drawing.Color.Azure
        Me.btnRefresh.Location = New System.Drawing.Point(446, 635)
        Me.btnRefresh.Name = "btnRefresh"
        Me.btnRefresh.Size = New System.Drawing.Size(75, 23)
        Me.btnRefresh.TabIndex = 3
        Me.btnRefresh.Text = "&Reset"
        Me.btnRefresh.UseVisualStyleBackColor = False
        '
        'btnClose
        '
        Me.btnClose.BackColor = System.Drawing.Color.Azure
        Me.btnClose.Location = New System.Drawing.Point(365, 635)
        Me.btnClose.Name = "btnClose"
        Me.btnClose.Size = New System.Drawing.Size(75, 23)
        Me.btnClose.TabIndex = 2
        Me.btnClose.Text = "&Close"
        Me.btnClose.UseVisualStyleBackColor = False
        '
        'btnSubmit
        '
        Me.btnSubmit.BackColor = System.Drawing.Color.Azure
        Me.btnSubmit.Location = New System.Drawing.Point(284, 635)
        Me.btnSubmit.Name = "btnSubmit"
        Me.btnSubmit.Size = New System.Drawing.Size(75, 23)
        Me.btnSubmit.TabIndex = 1
        Me.btnSubmit.Text = "&Submit"
        Me.btnSubmit.UseVisualStyleBackColor = False
        '
        'tbcpDocDetails
        '
        Me.tbcpDocDetails.Controls.Add(Me.pnlDocDetails)
        Me.tbcpDocDetails.Location = New System.Drawing.Point(4, 22)
        Me.tbcpDocDetails.Name = "tbcpDocDetails"
        Me.tbcpDocDetails.Padding = New System.Windows.Forms.Padding(3)
        Me.tbcpDocDetails.Size = New System.Drawing.Size(870, 601)
        Me.tbcpDocDetails.TabIndex = 1
        Me.tbcpDocDetails.Text = "Document Details"
        Me.tbcpDocDetails.UseVisualStyleBackColor = True
        '
        'pnlDocDetails
        '
        Me.pnlDocDetails.BackColor = System.Drawing.Color.Azure
        Me.pnlDocDetails.Controls.Add(Me.btndocDet_NEXT)
        Me.pnlDocDetails.Controls.Add(Me.lblParCorpHuf)
        Me.pnlDocDetails.Controls.Add(Me.chkDPKit)
        Me.pnlDocDetails.Controls.Add(Me.chk2bnkrs)
        Me.pnlDocDetails.Controls.Add(Me.chkPartDecl)
        Me.pnlDocDetails.Controls.Add(Me.chkCerReg)
        Me.pnlDocDetails.Controls.Add(Me.chkITR)
        Me.pnlDocDetails.Controls.Add(Me.pnlAddressProof)
        Me.pnlDocDetails.Controls.Add(Me.pnlIdentity)
        Me.pnlDocDetails.Controls.Add(Me.btnPrevious)
        Me.pnlDocDetails.Controls.Add(Me.lblCriteriaForRejection)
        Me.pnlDocDetails.Controls.Add(Me.chklstReject)
        Me.pnlDocDetails.Controls.Add(Me.chkHUF)
        Me.pnlDocDetails.Controls.Add(Me.chkPartner)
        Me.pnlDocDetails.Controls.Add(Me.chkResolution)
        Me.pnlDocDetails.Controls.Add(Me.chkList)
        Me.pnlDocDetails.Controls.Add(Me.chkNetworth)
        Me.pnlDocDetails.Controls.Add(Me.chkShareHolders)
        Me.pnlDocDetails.Controls.Add(Me.chkAnnualRpt)
        Me.pnlDocDetails.Controls.Add(Me.chkForm32)
        Me.pnlDocDetails.Controls.Add(Me.chkMemo)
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
        Me.pnlDocDetails.Location = New System.Drawing.Point(3, 1)
        Me.pnlDocDetails.Name = "pnlDocDetails"
        Me.pnlDocDetails.Size = New System.Drawing.Size(863, 597)
        Me.pnlDocDetails.TabIndex = 0
        '
        'btndocDet_NEXT
        '
        Me.btndocDet_NEXT.Font = New System.Drawing.Font("Tahoma", 9.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.btndocDet_NEXT.Location = New System.Drawing.Point(781, 472)
        Me.btndocDet_NEXT.Name = "btndocDet_NEXT"
        Me.btndocDet_NEXT.Size = New System.Drawing.Size(75, 23)
        Me.btndocDet_NEXT.TabIndex = 72
        Me.btndocDet_NEXT.Text = "&Next"
        Me.btndocDet_NEXT.UseVisualStyleBackColor = True
        '
        'lblParCorpHuf
        '
        Me.lblParCorpHuf.AutoSize = True
        Me.lblParCorpHuf.Font = New System.Drawing.Font("Tahoma", 8.25!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.lblParCorpHuf.Location = New System.Drawing.Point(9, 125)
        Me.lblParCorpHuf.Name = "lblParCorpHuf"
        Me.lblParCorpHuf.Size = New System.Drawing.Size(459, 13)
        Me.lblParCorpHuf.TabIndex = 71
        Me.lblParCorpHuf.Text = "*Following details are required in the name of Partenership Firm/Corporate/HUF"
        Me.lblParCorpHuf.Visible = False
        '
        'chkDPKit
        '
        Me.chkDPKit.AutoSize = True
        Me.chkDPKit.Font = New System.Drawing.Font("Tahoma", 8.25!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.chkDPKit.Location = New System.Drawing.Point(4, 150)
        Me.chkDPKit.Name = "chkDPKit"
        Me.chkDPKit.Size = New System.Drawing.Size(76, 30)
        Me.chkDPKit.TabIndex = 5
        Me.chkDPKit.Text = "DP kit " & Global.Microsoft.VisualBasic.ChrW(13) & Global.Microsoft.VisualBasic.ChrW(10) & "enclosed"
        Me.chkDPKit.UseVisualStyleBackColor = True
        '
        'chk2bnkrs
        '
        Me.chk2bnkrs.AutoSize = True
        Me.chk2bnkrs.Font = New System.Drawing.Font("Tahoma", 8.25!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.chk2bnkrs.Location = New System.Drawing.Point(353, 449)
        Me.chk2bnkrs.Name = "chk2bnkrs"
        Me.chk2bnkrs.Size = New System.Drawing.Size(444, 17)
        Me.chk2bnkrs.TabIndex = 32
        Me.chk2bnkrs.Text = "Two Bankers verification certified the signatures of authorised signatories"
        Me.chk2bnkrs.UseVisualStyleBackColor = True
        '
        'chkPartDecl
        '
        Me.chkPartDecl.AutoSize = True
        Me.chkPartDecl.Font = New System.Drawing.Font("Tahoma", 8.25!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.chkPartDecl.Location = New System.Drawing.Point(9, 449)
        Me.chkPartDecl.Name = "chkPartDecl"
        Me.chkPartDecl.Size = New System.Drawing.Size(319, 17)
        Me.chkPartDecl.TabIndex = 31
        Me.chkPartDecl.Text = "Declaration of  Partnership on letterhead of the firm"
        Me.chkPartDecl.UseVisualStyleBackColor = True
        '
        'chkCerReg
        '
        Me.chkCerReg.AutoSize = True
        Me.chkCerReg.Font = New System.Drawing.Font("Tahoma", 8.25!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.chkCerReg.Location = New System.Drawing.Point(367, 322)
        Me.chkCerReg.Name = "chkCerReg"
        Me.chkCerReg.Size = New System.Drawing.Size(326, 17)
        Me.chkCerReg.TabIndex = 23
        Me.chkCerReg.Text = "Certificate of Registration from the Registrar of firms"
        Me.chkCerReg.UseVisualStyleBackColor = True
        Me.chkCerReg.Visible = False
        '
        'chkITR
        '
        Me.chkITR.AutoSize = True
        Me.chkITR.Font = New System.Drawing.Font("Tahoma", 8.25!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.chkITR.Location = New System.Drawing.Point(239, 322)
        Me.chkITR.Name = "chkITR"
        Me.chkITR.Size = New System.Drawing.Size(130, 17)
        Me.chkITR.TabIndex = 22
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
        Me.pnlAddressProof.Location = New System.Drawing.Point(2, 191)
        Me.pnlAddressProof.Name = "pnlAddressProof"
        Me.pnlAddressProof.Size = New System.Drawing.Size(861, 85)
        Me.pnlAddressProof.TabIndex = 17
        '
        'chkform18
        '
        Me.chkform18.AutoSize = True
        Me.chkform18.Enabled = False
        Me.chkform18.Location = New System.Drawing.Point(580, 50)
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
        Me.lblNonIndividual.Location = New System.Drawing.Point(117, 34)
        Me.lblNonIndividual.Name = "lblNonIndividual"
        Me.lblNonIndividual.Size = New System.Drawing.Size(158, 13)
        Me.lblNonIndividual.TabIndex = 8
        Me.lblNonIndividual.Text = "For Non-Individual account"
        '
        'lblIndividualAcc
        '
        Me.lblIndividualAcc.AutoSize = True
        Me.lblIndividualAcc.Font = New System.Drawing.Font("Tahoma", 8.25!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.lblIndividualAcc.Location = New System.Drawing.Point(117, 3)
        Me.lblIndividualAcc.Name = "lblIndividualAcc"
        Me.lblIndividualAcc.Size = New System.Drawing.Size(132, 13)
        Me.lblIndividualAcc.TabIndex = 1
        Me.lblIndividualAcc.Text = "For Individual account"
        '
        'chkAddressProof
        '
        Me.chkAddressProof.AutoSize = True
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
        Me.pnlIdentity.Location = New System.Drawing.Point(0, 17)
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
        Me.xtbPlcDLIss.CaseType = CType(1, xtb.xtb.eCaseType)
        Me.xtbPlcDLIss.DataType = CType(4, xtb.xtb.eDataType)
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
        Me.xtbPlcDLIss.MaxLength = 20
        Me.xtbPlcDLIss.MustFillColor = System.Drawing.Color.FromArgb(CType(CType(191, Byte), Integer), CType(CType(227, Byte), Integer), CType(CType(247, Byte), Integer))
        Me.xtbPlcDLIss.Name = "xtbPlcDLIss"
        Me.xtbPlcDLIss.Persist = False
        Me.xtbPlcDLIss.RangeMax = 0
        Me.xtbPlcDLIss.RangeMin = 0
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
        Me.xtbDLno.CaseType = CType(1, xtb.xtb.eCaseType)
        Me.xtbDLno.DataType = CType(4, xtb.xtb.eDataType)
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
        Me.xtbDLno.MaxLength = 30
        Me.xtbDLno.MustFillColor = System.Drawing.Color.FromArgb(CType(CType(191, Byte), Integer), CType(CType(227, Byte), Integer), CType(CType(247, Byte), Integer))
        Me.xtbDLno.Name = "xtbDLno"
        Me.xtbDLno.Persist = False
        Me.xtbDLno.RangeMax = 0
        Me.xtbDLno.RangeMin = 0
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
        Me.xtbPlcIssPass.CaseType = CType(3, xtb.xtb.eCaseType)
        Me.xtbPlcIssPass.DataType = CType(4, xtb.xtb.eDataType)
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
        Me.xtbPlcIssPass.MaxLength = 20
        Me.xtbPlcIssPass.MustFillColor = System.Drawing.Color.FromArgb(CType(CType(191, Byte), Integer), CType(CType(227, Byte), Integer), CType(CType(247, Byte), Integer))
        Me.xtbPlcIssPass.Name = "xtbPlcIssPass"
        Me.xtbPlcIssPass.Persist = False
        Me.xtbPlcIssPass.RangeMax = 0
        Me.xtbPlcIssPass.RangeMin = 0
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
        Me.xtbPassportNo.CaseType = CType(1, xtb.xtb.eCaseType)
        Me.xtbPassportNo.DataType = CType(4, xtb.xtb.eDataType)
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
        Me.xtbPassportNo.RangeMax = 0
        Me.xtbPassportNo.RangeMin = 0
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
        Me.InitializeComponentPart2()
        Me.InitializeComponentPart3()
        Me.InitializeComponentPart4()
        Me.InitializeComponentPart5()
        Me.InitializeComponentPart6()
        Me.InitializeComponentPart7()
        Me.InitializeComponentPart8()
    End Sub

End Class
End Namespace
