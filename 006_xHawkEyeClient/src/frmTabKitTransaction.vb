Imports C1.Win.C1FlexGrid
Imports System.Data.SqlClient

Namespace xHawkEyeClient
<Global.Microsoft.VisualBasic.CompilerServices.DesignerGenerated()> _
Partial Public Class frmTabKitTransaction
    Inherits System.Windows.Forms.Form

    ''' <summary>
    ''' Starts as Nothing, so any code that disposes it must test for Nothing first. It tracks only
    ''' the components that were given this container when they were built.
    ''' </summary>
    Private components As System.ComponentModel.IContainer
    ''' <summary>
    ''' Controls are declared WithEvents so handlers can attach through Handles clauses. Assigning a
    ''' different object to one of these fields moves those handlers to the new object and detaches
    ''' them from the old one.
    ''' </summary>
    Friend WithEvents btnReject As System.Windows.Forms.Button
    ''' <summary>
    ''' A Handles clause names the field itself. Renaming btnRefresh, or any control below, means
    ''' renaming it in every Handles clause too, or those handlers no longer compile.
    ''' </summary>
    Friend WithEvents btnRefresh As System.Windows.Forms.Button
    Friend WithEvents btnClose As System.Windows.Forms.Button
    ''' <summary>
    ''' PerformClick raises Click the way a user click does, but only while the button can be
    ''' selected. A disabled or hidden button ignores it.
    ''' </summary>
    Friend WithEvents btnSubmit As System.Windows.Forms.Button
    ''' <summary>
    ''' A TabPage shows only while it sits in a TabControl's TabPages collection. Setting its
    ''' Visible property does not remove the tab header, so removing the page from that collection
    ''' is the way to hide it.
    ''' </summary>
    Friend WithEvents tbcpDocDetails As System.Windows.Forms.TabPage
    ''' <summary>
    ''' While the panel is disabled, every control inside it reports Enabled as False. Each child
    ''' keeps its own Enabled setting, and that setting returns when the panel is enabled again.
    ''' </summary>
    Friend WithEvents pnlDocDetails As System.Windows.Forms.Panel
    ''' <summary>
    ''' One handler can list several buttons in its Handles clause, so the previous and next buttons
    ''' on different pages may share one method or each have their own.
    ''' </summary>
    Friend WithEvents btnPrevious As System.Windows.Forms.Button
    Friend WithEvents lblCriteriaForRejection As System.Windows.Forms.Label
    ''' <summary>
    ''' CheckedItems holds only the ticked reasons; SelectedItem is just the highlighted row and
    ''' need not be ticked.
    ''' </summary>
    Friend WithEvents chklstReject As System.Windows.Forms.CheckedListBox
    ''' <summary>
    ''' When ThreeState is on, Checked is True for both the Checked and Indeterminate states. Code
    ''' that needs to tell these apart must read CheckState instead.
    ''' </summary>
    Friend WithEvents chkHUF As System.Windows.Forms.CheckBox
    ' The designer sets this box up but has no line creating it.
    Friend WithEvents chkCallerenCheque As New System.Windows.Forms.CheckBox
    ''' <summary>
    ''' CheckedChanged fires both for user clicks and for code that sets Checked. Handlers on these
    ''' boxes therefore also run while the form is filled from stored values.
    ''' </summary>
    Friend WithEvents chkPartner As System.Windows.Forms.CheckBox
    Friend WithEvents chkResolution As System.Windows.Forms.CheckBox
    Friend WithEvents chkList As System.Windows.Forms.CheckBox
    Friend WithEvents chkNetworth As System.Windows.Forms.CheckBox
    Friend WithEvents chkShareHolders As System.Windows.Forms.CheckBox
    Friend WithEvents chkAnnualRpt As System.Windows.Forms.CheckBox
    Friend WithEvents chkForm32 As System.Windows.Forms.CheckBox
    Friend WithEvents chkMemo As System.Windows.Forms.CheckBox
    Friend WithEvents lblCompCorp As System.Windows.Forms.Label
    Friend WithEvents lblDetails As System.Windows.Forms.Label
    ''' <summary>
    ''' As check boxes, chkCDSL and chkNSDL do not exclude each other, and both can be ticked at
    ''' once unless code clears one.
    ''' </summary>
    Friend WithEvents chkCDSL As System.Windows.Forms.CheckBox
    Friend WithEvents lblDPID As System.Windows.Forms.Label
    ''' <summary>
    ''' The label is spelled lblClentID, without the i, while the text field is xtbClientID. Code
    ''' must use each spelling exactly as it stands.
    ''' </summary>
    Friend WithEvents lblClentID As System.Windows.Forms.Label
    Friend WithEvents chkNSDL As System.Windows.Forms.CheckBox
    ''' <summary>
    ''' Checked starts False unless something sets it. None of these three may be chosen, and code
    ''' reading them has to handle the case where none is checked.
    ''' </summary>
    Friend WithEvents radDpHldgStmnt As System.Windows.Forms.RadioButton
    Friend WithEvents radDPSlip As System.Windows.Forms.RadioButton
    Friend WithEvents radClientMaster As System.Windows.Forms.RadioButton
    Friend WithEvents chkDeclaration As System.Windows.Forms.CheckBox
    Friend WithEvents chkDPproof As System.Windows.Forms.CheckBox
    Friend WithEvents LblAccountType As System.Windows.Forms.Label
    Friend WithEvents tbcpClientDetails As System.Windows.Forms.TabPage
    Friend WithEvents btnTab As System.Windows.Forms.Button
    ''' <summary>
    ''' Moving, hiding or disabling this group box carries the controls inside it along.
    ''' grpAccForm_FH and grpAccForm_SH declare a parallel set of fields with suffixed names.
    ''' </summary>
    Friend WithEvents grpAccForm As System.Windows.Forms.GroupBox
    Friend WithEvents lblLName As System.Windows.Forms.Label
    Friend WithEvents lblMName As System.Windows.Forms.Label
    Friend WithEvents lblFirstName As System.Windows.Forms.Label
    Friend WithEvents xtbLastName As xtb.xtb
    Friend WithEvents xtbMiddleName As xtb.xtb
    Friend WithEvents lblInitals As System.Windows.Forms.Label
    Friend WithEvents xtbDKitNo As xtb.xtb
    Friend WithEvents lblDKitNo As System.Windows.Forms.Label
    Friend WithEvents xtbCKitNo As xtb.xtb
    Friend WithEvents lblCkitNo As System.Windows.Forms.Label
    Friend WithEvents xtbPinCode As xtb.xtb
    ''' <summary>
    ''' The commodity box is spelled chkExhCommodity, without the c, while the equity box is
    ''' chkExchEquity. Neither name can be built from the other by changing the segment word alone.
    ''' </summary>
    Friend WithEvents grpExch As System.Windows.Forms.GroupBox
    Friend WithEvents chkExhCommodity As System.Windows.Forms.CheckBox
    Friend WithEvents chkExchEquity As System.Windows.Forms.CheckBox
    Friend WithEvents GroupBox1 As System.Windows.Forms.GroupBox
    ''' <summary>
    ''' If neither radOnline nor radOffline has been set, both read False. Not-online is therefore
    ''' not the same as offline.
    ''' </summary>
    Friend WithEvents radOffline As System.Windows.Forms.RadioButton
    Friend WithEvents radOnline As System.Windows.Forms.RadioButton
    ''' <summary>
    ''' Value carries a time of day as well as a date. Compare Value.Date when only the day matters,
    ''' or two picks of the same day can compare unequal.
    ''' </summary>
    Friend WithEvents dtpDate As System.Windows.Forms.DateTimePicker
    ''' <summary>
    ''' SelectedIndex is -1 and SelectedItem is Nothing while no entry is chosen. Reading
    ''' SelectedItem.ToString in that state throws a NullReferenceException.
    ''' </summary>
    Friend WithEvents cmbInitials As System.Windows.Forms.ComboBox
    Friend WithEvents Panel1 As System.Windows.Forms.Panel
    Friend WithEvents chkLAS As System.Windows.Forms.CheckBox
    Friend WithEvents chkDP As System.Windows.Forms.CheckBox
    Friend WithEvents lblExchng As System.Windows.Forms.Label
    Friend WithEvents lblAccTypeDetails As System.Windows.Forms.Label
    Friend WithEvents lblSelect As System.Windows.Forms.Label
    Friend WithEvents lblMandat As System.Windows.Forms.Label
    ''' <summary>
    ''' With DropDownStyle set to DropDown, Text can hold typed text that matches no item while
    ''' SelectedIndex stays -1. DropDownList accepts only listed items.
    ''' </summary>
    Friend WithEvents cmbState As System.Windows.Forms.ComboBox
    Friend WithEvents xtbCity As xtb.xtb
    Friend WithEvents xtbAddress3 As xtb.xtb
    Friend WithEvents xtbAddress2 As xtb.xtb
    Friend WithEvents xtbAddress1 As xtb.xtb
    Friend WithEvents xtbFaxNo As xtb.xtb
    Friend WithEvents xtbMobNo As xtb.xtb
    Friend WithEvents lblPin As System.Windows.Forms.Label
    Friend WithEvents lblState As System.Windows.Forms.Label
    Friend WithEvents lblCity As System.Windows.Forms.Label
    Friend WithEvents lblAddr3 As System.Windows.Forms.Label
    Friend WithEvents lblAddr2 As System.Windows.Forms.Label
    Friend WithEvents lblAddr1 As System.Windows.Forms.Label
    Friend WithEvents lblStatus As System.Windows.Forms.Label
    Friend WithEvents lblDate As System.Windows.Forms.Label
    Friend WithEvents lblFaxNo As System.Windows.Forms.Label
    Friend WithEvents lblMobNo As System.Windows.Forms.Label
    Friend WithEvents xtbPhoneNo3 As xtb.xtb
    Friend WithEvents xtbPhoneNo2 As xtb.xtb
    Friend WithEvents xtbPhoneNo1 As xtb.xtb
    Friend WithEvents xtbSTDCode As xtb.xtb
    Friend WithEvents xtbPanNo As xtb.xtb
    Friend WithEvents xtbBDECode As xtb.xtb
    Friend WithEvents xtbMACode As xtb.xtb
    Friend WithEvents xtbEmail As xtb.xtb
    Friend WithEvents lblPh3 As System.Windows.Forms.Label
    Friend WithEvents lblPh2 As System.Windows.Forms.Label
    Friend WithEvents lblPh1 As System.Windows.Forms.Label
    Friend WithEvents lblSTDCode As System.Windows.Forms.Label
    Friend WithEvents lblPanNo As System.Windows.Forms.Label
    Friend WithEvents lblBDE As System.Windows.Forms.Label
    Friend WithEvents lblMA As System.Windows.Forms.Label
    ''' <summary>
    ''' The _FH and _SH sets pair their RM label with xtbRMCode_FH and xtbRMCode_SH. The unsuffixed
    ''' set declares no xtbRMCode field; it declares cmbRMCodes instead.
    ''' </summary>
    Friend WithEvents lblRM As System.Windows.Forms.Label
    Friend WithEvents lblEmail As System.Windows.Forms.Label
    Friend WithEvents xtbFirstName As xtb.xtb
    Friend WithEvents lblClientName As System.Windows.Forms.Label
    Friend WithEvents xtbEKitNo As xtb.xtb
    Friend WithEvents lblEKitNo As System.Windows.Forms.Label
    Friend WithEvents lblAcc As System.Windows.Forms.Label
    ''' <summary>
    ''' Despite its name, tabMain is a TabPage, not a TabControl. The pages are held by
    ''' tbcKitTransaction.
    ''' </summary>
    Friend WithEvents tabMain As System.Windows.Forms.TabPage
    Friend WithEvents lblText As System.Windows.Forms.Label
    Friend WithEvents lblKiType As System.Windows.Forms.Label
    ''' <summary>
    ''' This is one of several next buttons, along with btnNext_FH, btnNext_SH, btnFNext, btnSNext
    ''' and btndocDet_NEXT. Each is a separate field with its own event wiring.
    ''' </summary>
    Friend WithEvents btnNext As System.Windows.Forms.Button
    Friend WithEvents grpKitType As System.Windows.Forms.GroupBox
    ''' <summary>
    ''' chkDPM, chkCommodity and chkEquity are check boxes, so any combination of them, including
    ''' none, can be ticked at once.
    ''' </summary>
    Friend WithEvents chkDPM As System.Windows.Forms.CheckBox
    Friend WithEvents chkCommodity As System.Windows.Forms.CheckBox
    Friend WithEvents chkEquity As System.Windows.Forms.CheckBox
    Friend WithEvents grpAccType As System.Windows.Forms.GroupBox
    ''' <summary>
    ''' Radio buttons exclude each other only within the same parent container, so moving one of
    ''' these to another group box or panel lets two account types be chosen at once.
    ''' </summary>
    Friend WithEvents radAccHUF As System.Windows.Forms.RadioButton
    ''' <summary>
    ''' radProp is declared apart from the four radAcc buttons. It joins their exclusive choice only
    ''' if it sits in the same container as them.
    ''' </summary>
    Friend WithEvents radAccCorpComp As System.Windows.Forms.RadioButton
    Friend WithEvents radAccPartnerShip As System.Windows.Forms.RadioButton
    Friend WithEvents radAccIndividual As System.Windows.Forms.RadioButton
    Friend WithEvents lblAcctyp As System.Windows.Forms.Label
    ''' <summary>
    ''' SelectedIndexChanged fires for page changes made in code as well as by clicks. Setting
    ''' SelectedTab from a handler of that event can therefore re-enter it.
    ''' </summary>
    Friend WithEvents tbcKitTransaction As System.Windows.Forms.TabControl
    Friend WithEvents tbcpFirstHolder As System.Windows.Forms.TabPage
    Friend WithEvents btnNext_FH As System.Windows.Forms.Button
    Friend WithEvents grpAccForm_FH As System.Windows.Forms.GroupBox
    Friend WithEvents lblLName_FH As System.Windows.Forms.Label
    Friend WithEvents lblMName_FH As System.Windows.Forms.Label
    Friend WithEvents lblFirstName_FH As System.Windows.Forms.Label
    ''' <summary>
    ''' The first-holder set shortens its name fields to xtbFName_FH, xtbMName_FH and xtbLName_FH,
    ''' while the other sets spell them out. Code copying between sets cannot build names by adding
    ''' a suffix.
    ''' </summary>
    Friend WithEvents xtbLName_FH As xtb.xtb
    Friend WithEvents xtbMName_FH As xtb.xtb
    Friend WithEvents lblInitials_FH As System.Windows.Forms.Label
    Friend WithEvents xtbPinCode_FH As xtb.xtb
    Friend WithEvents dtpDate_FH As System.Windows.Forms.DateTimePicker
    Friend WithEvents cmbInitials_FH As System.Windows.Forms.ComboBox
    Friend WithEvents Panel4 As System.Windows.Forms.Panel
    Friend WithEvents lblSelect_FH As System.Windows.Forms.Label
    Friend WithEvents lblMandat_FH As System.Windows.Forms.Label
    Friend WithEvents cmbState_FH As System.Windows.Forms.ComboBox
    Friend WithEvents xtbCity_FH As xtb.xtb
    Friend WithEvents xtbAddress3_FH As xtb.xtb
    Friend WithEvents xtbAddress2_FH As xtb.xtb
    Friend WithEvents xtbAddress1_FH As xtb.xtb
    Friend WithEvents xtbFaxNo_FH As xtb.xtb
    ''' <summary>
    ''' The mobile field is xtbMobileNo_FH here and xtbMobileNo_SH in the second-holder set, but
    ''' xtbMobNo in the unsuffixed set. The same naming gap applies to the mandatory labels
    ''' lblMandat_FH and lblMand_SH.
    ''' </summary>
    Friend WithEvents xtbMobileNo_FH As xtb.xtb
    Friend WithEvents Label45 As System.Windows.Forms.Label
    Friend WithEvents Label46 As System.Windows.Forms.Label
    Friend WithEvents Label47 As System.Windows.Forms.Label
    Friend WithEvents Label48 As System.Windows.Forms.Label
    Friend WithEvents Label49 As System.Windows.Forms.Label
    Friend WithEvents Label50 As System.Windows.Forms.Label
    Friend WithEvents lblDate_FH As System.Windows.Forms.Label
    Friend WithEvents lblFaxNo_FH As System.Windows.Forms.Label
    Friend WithEvents lblMobileNo_FH As System.Windows.Forms.Label
    Friend WithEvents xtbPhoneNo3_FH As xtb.xtb
    Friend WithEvents xtbPhoneNo2_FH As xtb.xtb
    Friend WithEvents xtbPhoneNo1_FH As xtb.xtb
    Friend WithEvents xtbSTDCode_FH As xtb.xtb
    Friend WithEvents xtbPanNo_FH As xtb.xtb
    Friend WithEvents xtbBDECode_FH As xtb.xtb
    Friend WithEvents xtbMACode_FH As xtb.xtb
    Friend WithEvents xtbRMCode_FH As xtb.xtb
    Friend WithEvents xtbEmail_FH As xtb.xtb
    Friend WithEvents lblPh3_FH As System.Windows.Forms.Label
    Friend WithEvents lblPh2_FH As System.Windows.Forms.Label
    Friend WithEvents lblPh1_FH As System.Windows.Forms.Label
    Friend WithEvents lblSTDCode_FH As System.Windows.Forms.Label
    Friend WithEvents lbl As System.Windows.Forms.Label
    Friend WithEvents lblBDECode_FH As System.Windows.Forms.Label
    Friend WithEvents lblMACode_FH As System.Windows.Forms.Label
    Friend WithEvents lblRMCode_FH As System.Windows.Forms.Label
    Friend WithEvents lblEmail_FH As System.Windows.Forms.Label
    Friend WithEvents xtbFName_FH As xtb.xtb
    Friend WithEvents lblClientName_FH As System.Windows.Forms.Label
    Friend WithEvents lblAcc_FH As System.Windows.Forms.Label
    ''' <summary>
    ''' A TabPage's controls are created with the form even while the page is not selected, so these
    ''' fields can be read before the user opens the page.
    ''' </summary>
    Friend WithEvents tbcpSecondHolder As System.Windows.Forms.TabPage
    Friend WithEvents grpAccForm_SH As System.Windows.Forms.GroupBox
    Friend WithEvents Label67 As System.Windows.Forms.Label
    Friend WithEvents Label68 As System.Windows.Forms.Label
    Friend WithEvents Label69 As System.Windows.Forms.Label
    Friend WithEvents xtbLastName_SH As xtb.xtb
    Friend WithEvents xtbMiddleName_SH As xtb.xtb
    Friend WithEvents Label70 As System.Windows.Forms.Label
    Friend WithEvents xtbPinCode_SH As xtb.xtb
    Friend WithEvents dtpDate_SH As System.Windows.Forms.DateTimePicker
    Friend WithEvents cmbInitials_SH As System.Windows.Forms.ComboBox
    Friend WithEvents Panel5 As System.Windows.Forms.Panel
    Friend WithEvents Label75 As System.Windows.Forms.Label
    Friend WithEvents lblMand_SH As System.Windows.Forms.Label
    Friend WithEvents cmbState_SH As System.Windows.Forms.ComboBox
    Friend WithEvents xtbCity_SH As xtb.xtb
    Friend WithEvents xtbAddress3_SH As xtb.xtb
    Friend WithEvents xtbAddress2_SH As xtb.xtb
    Friend WithEvents xtbAddress1_SH As xtb.xtb
    Friend WithEvents xtbFaxNo_SH As xtb.xtb
    Friend WithEvents xtbMobileNo_SH As xtb.xtb
    Friend WithEvents Label77 As System.Windows.Forms.Label
    Friend WithEvents Label78 As System.Windows.Forms.Label
    Friend WithEvents Label79 As System.Windows.Forms.Label
    Friend WithEvents Label80 As System.Windows.Forms.Label
    Friend WithEvents Label81 As System.Windows.Forms.Label
    Friend WithEvents Label82 As System.Windows.Forms.Label
    Friend WithEvents Label84 As System.Windows.Forms.Label
    Friend WithEvents Label85 As System.Windows.Forms.Label
    Friend WithEvents Label86 As System.Windows.Forms.Label
    Friend WithEvents xtbPhoneNo3_SH As xtb.xtb
    Friend WithEvents xtbPhoneNo2_SH As xtb.xtb
    Friend WithEvents xtbPhoneNo1_SH As xtb.xtb
    Friend WithEvents xtbSTDCode_SH As xtb.xtb
    Friend WithEvents xtbPanNo_SH As xtb.xtb
    Friend WithEvents xtbBDECode_SH As xtb.xtb
    Friend WithEvents xtbMACode_SH As xtb.xtb
    Friend WithEvents xtbRMCode_SH As xtb.xtb
    Friend WithEvents xtbEmail_SH As xtb.xtb
    Friend WithEvents Label87 As System.Windows.Forms.Label
    Friend WithEvents Label88 As System.Windows.Forms.Label
    Friend WithEvents Label89 As System.Windows.Forms.Label
    Friend WithEvents Label90 As System.Windows.Forms.Label
    Friend WithEvents Label91 As System.Windows.Forms.Label
    Friend WithEvents Label92 As System.Windows.Forms.Label
    Friend WithEvents Label93 As System.Windows.Forms.Label
    Friend WithEvents Label94 As System.Windows.Forms.Label
    Friend WithEvents Label95 As System.Windows.Forms.Label
    Friend WithEvents xtbFirstName_SH As xtb.xtb
    Friend WithEvents Label96 As System.Windows.Forms.Label
    Friend WithEvents Label98 As System.Windows.Forms.Label
    Friend WithEvents Label1 As System.Windows.Forms.Label
    Friend WithEvents Label2 As System.Windows.Forms.Label
    Friend WithEvents Label4 As System.Windows.Forms.Label
    ''' <summary>
    ''' Xtb1 through Xtb22 carry no suffix tying them to a holder set. Nothing in these declarations
    ''' links any of them to a particular label.
    ''' </summary>
    Friend WithEvents Xtb1 As xtb.xtb
    Friend WithEvents Xtb2 As xtb.xtb
    Friend WithEvents Label5 As System.Windows.Forms.Label
    Friend WithEvents Xtb3 As xtb.xtb
    Friend WithEvents Label6 As System.Windows.Forms.Label
    Friend WithEvents Xtb4 As xtb.xtb
    Friend WithEvents Label7 As System.Windows.Forms.Label
    Friend WithEvents Xtb5 As xtb.xtb
    Friend WithEvents GroupBox3 As System.Windows.Forms.GroupBox
    ''' <summary>
    ''' CheckBox1 to CheckBox4 are independent of one another, so ticking one never clears another.
    ''' </summary>
    Friend WithEvents CheckBox1 As System.Windows.Forms.CheckBox
    Friend WithEvents CheckBox2 As System.Windows.Forms.CheckBox
    Friend WithEvents GroupBox4 As System.Windows.Forms.GroupBox
    Friend WithEvents RadioButton1 As System.Windows.Forms.RadioButton
    Friend WithEvents RadioButton2 As System.Windows.Forms.RadioButton
    ''' <summary>
    ''' Assigning a Value outside MinDate and MaxDate throws ArgumentOutOfRangeException. Dates
    ''' loaded from stored data must fall inside that range.
    ''' </summary>
    Friend WithEvents DateTimePicker1 As System.Windows.Forms.DateTimePicker
    Friend WithEvents ComboBox1 As System.Windows.Forms.ComboBox
    Friend WithEvents Panel2 As System.Windows.Forms.Panel
    Friend WithEvents CheckBox3 As System.Windows.Forms.CheckBox
    Friend WithEvents CheckBox4 As System.Windows.Forms.CheckBox
    Friend WithEvents Label8 As System.Windows.Forms.Label
    Friend WithEvents Label9 As System.Windows.Forms.Label
    Friend WithEvents Label10 As System.Windows.Forms.Label
    Friend WithEvents Label11 As System.Windows.Forms.Label
    Friend WithEvents ComboBox2 As System.Windows.Forms.ComboBox
    Friend WithEvents Xtb6 As xtb.xtb
    Friend WithEvents Xtb7 As xtb.xtb
    Friend WithEvents Xtb8 As xtb.xtb
    Friend WithEvents Xtb9 As xtb.xtb
    Friend WithEvents Xtb10 As xtb.xtb
    Friend WithEvents Xtb11 As xtb.xtb
    Friend WithEvents Label12 As System.Windows.Forms.Label
    Friend WithEvents Label13 As System.Windows.Forms.Label
    Friend WithEvents Label14 As System.Windows.Forms.Label
    Friend WithEvents Label15 As System.Windows.Forms.Label
    Friend WithEvents Label16 As System.Windows.Forms.Label
    Friend WithEvents Label17 As System.Windows.Forms.Label
    Friend WithEvents Label18 As System.Windows.Forms.Label
    Friend WithEvents Label19 As System.Windows.Forms.Label
    Friend WithEvents Label20 As System.Windows.Forms.Label
    Friend WithEvents Label21 As System.Windows.Forms.Label
    Friend WithEvents Xtb12 As xtb.xtb
    Friend WithEvents Xtb13 As xtb.xtb
    Friend WithEvents Xtb14 As xtb.xtb
    Friend WithEvents Xtb15 As xtb.xtb
    Friend WithEvents Xtb16 As xtb.xtb
    Friend WithEvents Xtb17 As xtb.xtb
    Friend WithEvents Xtb18 As xtb.xtb
    Friend WithEvents Xtb19 As xtb.xtb
    Friend WithEvents Xtb20 As xtb.xtb
    Friend WithEvents Label22 As System.Windows.Forms.Label
    Friend WithEvents Label23 As System.Windows.Forms.Label
    Friend WithEvents Label24 As System.Windows.Forms.Label
    Friend WithEvents Label26 As System.Windows.Forms.Label
    Friend WithEvents Label27 As System.Windows.Forms.Label
    Friend WithEvents Label28 As System.Windows.Forms.Label
    Friend WithEvents Label29 As System.Windows.Forms.Label
    Friend WithEvents Label30 As System.Windows.Forms.Label
    Friend WithEvents Label31 As System.Windows.Forms.Label
    Friend WithEvents Xtb21 As xtb.xtb
    Friend WithEvents Label32 As System.Windows.Forms.Label
    Friend WithEvents Xtb22 As xtb.xtb
    Friend WithEvents Label33 As System.Windows.Forms.Label
    Friend WithEvents Label34 As System.Windows.Forms.Label
    Friend WithEvents btnNext_SH As System.Windows.Forms.Button
    ''' <summary>
    ''' Hiding this panel makes every child report Visible as False. Each child's own Visible
    ''' setting is kept and returns when the panel is shown again.
    ''' </summary>
    Friend WithEvents pnlIdentity As System.Windows.Forms.Panel
    Friend WithEvents xtbPlcDLIss As xtb.xtb
    Friend WithEvents xtbDLno As xtb.xtb
    Friend WithEvents xtbPlcIssPass As xtb.xtb
    Friend WithEvents xtbPassportNo As xtb.xtb
    Friend WithEvents xtbPlcVidIss As xtb.xtb
    Friend WithEvents xtbVoterIDno As xtb.xtb
    ''' <summary>
    ''' A DateTimePicker always holds some date, so its Value alone cannot show that no date was
    ''' entered; the matching check box or text field has to be read along with it.
    ''' </summary>
    Friend WithEvents dtpExpDL As System.Windows.Forms.DateTimePicker
    ''' <summary>
    ''' If ShowCheckBox is on, an unticked picker reports Checked as False while Value still holds a
    ''' date, so Checked must be read before Value is trusted.
    ''' </summary>
    Friend WithEvents dtpIssDL As System.Windows.Forms.DateTimePicker
    Friend WithEvents dtpExpPassport As System.Windows.Forms.DateTimePicker
    Friend WithEvents dtpIssPassport As System.Windows.Forms.DateTimePicker
    ''' <summary>
    ''' The voter-ID set has an issue-date picker and no expiry picker, unlike the licence and
    ''' passport sets, which each declare both.
    ''' </summary>
    Friend WithEvents dtpIssueVid As System.Windows.Forms.DateTimePicker
    Friend WithEvents lblDateOfExpDL As System.Windows.Forms.Label
    Friend WithEvents lblDateOfIssueDL As System.Windows.Forms.Label
    Friend WithEvents lblPlaceOfIssueDL As System.Windows.Forms.Label
    Friend WithEvents lblDLno As System.Windows.Forms.Label
    Friend WithEvents lblDateOfExpiryPass As System.Windows.Forms.Label
    Friend WithEvents lblDateOfIssuePass As System.Windows.Forms.Label
    Friend WithEvents lblPlaceOfIssuePass As System.Windows.Forms.Label
    Friend WithEvents lblPassportNo As System.Windows.Forms.Label
    Friend WithEvents lblDateOfIssueVC As System.Windows.Forms.Label
    Friend WithEvents lblPlaceOfIssue As System.Windows.Forms.Label
    Friend WithEvents lblVoterIdNo As System.Windows.Forms.Label
    ''' <summary>
    ''' These are check boxes, not radio buttons, so more than one identity document can be marked
    ''' at the same time.
    ''' </summary>
    Friend WithEvents chkDrivingLicence As System.Windows.Forms.CheckBox
    Friend WithEvents chkPassport As System.Windows.Forms.CheckBox
    Friend WithEvents chkVoterID As System.Windows.Forms.CheckBox
    Friend WithEvents pnlAddressProof As System.Windows.Forms.Panel
    Friend WithEvents chkNotary As System.Windows.Forms.CheckBox
    Friend WithEvents chkElBill As System.Windows.Forms.CheckBox
    Friend WithEvents chkPhnBill As System.Windows.Forms.CheckBox
    ''' <summary>
    ''' Visual Basic ignores case in names, so ChkBnkPassbooksbmt can also be written
    ''' chkBnkPassbooksbmt. It is still a separate control from chkBnkPass.
    ''' </summary>
    Friend WithEvents ChkBnkPassbooksbmt As System.Windows.Forms.CheckBox
    Friend WithEvents chkBnkStmntsbmt As System.Windows.Forms.CheckBox
    Friend WithEvents chkDLsbmt As System.Windows.Forms.CheckBox
    Friend WithEvents chkVoterCardsbmt As System.Windows.Forms.CheckBox
    Friend WithEvents chkPassportSbmt As System.Windows.Forms.CheckBox
    Friend WithEvents lblNonIndividual As System.Windows.Forms.Label
    Friend WithEvents lblIndividualAcc As System.Windows.Forms.Label
    Friend WithEvents chkAddressProof As System.Windows.Forms.CheckBox
    Friend WithEvents xtbCDSL As xtb.xtb
    Friend WithEvents xtbDPID As xtb.xtb
    Friend WithEvents xtbClientID As xtb.xtb
    Friend WithEvents chkPancard As System.Windows.Forms.CheckBox
    Friend WithEvents chkPhotosigned As System.Windows.Forms.CheckBox
    Friend WithEvents chkPhotoRequired As System.Windows.Forms.CheckBox
    Friend WithEvents btnFNext As System.Windows.Forms.Button
    Friend WithEvents btnSNext As System.Windows.Forms.Button
    Friend WithEvents chkfamily As System.Windows.Forms.CheckBox
    ''' <summary>
    ''' A ComboBox's Items can hold any object, and the text shown for each item comes from
    ''' DisplayMember or ToString. SelectedItem may therefore not be a String.
    ''' </summary>
    Friend WithEvents cmbRMCodes As System.Windows.Forms.ComboBox
    Friend WithEvents xtbClientCode As xtb.xtb
    Friend WithEvents lblCCode As System.Windows.Forms.Label
    ''' <summary>
    ''' Like the radAcc buttons, radProp starts unchecked unless something sets it.
    ''' </summary>
    Friend WithEvents radProp As System.Windows.Forms.RadioButton
    Friend WithEvents chkCerReg As System.Windows.Forms.CheckBox
    Friend WithEvents chkITR As System.Windows.Forms.CheckBox
    Friend WithEvents chkRationCard As System.Windows.Forms.CheckBox
    Friend WithEvents chkPartDecl As System.Windows.Forms.CheckBox
    Friend WithEvents chkform18 As System.Windows.Forms.CheckBox
    Friend WithEvents chk2bnkrs As System.Windows.Forms.CheckBox
    Friend WithEvents lblCount As System.Windows.Forms.Label
    Friend WithEvents lblRNM As System.Windows.Forms.Label
    Friend WithEvents lblRMName As System.Windows.Forms.Label
    ''' <summary>
    ''' chkDPKit, chkDPM and chkDP are three distinct controls. Ticking one does not change the
    ''' others.
    ''' </summary>
    Friend WithEvents chkDPKit As System.Windows.Forms.CheckBox
    ''' <summary>
    ''' This page uses the prefix tb, as does tbScans, while the other pages use tbcp, except
    ''' tabMain. Searches by prefix miss some pages.
    ''' </summary>
    Friend WithEvents tbClientBankDetails As System.Windows.Forms.TabPage
    Friend WithEvents cmbCompDetails_eq As System.Windows.Forms.ComboBox
    Friend WithEvents cmbCompAccNo_Eq As System.Windows.Forms.ComboBox
    Friend WithEvents Label3 As System.Windows.Forms.Label
    Friend WithEvents Label25 As System.Windows.Forms.Label
    Friend WithEvents GroupBox2 As System.Windows.Forms.GroupBox
    Friend WithEvents pnlBankProof As System.Windows.Forms.Panel
    Friend WithEvents chkNmdChq As System.Windows.Forms.CheckBox
    ''' <summary>
    ''' The C-suffixed cheque fields do not mirror the plain set's names, for example xtbChqNoC
    ''' beside xtbChequeNo and dtpIssDateC beside dtpChqIss. No suffix rule maps one set onto the
    ''' other.
    ''' </summary>
    Friend WithEvents xtbAmountC As xtb.xtb
    Friend WithEvents xtbChqNoC As xtb.xtb
    Friend WithEvents xtbBankAccNoC As xtb.xtb
    Friend WithEvents dtpIssDateC As System.Windows.Forms.DateTimePicker
    Friend WithEvents lblIssDC As System.Windows.Forms.Label
    Friend WithEvents cmbBankNameC As System.Windows.Forms.ComboBox
    Friend WithEvents lblAmtC As System.Windows.Forms.Label
    Friend WithEvents lblChqC As System.Windows.Forms.Label
    Friend WithEvents lblBnkAccNC As System.Windows.Forms.Label
    Friend WithEvents lblBnkNC As System.Windows.Forms.Label
    ''' <summary>
    ''' chkChequeDetailC and chkChequeDetail are separate boxes, and ticking one leaves the other
    ''' unchanged.
    ''' </summary>
    Friend WithEvents chkChequeDetailC As System.Windows.Forms.CheckBox
    Friend WithEvents chkUniCommodities As System.Windows.Forms.CheckBox
    ''' <summary>
    ''' Letters, not case, separate cmbBnkName, cmbbankName and cmbBankNameC, so these are three
    ''' distinct combo boxes.
    ''' </summary>
    Friend WithEvents cmbBnkName As System.Windows.Forms.ComboBox
    Friend WithEvents xtbAmount As xtb.xtb
    Friend WithEvents xtbChequeNo As xtb.xtb
    ''' <summary>
    ''' xtbBankAccno and xtbBnkAccNo differ by letters, not only by case, so they are two separate
    ''' text fields.
    ''' </summary>
    Friend WithEvents xtbBankAccno As xtb.xtb
    Friend WithEvents xtbBnkAccNo As xtb.xtb
    Friend WithEvents dtpChqIss As System.Windows.Forms.DateTimePicker
    Friend WithEvents lblChqIssDt As System.Windows.Forms.Label
    Friend WithEvents cmbbankName As System.Windows.Forms.ComboBox
    Friend WithEvents lblAmount As System.Windows.Forms.Label
    Friend WithEvents lblChequeNo As System.Windows.Forms.Label
    Friend WithEvents lblBankacno As System.Windows.Forms.Label
    Friend WithEvents lblBankNm As System.Windows.Forms.Label
    Friend WithEvents lblDiffCheque As System.Windows.Forms.Label
    Friend WithEvents lblBankName As System.Windows.Forms.Label
    Friend WithEvents lblBnkAccNo As System.Windows.Forms.Label
    Friend WithEvents cmbAccTyp As System.Windows.Forms.ComboBox
    Friend WithEvents lblAccountTyp As System.Windows.Forms.Label
    Friend WithEvents chkUniconCheque As System.Windows.Forms.CheckBox
    Friend WithEvents chkBnkStatement As System.Windows.Forms.CheckBox
    Friend WithEvents chkBnkPass As System.Windows.Forms.CheckBox
    Friend WithEvents chkChequeDetail As System.Windows.Forms.CheckBox
    Friend WithEvents chkBankProof As System.Windows.Forms.CheckBox
    ''' <summary>
    ''' Disabling or hiding a group box carries every control inside it along. grpBankDetails_Comm
    ''' and grpBankDetails_Equity can be switched independently.
    ''' </summary>
    Friend WithEvents grpBankDetails_Comm As System.Windows.Forms.GroupBox
    Friend WithEvents grpBankDetails_Equity As System.Windows.Forms.GroupBox
    ''' <summary>
    ''' cmbCompAccNo_Com and cmbCompDetails_Com are separate lists. Choosing an entry in one does
    ''' not move the selection in the other.
    ''' </summary>
    Friend WithEvents cmbCompAccNo_Com As System.Windows.Forms.ComboBox
    Friend WithEvents cmbCompDetails_Com As System.Windows.Forms.ComboBox
    Friend WithEvents Label37 As System.Windows.Forms.Label
    Friend WithEvents Label38 As System.Windows.Forms.Label
    Friend WithEvents lblParCorpHuf As System.Windows.Forms.Label
    Friend WithEvents btndocDet_NEXT As System.Windows.Forms.Button
    ''' <summary>
    ''' Visual Basic keeps the underscore in names such as btnBank_Previous, so the Handles clause
    ''' must spell it the same way.
    ''' </summary>
    Friend WithEvents btnBank_Previous As System.Windows.Forms.Button
    ''' <summary>
    ''' Rows added to cfgScans stay in the grid when the user leaves this page and comes back,
    ''' because switching pages does not recreate its controls.
    ''' </summary>
    Friend WithEvents tbScans As System.Windows.Forms.TabPage
    ''' <summary>
    ''' C1FlexGrid treats rows below Rows.Fixed as header rows, so the first data row is at index
    ''' Rows.Fixed, not 0, and loops over scans must start there.
    ''' </summary>
    Friend WithEvents cfgScans As C1.Win.C1FlexGrid.C1FlexGrid
    ''' <summary>
    ''' Click is raised only while the button is enabled, so disabling btnUpload also blocks
    ''' PerformClick.
    ''' </summary>
    Friend WithEvents btnUpload As System.Windows.Forms.Button
    ''' <summary>
    ''' The text typed here and m_sRefNO are separate stores. Changing one does not update the
    ''' other.
    ''' </summary>
    Friend WithEvents xtbRefNo As xtb.xtb
    Friend WithEvents lblRefNo As System.Windows.Forms.Label
    ''' <summary>
    ''' This is a separate button from btnRefresh, and each raises only its own Click event.
    ''' </summary>
    Friend WithEvents btnShow As System.Windows.Forms.Button

    ''' <summary>
    ''' A Boolean field starts False and keeps whatever value it was last given for as long as this
    ''' form instance lives.
    ''' </summary>
    Private bVerified As Boolean
    ''' <summary>
    ''' Starts at 0. A length limit read before assignment therefore allows no characters at all.
    ''' </summary>
    Private iMaxLength As Integer
    'AUM ON AND OFF
    Private m_EOn As Integer
    ''' <summary>
    ''' All six On/Off values start at 0, so a pair read before it is assigned gives zero for both
    ''' sides.
    ''' </summary>
    Private m_EOff As Integer
    ''' <summary>
    ''' The C pair is kept as two independent Integers, as are the E and D pairs. Nothing keeps the
    ''' On and Off values of a pair consistent with each other.
    ''' </summary>
    Private m_COn As Integer
    Private m_COff As Integer
    ''' <summary>
    ''' The D pair starts at 0 like the others. Zero is a real Integer here, not a missing value, so
    ''' it cannot show that nothing was assigned.
    ''' </summary>
    Private m_DOn As Integer
    Private m_DOff As Integer

    ''' <summary>
    ''' Both lists start as Nothing, so an Add or Count before each is created with New throws a
    ''' NullReferenceException. ArrayList stores Object, so every item read back needs a cast to its
    ''' real type.
    ''' </summary>
    Private alAccNoEq As ArrayList
    ''' <summary>
    ''' This list is kept apart from alAccNoEq, so an account number added to one is not seen
    ''' through the other.
    ''' </summary>
    Private alAccNoComm As ArrayList

    ''' <summary>
    ''' Starts False until something sets it.
    ''' </summary>
    Private m_bUploadScans As Boolean
    ''' <summary>
    ''' Starts as Nothing, so calling String members such as Trim or Length on it throws a
    ''' NullReferenceException until a value has been assigned.
    ''' </summary>
    Private m_sRefNO As String
    ''' <summary>
    ''' Starts False. The form treats a kit as not new until this is set to True.
    ''' </summary>
    Private m_bIsNEWKit As Boolean
    ''' <summary>
    ''' Starts at 0. Used as a limit before it is assigned, it allows zero scans.
    ''' </summary>
    Private m_iNoOfScansAllwd As Integer 'To allow a particular number of scans according to the kit type

    'To know segment conditions in upload
    Private m_iSeg As Int16

#Region "CONSTANTS"
    ''' <summary>
    ''' Public Const values are copied into every place that uses them, other assemblies included,
    ''' so a changed value reaches those only after they are rebuilt.
    ''' </summary>
    Public Const cSELECT As String = "SELECT"
    ''' <summary>
    ''' With the default Option Compare Binary, the = operator on strings is case-sensitive. Text
    ''' compared with these constants must match them exactly, including case.
    ''' </summary>
    Public Const cFlName As String = "FileName"
    ''' <summary>
    ''' The value is the plain word Status. Changing it changes every comparison or lookup that uses
    ''' cStatus, within this assembly and, after rebuilding, in others.
    ''' </summary>
    Public Const cStatus As String = "Status"
    Public Const cReason As String = "Reason"
    ''' <summary>
    ''' The constant is spelled cDted while its value is Dated. Code must use the constant's name as
    ''' it stands.
    ''' </summary>
    Public Const cDted As String = "Dated"
    'To update scans
    Public Const cSeg As String = "Seg"
#End Region

End Class
End Namespace
