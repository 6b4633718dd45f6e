' Declares the controls and caption constants of a Windows Forms window that holds several
' separate data-entry groups. The groups are named for circulars, cheque requests, JV entries,
' journals, asset registration, CMS requisitions and vouchers. Each group has its own labelled
' inputs and its own Save and Close buttons, and most groups also declare a reject button. A
' C1FlexGrid sits in a group of its own. Caption strings are grouped by topic in regions, and
' three private fields at the end hold a utility type, a title and a sorted list.
Imports System.Windows.Forms
Imports System.Drawing
Imports System.Drawing.Printing
Imports System.Collections

Imports xHawkEyeStructures
Imports ClientServer
Imports ClassLibrary

Imports xCommonFunc
Imports System.ComponentModel

Namespace xHawkEyeClient
<Global.Microsoft.VisualBasic.CompilerServices.DesignerGenerated()> _
Partial Public Class frmUtility
    Inherits System.Windows.Forms.Form

    ''' <summary>
    ''' Follows the designer pattern, where components that need disposing are added to this
    ''' container. It stays Nothing until something assigns it.
    ''' </summary>
    Private components As System.ComponentModel.IContainer


    ''' <summary>
    ''' Every control field is Friend WithEvents, so handlers in other parts of this partial class
    ''' can attach through Handles clauses. Assigning a new instance to one of these fields moves
    ''' those handlers from the old control to the new one.
    ''' </summary>
    Friend WithEvents grpCirculars As System.Windows.Forms.GroupBox
    ''' <summary>
    ''' Grid control from the C1.Win.C1FlexGrid library. It is the only grid declared on the form.
    ''' </summary>
    Friend WithEvents c1fgUtility As C1.Win.C1FlexGrid.C1FlexGrid

    Friend WithEvents grpChequeRequest As System.Windows.Forms.GroupBox
    Friend WithEvents lblBranch As System.Windows.Forms.Label
    Friend WithEvents lblPaymentAmt As System.Windows.Forms.Label
    Friend WithEvents lblLastDateOfPayment As System.Windows.Forms.Label
    Friend WithEvents lblPartyName As System.Windows.Forms.Label
    Friend WithEvents lblTypePayment As System.Windows.Forms.Label
    Friend WithEvents cmbPaymentType As System.Windows.Forms.ComboBox
    Friend WithEvents dtLastDatePayment As System.Windows.Forms.DateTimePicker
    ''' <summary>
    ''' Most free-text and numeric inputs here use xtb.xtb, or xtb.xtbTextArea for longer text.
    ''' Dates use DateTimePicker and fixed choices use ComboBox, so reading a value differs by
    ''' control type.
    ''' </summary>
    Friend WithEvents XtbPartyName As xtb.xtb
    Friend WithEvents XtbAmount As xtb.xtb
    Friend WithEvents XtbBranch As xtb.xtb
    Friend WithEvents btnClose As System.Windows.Forms.Button
    Friend WithEvents btnSave As System.Windows.Forms.Button
    ''' <summary>
    ''' grpCircular and grpCirculars differ only by the trailing "s" and are separate controls.
    ''' Wiring a handler or a visibility change to the wrong one affects the other group.
    ''' </summary>
    Friend WithEvents grpCircular As System.Windows.Forms.GroupBox
    Friend WithEvents btnCircClose As System.Windows.Forms.Button
    Friend WithEvents btnCircSave As System.Windows.Forms.Button
    Friend WithEvents XtbCircTitle As xtb.xtb
    Friend WithEvents xtbCircDetails As xtb.xtbTextArea
    Friend WithEvents lblCircTitle As System.Windows.Forms.Label
    Friend WithEvents lblCircDetails As System.Windows.Forms.Label
    Friend WithEvents cmbCircType As System.Windows.Forms.ComboBox
    Friend WithEvents lblCircType As System.Windows.Forms.Label
    Friend WithEvents XtbFilePath As xtb.xtb

    ''' <summary>
    ''' Only one OpenFileDialog is declared in this class. Any file selection on the form shares
    ''' this single instance and whatever settings were last applied to it.
    ''' </summary>
    Friend WithEvents ofdlgUploadImg As System.Windows.Forms.OpenFileDialog
    Friend WithEvents lblCircFile As System.Windows.Forms.Label
    Friend WithEvents btnFileSelect As System.Windows.Forms.Button
    Friend WithEvents XtbCircNo As xtb.xtb
    Friend WithEvents lblCircNo As System.Windows.Forms.Label
    ''' <summary>
    ''' The JV entry group takes a single client code. The journals group further down takes
    ''' separate debit and credit clients instead.
    ''' </summary>
    Friend WithEvents grpJvEntry As System.Windows.Forms.GroupBox
    Friend WithEvents btnJVClose As System.Windows.Forms.Button
    Friend WithEvents btnJVSave As System.Windows.Forms.Button
    Friend WithEvents XtbJVRemark As xtb.xtb
    Friend WithEvents XtbJVAmt As xtb.xtb
    Friend WithEvents dtJVDate As System.Windows.Forms.DateTimePicker
    Friend WithEvents XtbJVClientCode As xtb.xtb
    Friend WithEvents lblJVRemark As System.Windows.Forms.Label
    Friend WithEvents lblJVAmount As System.Windows.Forms.Label
    Friend WithEvents lblJVDate As System.Windows.Forms.Label
    Friend WithEvents lblJVClientCode As System.Windows.Forms.Label
    Friend WithEvents lblJVReason As System.Windows.Forms.Label
    Friend WithEvents cmbJVReasons As System.Windows.Forms.ComboBox
    ''' <summary>
    ''' The credit period uses two independent DateTimePicker fields. Nothing in these declarations
    ''' ties From to To, so a rule such as From not being later than To has to be enforced in code.
    ''' </summary>
    Friend WithEvents dtJVCreditFrom As System.Windows.Forms.DateTimePicker
    Friend WithEvents lblCredit As System.Windows.Forms.Label
    Friend WithEvents lblTo As System.Windows.Forms.Label
    Friend WithEvents dtJVCreditTo As System.Windows.Forms.DateTimePicker
    ''' <summary>
    ''' Journals declare XtbDrClient and XtbCrClient as two separate inputs. Any check that they
    ''' differ, or that both are filled, must be made in code.
    ''' </summary>
    Friend WithEvents grpJournals As System.Windows.Forms.GroupBox
    Friend WithEvents btnJourClose As System.Windows.Forms.Button
    Friend WithEvents btnJourSave As System.Windows.Forms.Button
    Friend WithEvents XtbJournalRemarks As xtb.xtb
    Friend WithEvents XtbJournalAmt As xtb.xtb
    Friend WithEvents dtJournals As System.Windows.Forms.DateTimePicker
    Friend WithEvents XtbDrClient As xtb.xtb
    Friend WithEvents lblJournalRemarks As System.Windows.Forms.Label
    Friend WithEvents lblJournalAmt As System.Windows.Forms.Label
    Friend WithEvents lblJournal As System.Windows.Forms.Label
    Friend WithEvents lblDrClient As System.Windows.Forms.Label
    Friend WithEvents XtbCrClient As xtb.xtb
    Friend WithEvents lblCrClient As System.Windows.Forms.Label
    Friend WithEvents btnUploadImg As System.Windows.Forms.Button
    Friend WithEvents lblchqImg As System.Windows.Forms.Label
    Friend WithEvents xtbChqImg As xtb.xtb
    Friend WithEvents btnRej As System.Windows.Forms.Button
    Friend WithEvents xtbPUSrNo As xtb.xtb
    Friend WithEvents lblPUSrNo As System.Windows.Forms.Label
    ''' <summary>
    ''' Asset registration declares the largest set of controls. These are a Panel, three more
    ''' GroupBoxes named for holder, asset and warranty details, and inputs for quantity, model,
    ''' make, supplier, bill, location, condition and purchase date.
    ''' </summary>
    Friend WithEvents grpAssetReg As System.Windows.Forms.GroupBox
    Friend WithEvents lblAssetId As System.Windows.Forms.Label
    Friend WithEvents xtbAssetId As xtb.xtb
    Friend WithEvents lblMfrSer As System.Windows.Forms.Label
    Friend WithEvents xtbMfrSer As xtb.xtb
    Friend WithEvents btnAssetClose As System.Windows.Forms.Button
    Friend WithEvents btnAssetSave As System.Windows.Forms.Button
    Friend WithEvents xtbAssetBranch As xtb.xtb
    Friend WithEvents xtbMake As xtb.xtb
    Friend WithEvents dtpPurchasedOn As System.Windows.Forms.DateTimePicker
    Friend WithEvents xtbSupplier As xtb.xtb
    Friend WithEvents lblAssetBranch As System.Windows.Forms.Label
    Friend WithEvents lblMake As System.Windows.Forms.Label
    Friend WithEvents lblPurOn As System.Windows.Forms.Label
    Friend WithEvents lblSupplier As System.Windows.Forms.Label
    Friend WithEvents cmbGroup As System.Windows.Forms.ComboBox
    Friend WithEvents lblGroup As System.Windows.Forms.Label
    Friend WithEvents cmbSubGroup As System.Windows.Forms.ComboBox
    Friend WithEvents lblSubGroup As System.Windows.Forms.Label
    Friend WithEvents xtbAssetDesc As xtb.xtbTextArea
    Friend WithEvents lblAssetDesc As System.Windows.Forms.Label
    Friend WithEvents cmbCondn As System.Windows.Forms.ComboBox
    Friend WithEvents lblCondn As System.Windows.Forms.Label
    Friend WithEvents pnlAssetReg As System.Windows.Forms.Panel
    Friend WithEvents xtbLoc As xtb.xtb
    Friend WithEvents lblLoc As System.Windows.Forms.Label
    Friend WithEvents xtbBillNo As xtb.xtb
    Friend WithEvents lblBillNo As System.Windows.Forms.Label
    Friend WithEvents xtbNotes As xtb.xtbTextArea
    Friend WithEvents lblNotes As System.Windows.Forms.Label
    Friend WithEvents xtbWarrDesc As xtb.xtbTextArea
    Friend WithEvents lblWarrDesc As System.Windows.Forms.Label
    Friend WithEvents dtpWarrExp As System.Windows.Forms.DateTimePicker
    Friend WithEvents lblWarrExp As System.Windows.Forms.Label
    Friend WithEvents grpHolderInfo As System.Windows.Forms.GroupBox
    Friend WithEvents grpAssetInfo As System.Windows.Forms.GroupBox
    Friend WithEvents grpWarranty As System.Windows.Forms.GroupBox
    ''' <summary>
    ''' This is the only CheckBox on the form. The warranty description and expiry are held in
    ''' separate controls, xtbWarrDesc and dtpWarrExp.
    ''' </summary>
    Friend WithEvents chkWarranty As System.Windows.Forms.CheckBox
    Friend WithEvents xtbJVNo As xtb.xtb
    Friend WithEvents lblJVNo As System.Windows.Forms.Label
    Friend WithEvents btnJVRej As System.Windows.Forms.Button
    Friend WithEvents xtbJno As xtb.xtb
    Friend WithEvents lblJNo As System.Windows.Forms.Label
    Friend WithEvents btnJRej As System.Windows.Forms.Button
    Friend WithEvents btnAssetRej As System.Windows.Forms.Button
    Friend WithEvents lblAssetQty As System.Windows.Forms.Label
    Friend WithEvents xtbAssetQty As xtb.xtb
    Friend WithEvents lblAssetModel As System.Windows.Forms.Label
    Friend WithEvents xtbAssetModel As xtb.xtb
    ''' <summary>
    ''' The CMS requisition group declares a request number, amount and balance inputs, and Save,
    ''' Close and reject buttons. It has no date picker.
    ''' </summary>
    Friend WithEvents grpCMS As System.Windows.Forms.GroupBox
    Friend WithEvents btnCMSRej As System.Windows.Forms.Button
    Friend WithEvents xtbCMSReqNo As xtb.xtb
    Friend WithEvents lblCMSReqNo As System.Windows.Forms.Label
    Friend WithEvents btnCMSClose As System.Windows.Forms.Button
    Friend WithEvents btnCMSSave As System.Windows.Forms.Button
    Friend WithEvents xtbCMSAmt As xtb.xtb
    Friend WithEvents lblCMSAmt As System.Windows.Forms.Label
    Friend WithEvents xtbCMSBal As xtb.xtb
    Friend WithEvents lblCMSBal As System.Windows.Forms.Label
    ''' <summary>
    ''' The voucher group declares Save and Close buttons but no reject button.
    ''' </summary>
    Friend WithEvents grpVoucher As System.Windows.Forms.GroupBox
    Friend WithEvents xtbVchrNo As xtb.xtb
    Friend WithEvents lblVchrNo As System.Windows.Forms.Label
    Friend WithEvents cmbVchrExpd As System.Windows.Forms.ComboBox
    Friend WithEvents lblVchrExpd As System.Windows.Forms.Label
    Friend WithEvents btnVchrClose As System.Windows.Forms.Button
    Friend WithEvents btnVchrSave As System.Windows.Forms.Button
    Friend WithEvents xtbVchrAmt As xtb.xtb
    Friend WithEvents xtbVchrEmpCd As xtb.xtb
    Friend WithEvents lblVchrRem As System.Windows.Forms.Label
    Friend WithEvents lblVchrAmt As System.Windows.Forms.Label
    Friend WithEvents lblVchrEmpCd As System.Windows.Forms.Label
    Friend WithEvents cmbVchrAccType As System.Windows.Forms.ComboBox
    Friend WithEvents lblVchrAccType As System.Windows.Forms.Label
    Friend WithEvents xtbVchrRemarks As xtb.xtbTextArea

#Region "   variables and constants "
#Region "   Chequeraequest"
    ''' <summary>
    ''' These captions are private Const strings, so their text is fixed when compiled and visible
    ''' only inside this class. Several texts repeat across topics: for example, cPUSrno here and
    ''' cCMSReqNo below are both "Req no.".
    ''' </summary>
    Private Const cPUSrno As String = "Req no."
    Private Const cPUType As String = "Payment Type"
    Private Const cPartyName As String = "Party Name"
    Private Const cLastDt As String = "Last Date of Payment"
    Private Const cAmt As String = "Amount"
    Private Const cBranchId As String = "Branch Id"
    Private Const cChqImg As String = "Cheque Image"
#End Region

#Region "   JV entry "
    ''' <summary>
    ''' cDtJV is just "Date", while the journals region uses "Journal Date". Anything matching on
    ''' caption text therefore sees the two date captions as different.
    ''' </summary>
    Private Const cJVSrNo As String = "JV no."
    Private Const cClientCode As String = "Clientcode"
    Private Const cDtJV As String = "Date"
    Private Const cRemarks As String = "Remarks"
    Private Const cReason As String = "Reason"
    Private Const cDtCreditFrom As String = "Credit From"
    Private Const cDtCreditTo As String = "Credit To"
#End Region

#Region "   Journals"
    Private Const cJSrNo As String = "Journal no."
    Private Const cCrClient As String = "Credit Client"
    Private Const cDbClient As String = "Debit Client"
    Private Const cDtJournal As String = "Journal Date"
#End Region

#Region "   Asset Registration"
    ''' <summary>
    ''' cBranch ("Branch") and cBranchId ("Branch Id") are different strings even though both name a
    ''' branch.
    ''' </summary>
    Private Const cAssetId As String = "Asset Id"
    Private Const cGrp As String = "Group"
    Private Const cSubGrp As String = "Sub group"
    Private Const cDescriptn As String = "Description"
    Private Const cSupplier As String = "Supplier"
    Private Const cMake As String = "Make"
    Private Const cQty As String = "Quantity"
    Private Const cModel As String = "Model"
    Private Const cMfrSerialNo As String = "Mfr No"
    Private Const cCond As String = "Condition"
    Private Const cLocatn As String = "Location"
    Private Const cPurchasedOn As String = "purchased on"
    Private Const cBillNo As String = "Bill no."
    Private Const cDeprRate As String = "Depr rate"
    Private Const cDispValue As String = "Disp value"
    Private Const cCurrentvalue As String = "Current value"
    Private Const cNotes As String = "Notes"
    Private Const cWarrDesc As String = "Warranty Desc"
    Private Const cWarrExp As String = "Warranty Expiry"
    Private Const cBranch As String = "Branch"
#End Region

#Region "   CMS Requisition "
    ''' <summary>
    ''' Same text as cPUSrno. If both were used as keys in the one SortedList, the second Add would
    ''' throw ArgumentException because SortedList keys must be unique.
    ''' </summary>
    Private Const cCMSReqNo As String = "Req no."
    Private Const cCMSBal As String = "Balance"
#End Region

#Region "   Voucher "
    ''' <summary>
    ''' Voucher captions cover the number, expenditure, account type and employee code. The amount
    ''' and remarks inputs declared for vouchers have no captions of their own in this region.
    ''' </summary>
    Private Const cVchrNo As String = "Voucher no."
    Private Const cVchrExpnd As String = "Expenditure"
    Private Const cVchrAccType As String = "Account Type"
    Private Const cVchrEmpCd As String = "Employee Code"
#End Region

    ''' <summary>
    ''' Besides the control fields and constants, only three instance fields follow. This one has
    ''' the type clsUtilityStructures.eUtilityType and stays at that type's default until assigned.
    ''' </summary>
    Private m_FormType As clsUtilityStructures.eUtilityType
    ''' <summary>
    ''' As a String field, this starts as Nothing until assigned.
    ''' </summary>
    Private m_sTitle As String
    ''' <summary>
    ''' A System.Collections.SortedList keeps its keys unique and in sorted order, with keys stored
    ''' as Object. The field is Nothing until an instance is created, so calling Add or Contains on
    ''' it before that throws NullReferenceException.
    ''' </summary>
    Private m_slReqFields As SortedList

#End Region

End Class
End Namespace
