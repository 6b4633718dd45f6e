Imports System.Data.SqlClient
Imports xHawkEyeClient.clsGeneral
Imports xHawkEyeDataSendReceive
Imports xHawkEyeDataSendReceive.clsCpyToArchive
Imports Client_Data_DailyKitDispatch
Imports System.Net.Mail
Imports System.Xml.XPath
Imports System.Xml.Schema
Imports Microsoft.win32
Imports clsXMLParserGeneral
Imports clsScanEntry
Imports xHawkEyeDataSendReceive.clsFTP

Namespace xHawkEyeClient
<Global.Microsoft.VisualBasic.CompilerServices.DesignerGenerated()> _
Partial Public Class frmKitAcceptReject
    Inherits System.Windows.Forms.Form
#Region "Declarations"
    ''' <summary>
    ''' The DesignerGenerated attribute marks this class as maintained by the Windows Forms
    ''' designer, which rewrites the control declarations when the form is edited in it, so hand
    ''' edits to them can be lost.
    ''' </summary>
    Private components As System.ComponentModel.IContainer
    ''' <summary>
    ''' Because these fields are WithEvents, handlers declared with Handles on a control follow the
    ''' field. Assigning a new control to the field detaches them from the old one and attaches them
    ''' to the new one.
    ''' </summary>
    Friend WithEvents lblStatus As System.Windows.Forms.Label
    ''' <summary>
    ''' Friend access lets any code in the same assembly read or replace these fields, but not code
    ''' in other assemblies. Each field holds Nothing until a control is assigned to it, so touching
    ''' one before then throws NullReferenceException.
    ''' </summary>
    Friend WithEvents lblDate As System.Windows.Forms.Label
    Friend WithEvents lblFaxNo As System.Windows.Forms.Label
    Friend WithEvents lblMobNo As System.Windows.Forms.Label
    ''' <summary>
    ''' A WithEvents field must have a class or interface type, so every xtb.xtb field here is a
    ''' reference that starts as Nothing, like the standard controls around it.
    ''' </summary>
    Friend WithEvents xtbPhoneNo3 As xtb.xtb
    Friend WithEvents xtbPhoneNo2 As xtb.xtb
    Friend WithEvents xtbPhoneNo1 As xtb.xtb
    Friend WithEvents xtbSTDCode As xtb.xtb
    Friend WithEvents lblPh3 As System.Windows.Forms.Label
    Friend WithEvents lblPh2 As System.Windows.Forms.Label
    Friend WithEvents lblPh1 As System.Windows.Forms.Label
    Friend WithEvents lblSTDCode As System.Windows.Forms.Label
    Friend WithEvents lblBDE As System.Windows.Forms.Label
    Friend WithEvents lblMA As System.Windows.Forms.Label
    Friend WithEvents xtbBDECode As xtb.xtb
    Friend WithEvents xtbMACode As xtb.xtb
    Friend WithEvents xtbRMCode As xtb.xtb
    Friend WithEvents xtbEmail As xtb.xtb
    Friend WithEvents lblRM As System.Windows.Forms.Label
    Friend WithEvents lblEmail As System.Windows.Forms.Label
    Friend WithEvents lblAcc As System.Windows.Forms.Label
    ''' <summary>
    ''' A TabPage is shown only while it sits in a TabControl's TabPages collection. Removing a page
    ''' from that collection hides its tab, but the field still holds the page and its child
    ''' controls.
    ''' </summary>
    Friend WithEvents tbcpDocDetails As System.Windows.Forms.TabPage
    Friend WithEvents lblAddr1 As System.Windows.Forms.Label
    Friend WithEvents lblSelect As System.Windows.Forms.Label
    Friend WithEvents lblMandat As System.Windows.Forms.Label
    ''' <summary>
    ''' A ComboBox with nothing chosen has SelectedIndex -1 and SelectedItem Nothing. Code reading
    ''' the choice has to handle that case before converting the item to text.
    ''' </summary>
    Friend WithEvents cmbState As System.Windows.Forms.ComboBox
    Friend WithEvents xtbCity As xtb.xtb
    Friend WithEvents xtbAddress3 As xtb.xtb
    ''' <summary>
    ''' A TabControl's SelectedIndex and SelectedTab follow the tabs in collection order. Any code
    ''' that moves between pages by index depends on that order staying as it is.
    ''' </summary>
    Friend WithEvents tbcKitTransaction As System.Windows.Forms.TabControl
    Friend WithEvents tabMain As System.Windows.Forms.TabPage
    ''' <summary>
    ''' btnNext, btnNextCD, btndocDet_NEXT, btnPrevious and btnBank_Previous are five separate
    ''' buttons, and each raises its own Click event.
    ''' </summary>
    Friend WithEvents btnNext As System.Windows.Forms.Button
    Friend WithEvents tbcpClientDetails As System.Windows.Forms.TabPage
    Friend WithEvents btnTab As System.Windows.Forms.Button
    Friend WithEvents grpAccForm As System.Windows.Forms.GroupBox
    Friend WithEvents xtbPinCode As xtb.xtb
    Friend WithEvents grpStatus As System.Windows.Forms.GroupBox
    ''' <summary>
    ''' RadioButtons with AutoCheck on clear each other only when they share the same parent
    ''' container. Checking one of these two leaves radio buttons in other containers as they were.
    ''' </summary>
    Friend WithEvents radOffline As System.Windows.Forms.RadioButton
    Friend WithEvents radOnline As System.Windows.Forms.RadioButton
    ''' <summary>
    ''' A DateTimePicker Value carries a time of day as well as a date, so comparing its Date part
    ''' avoids mismatches on the time. Setting Value outside MinDate to MaxDate throws
    ''' ArgumentOutOfRangeException.
    ''' </summary>
    Friend WithEvents dtpDate As System.Windows.Forms.DateTimePicker
    Friend WithEvents Panel1 As System.Windows.Forms.Panel
    Friend WithEvents xtbAddress2 As xtb.xtb
    Friend WithEvents xtbAddress1 As xtb.xtb
    Friend WithEvents xtbFaxNo As xtb.xtb
    Friend WithEvents xtbMobNo As xtb.xtb
    Friend WithEvents lblPin As System.Windows.Forms.Label
    Friend WithEvents lblState As System.Windows.Forms.Label
    Friend WithEvents lblCity As System.Windows.Forms.Label
    Friend WithEvents lblAddr3 As System.Windows.Forms.Label
    Friend WithEvents lblAddr2 As System.Windows.Forms.Label
    Friend WithEvents btnApprove As System.Windows.Forms.Button
    Friend WithEvents btnReject As System.Windows.Forms.Button
    Friend WithEvents btnClose As System.Windows.Forms.Button
    ''' <summary>
    ''' The text in this box and the m_sRefNO field are stored separately. Changing one does not
    ''' change the other, so code that needs both to agree must copy the value itself.
    ''' </summary>
    Friend WithEvents xtbRefNo As xtb.xtb
    Friend WithEvents lblRefNo As System.Windows.Forms.Label
    Friend WithEvents btnView As System.Windows.Forms.Button
    Friend WithEvents lblLName As System.Windows.Forms.Label
    Friend WithEvents lblMName As System.Windows.Forms.Label
    Friend WithEvents lblFirstName As System.Windows.Forms.Label
    Friend WithEvents xtbLastName As xtb.xtb
    Friend WithEvents xtbMiddleName As xtb.xtb
    Friend WithEvents lblInitials As System.Windows.Forms.Label
    ''' <summary>
    ''' Whether the user can type free text here or only pick a listed item depends on
    ''' DropDownStyle. With DropDownList, Text can only take a value that is in Items.
    ''' </summary>
    Friend WithEvents cmbInitials As System.Windows.Forms.ComboBox
    Friend WithEvents xtbFirstName As xtb.xtb
    Friend WithEvents lblClientName As System.Windows.Forms.Label
    Friend WithEvents lblCommodity As System.Windows.Forms.Label
    Friend WithEvents lblEquity As System.Windows.Forms.Label
    Friend WithEvents tbcpRejectionReasons As System.Windows.Forms.TabPage
    Friend WithEvents xtbCommentsC As xtb.xtb
    ''' <summary>
    ''' CheckedItems and CheckedIndices list only the checked entries, in list order. With
    ''' CheckOnClick left False, the first click selects an entry and a second click checks it.
    ''' </summary>
    Friend WithEvents chklstRejectC As System.Windows.Forms.CheckedListBox
    Friend WithEvents lblCommentsC As System.Windows.Forms.Label
    Friend WithEvents lblCriteriaRejection As System.Windows.Forms.Label
    ''' <summary>
    ''' Label3 and the later Label7, Label25, Label37 and Label38 keep generic names. Search for
    ''' them by these exact names when tracing their use.
    ''' </summary>
    Friend WithEvents Label3 As System.Windows.Forms.Label
    Friend WithEvents xtbComments As xtb.xtb
    ''' <summary>
    ''' chklstReject and chklstRejectC, like xtbComments and xtbCommentsC, are separate controls.
    ''' Checking items or typing in one leaves the other as it was.
    ''' </summary>
    Friend WithEvents chklstReject As System.Windows.Forms.CheckedListBox
    Friend WithEvents lblComments As System.Windows.Forms.Label
    Friend WithEvents lblRejectionReason As System.Windows.Forms.Label
    Friend WithEvents lblCriteriaForRejection As System.Windows.Forms.Label
    Friend WithEvents pnlDocDetails As System.Windows.Forms.Panel
    ''' <summary>
    ''' Checked is True only for the Checked state. If ThreeState is on, an Indeterminate box
    ''' reports Checked as True but CheckState as Indeterminate, so the two properties can disagree.
    ''' </summary>
    Friend WithEvents chkCerReg As System.Windows.Forms.CheckBox
    ' The designer sets this box up but has no line creating it.
    Friend WithEvents chkCallerenCheque As New System.Windows.Forms.CheckBox
    Friend WithEvents chkITR As System.Windows.Forms.CheckBox
    Friend WithEvents pnlAddressProof As System.Windows.Forms.Panel
    Friend WithEvents chkRationCard As System.Windows.Forms.CheckBox
    Friend WithEvents chkNotary As System.Windows.Forms.CheckBox
    Friend WithEvents chkElBill As System.Windows.Forms.CheckBox
    Friend WithEvents chkPhnBill As System.Windows.Forms.CheckBox
    Friend WithEvents ChkBnkPassbooksbmt As System.Windows.Forms.CheckBox
    Friend WithEvents chkBnkStmntsbmt As System.Windows.Forms.CheckBox
    Friend WithEvents chkDLsbmt As System.Windows.Forms.CheckBox
    Friend WithEvents chkVoterCardsbmt As System.Windows.Forms.CheckBox
    Friend WithEvents chkPassportSbmt As System.Windows.Forms.CheckBox
    Friend WithEvents lblNonIndividual As System.Windows.Forms.Label
    Friend WithEvents lblIndividualAcc As System.Windows.Forms.Label
    Friend WithEvents chkAddressProof As System.Windows.Forms.CheckBox
    ''' <summary>
    ''' Fields ending in C sit beside same-named fields without it, such as xtbAmount, xtbChequeNo
    ''' and dtpChqIss. Each is its own control, so setting or reading one never affects its
    ''' counterpart.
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
    Friend WithEvents chkChequeDetailC As System.Windows.Forms.CheckBox
    ''' <summary>
    ''' chkUniCommodities, chkUniconCheque and chkCommodity are three separate check boxes. Each
    ''' one's Checked value is independent of the others.
    ''' </summary>
    Friend WithEvents chkUniCommodities As System.Windows.Forms.CheckBox
    ''' <summary>
    ''' Visual Basic identifiers ignore case. This field and cmbbankName differ in spelling, not
    ''' only in case, so they are two separate controls, and renaming one to the other's spelling in
    ''' any casing would clash.
    ''' </summary>
    Friend WithEvents cmbBnkName As System.Windows.Forms.ComboBox
    Friend WithEvents xtbAmount As xtb.xtb
    Friend WithEvents xtbChequeNo As xtb.xtb
    ''' <summary>
    ''' Likewise, xtbBankAccno and xtbBnkAccNo are two separate text boxes, not one control under
    ''' two casings.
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
    ''' <summary>
    ''' cmbAccTyp is a separate control from the radio buttons in grpAccType. A choice made in one
    ''' is not reflected in the other unless code copies it.
    ''' </summary>
    Friend WithEvents cmbAccTyp As System.Windows.Forms.ComboBox
    Friend WithEvents lblAccountTyp As System.Windows.Forms.Label
    Friend WithEvents chkUniconCheque As System.Windows.Forms.CheckBox
    Friend WithEvents chkBnkStatement As System.Windows.Forms.CheckBox
    Friend WithEvents chkBnkPass As System.Windows.Forms.CheckBox
    Friend WithEvents chkChequeDetail As System.Windows.Forms.CheckBox
    Friend WithEvents chkBankProof As System.Windows.Forms.CheckBox
    Friend WithEvents pnlIdentity As System.Windows.Forms.Panel
    ''' <summary>
    ''' chkPancard is a check box, while the PAN number is held separately in xtbPanNo. A checked
    ''' box does not mean that text box holds any value.
    ''' </summary>
    Friend WithEvents chkPancard As System.Windows.Forms.CheckBox
    Friend WithEvents chkPhotosigned As System.Windows.Forms.CheckBox
    Friend WithEvents chkPhotoRequired As System.Windows.Forms.CheckBox
    Friend WithEvents xtbPlcDLIss As xtb.xtb
    Friend WithEvents xtbDLno As xtb.xtb
    Friend WithEvents xtbPlcIssPass As xtb.xtb
    Friend WithEvents xtbPassportNo As xtb.xtb
    Friend WithEvents xtbPlcVidIss As xtb.xtb
    Friend WithEvents xtbVoterIDno As xtb.xtb
    ''' <summary>
    ''' Each DateTimePicker keeps its own Value. The control does not relate an issue date to an
    ''' expiry date, so any order between the pair has to be checked by code.
    ''' </summary>
    Friend WithEvents dtpExpDL As System.Windows.Forms.DateTimePicker
    Friend WithEvents dtpIssDL As System.Windows.Forms.DateTimePicker
    Friend WithEvents dtpExpPassport As System.Windows.Forms.DateTimePicker
    Friend WithEvents dtpIssPassport As System.Windows.Forms.DateTimePicker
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
    Friend WithEvents chkDrivingLicence As System.Windows.Forms.CheckBox
    Friend WithEvents chkPassport As System.Windows.Forms.CheckBox
    Friend WithEvents chkVoterID As System.Windows.Forms.CheckBox
    Friend WithEvents btnPrevious As System.Windows.Forms.Button
    ''' <summary>
    ''' chkHUF is a CheckBox, separate from the radAccHUF radio button. Either can be set while the
    ''' other is clear.
    ''' </summary>
    Friend WithEvents chkHUF As System.Windows.Forms.CheckBox
    Friend WithEvents chkPartner As System.Windows.Forms.CheckBox
    Friend WithEvents chkResolution As System.Windows.Forms.CheckBox
    Friend WithEvents chkList As System.Windows.Forms.CheckBox
    Friend WithEvents chkNetworth As System.Windows.Forms.CheckBox
    Friend WithEvents chkShareHolders As System.Windows.Forms.CheckBox
    Friend WithEvents chkAnnualRpt As System.Windows.Forms.CheckBox
    Friend WithEvents chkForm32 As System.Windows.Forms.CheckBox
    Friend WithEvents chkMemo As System.Windows.Forms.CheckBox
    Friend WithEvents lblParCorpHuf As System.Windows.Forms.Label
    Friend WithEvents lblCompCorp As System.Windows.Forms.Label
    ''' <summary>
    ''' xtbCDSL is a text box, separate from the chkCDSL and chkNSDL check boxes. A box's Checked
    ''' state and this text are not tied together.
    ''' </summary>
    Friend WithEvents xtbCDSL As xtb.xtb
    Friend WithEvents xtbDPID As xtb.xtb
    Friend WithEvents xtbClientID As xtb.xtb
    Friend WithEvents lblDetails As System.Windows.Forms.Label
    Friend WithEvents chkCDSL As System.Windows.Forms.CheckBox
    Friend WithEvents lblDPID As System.Windows.Forms.Label
    Friend WithEvents lblClentID As System.Windows.Forms.Label
    Friend WithEvents chkNSDL As System.Windows.Forms.CheckBox
    ''' <summary>
    ''' These three radio buttons clear each other only if they share one parent container;
    ''' otherwise more than one can be checked at a time.
    ''' </summary>
    Friend WithEvents radDpHldgStmnt As System.Windows.Forms.RadioButton
    Friend WithEvents radDPSlip As System.Windows.Forms.RadioButton
    Friend WithEvents radClientMaster As System.Windows.Forms.RadioButton
    Friend WithEvents chkDeclaration As System.Windows.Forms.CheckBox
    Friend WithEvents chkDPproof As System.Windows.Forms.CheckBox
    ''' <summary>
    ''' VB ignores case but not spelling, so LblAccountType, lblAccountTyp, lblAcctyp and
    ''' lblAccTypDetails are four distinct labels.
    ''' </summary>
    Friend WithEvents LblAccountType As System.Windows.Forms.Label
    Friend WithEvents btnEdit As System.Windows.Forms.Button
    Friend WithEvents lblCKitNo As System.Windows.Forms.Label
    Friend WithEvents lblEKitNo As System.Windows.Forms.Label
    Friend WithEvents xtbCKitNo As xtb.xtb
    Friend WithEvents xtbEKitNo As xtb.xtb
    Friend WithEvents lblKiType As System.Windows.Forms.Label
    Friend WithEvents grpKitType As System.Windows.Forms.GroupBox
    ''' <summary>
    ''' Unlike radio buttons, check boxes inside one GroupBox do not clear each other. Any mix of
    ''' chkDPM, chkCommodity and chkEquity can be checked at once.
    ''' </summary>
    Friend WithEvents chkDPM As System.Windows.Forms.CheckBox
    Friend WithEvents chkCommodity As System.Windows.Forms.CheckBox
    Friend WithEvents chkEquity As System.Windows.Forms.CheckBox
    Friend WithEvents grpAccType As System.Windows.Forms.GroupBox
    Friend WithEvents radProp As System.Windows.Forms.RadioButton
    Friend WithEvents radAccHUF As System.Windows.Forms.RadioButton
    Friend WithEvents radAccCorpComp As System.Windows.Forms.RadioButton
    Friend WithEvents radAccPartnerShip As System.Windows.Forms.RadioButton
    Friend WithEvents radAccIndividual As System.Windows.Forms.RadioButton
    Friend WithEvents lblAcctyp As System.Windows.Forms.Label
    ''' <summary>
    ''' chkApprCm and chkApprEq here, and chkRejCm and chkRejEq in grpRej, are independent check
    ''' boxes. No control stops the same side from being ticked under both approve and reject.
    ''' </summary>
    Friend WithEvents grpAppr As System.Windows.Forms.GroupBox
    Friend WithEvents chkApprCm As System.Windows.Forms.CheckBox
    Friend WithEvents chkApprEq As System.Windows.Forms.CheckBox
    Friend WithEvents grpRej As System.Windows.Forms.GroupBox
    Friend WithEvents chkRejCm As System.Windows.Forms.CheckBox
    Friend WithEvents chkRejEq As System.Windows.Forms.CheckBox
    Friend WithEvents btnAppRej As System.Windows.Forms.Button
    Friend WithEvents btnNextCD As System.Windows.Forms.Button
    Friend WithEvents lblAccTypDetails As System.Windows.Forms.Label
    Friend WithEvents xtbPanNo As xtb.xtb
    Friend WithEvents lblPanNo As System.Windows.Forms.Label
    Friend WithEvents chk2bnkrs As System.Windows.Forms.CheckBox
    Friend WithEvents chkPartDecl As System.Windows.Forms.CheckBox
    Friend WithEvents chkform18 As System.Windows.Forms.CheckBox
    Friend WithEvents chkNmdChq As System.Windows.Forms.CheckBox
    Friend WithEvents chkDPKit As System.Windows.Forms.CheckBox
    Friend WithEvents lblBranchCode As System.Windows.Forms.Label
    Friend WithEvents tbClientBankDetails As System.Windows.Forms.TabPage
    ''' <summary>
    ''' The equity and commodity combo box pairs hold their own Items and selections. Filling or
    ''' clearing one pair leaves the other pair untouched.
    ''' </summary>
    Friend WithEvents cmbCompAccNo_Eq As System.Windows.Forms.ComboBox
    Friend WithEvents cmbCompDetails_eq As System.Windows.Forms.ComboBox
    Friend WithEvents Label7 As System.Windows.Forms.Label
    Friend WithEvents Label25 As System.Windows.Forms.Label
    Friend WithEvents GroupBox2 As System.Windows.Forms.GroupBox
    Friend WithEvents grpBankDetails_Comm As System.Windows.Forms.GroupBox
    Friend WithEvents cmbCompAccNo_Com As System.Windows.Forms.ComboBox
    Friend WithEvents cmbCompDetails_Com As System.Windows.Forms.ComboBox
    Friend WithEvents Label37 As System.Windows.Forms.Label
    Friend WithEvents Label38 As System.Windows.Forms.Label
    Friend WithEvents grpBankDetails_Equity As System.Windows.Forms.GroupBox
    Friend WithEvents btnBank_Previous As System.Windows.Forms.Button
    Friend WithEvents btndocDet_NEXT As System.Windows.Forms.Button
    ''' <summary>
    ''' C1FlexGrid row and column indexes include fixed header rows and columns. Data rows therefore
    ''' start at Rows.Fixed rather than at zero, and Rows.Count includes the fixed rows.
    ''' </summary>
    Friend WithEvents cfgScans As C1.Win.C1FlexGrid.C1FlexGrid
    ''' <summary>
    ''' C1FlexGrid1 is a second grid, distinct from cfgScans, with its own rows, columns and data.
    ''' </summary>
    Friend WithEvents C1FlexGrid1 As C1.Win.C1FlexGrid.C1FlexGrid
    Friend WithEvents tbScans As System.Windows.Forms.TabPage
    Friend WithEvents btnUpdate As System.Windows.Forms.Button
    ''' <summary>
    ''' Despite the int prefix this is a Short, so it must stay within -32768 to 32767. With default
    ''' overflow checking, assigning an Integer such as 40000 throws OverflowException rather than
    ''' wrapping.
    ''' </summary>
    Private intEquity As Short
    ''' <summary>
    ''' Like intEquity, this Short starts at 0. A zero value therefore cannot show whether it was
    ''' never set or set to zero.
    ''' </summary>
    Private intCommodity As Short
    ''' <summary>
    ''' These ArrayList fields start as Nothing and hold items typed as Object. Each must be created
    ''' with New before Add or Count is used, and items need a cast when read back.
    ''' </summary>
    Private o_alState As ArrayList
    Private o_alRejReasons As ArrayList
    Private o_alBankName As ArrayList
    ''' <summary>
    ''' iMaxLength starts at 0 until code assigns it. Any length check that relies on it is
    ''' meaningful only after that assignment.
    ''' </summary>
    Private iMaxLength As Integer
    Private alAccNoEq As ArrayList
    Private alAccNoComm As ArrayList
    ''' <summary>
    ''' A Boolean field starts as False, so this flag stays False until code sets it.
    ''' </summary>
    Private m_bUploadScans As Boolean
    ''' <summary>
    ''' Starts as Nothing. Comparing with = "" or calling Len treats Nothing as empty, but calling a
    ''' String member such as Length or Trim on it throws NullReferenceException.
    ''' </summary>
    Private m_sRefNO As String
    ''' <summary>
    ''' Public Const values are copied into every assembly that references them when that assembly
    ''' is compiled, so a change to one of these strings reaches other assemblies only after they
    ''' are rebuilt.
    ''' </summary>
    Public Const cSELECT As String = "SELECT"
    ''' <summary>
    ''' With the default Option Compare Binary, comparing text to these constants with = is
    ''' case-sensitive, so "filename" would not match cFlName.
    ''' </summary>
    Public Const cFlName As String = "FileName"
    Public Const cStatus As String = "Status"
    ''' <summary>
    ''' Unlike the other constants, this value contains a space, and any lookup keyed on it must
    ''' match the space exactly.
    ''' </summary>
    Public Const cCurrStatus As String = "Curr Status"
    Public Const cReason As String = "Reason"
    ''' <summary>
    ''' Like the other constants, cDted is a fixed string. Any key, column name or caption built
    ''' from it must match its exact spelling and case.
    ''' </summary>
    Public Const cDted As String = "Dted"
#End Region

End Class
End Namespace
