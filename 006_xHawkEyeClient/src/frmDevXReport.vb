' Declares the controls and working state of a report window, as a partial Windows Forms class
' marked as designer generated. Each control field is declared WithEvents, so a Handles clause on
' one of them attaches when the field gets an instance and moves to the new instance if the field
' is reassigned. The fields cover filter inputs, a context menu of many items, and a status strip
' of labels. Private fields hold the report kind, several DataTables, scroll and row position,
' colour-range bounds, grid cell styles, date text and auto-refresh and auto-save switches, each
' at its type default until assigned. Six DevExpress repository editors are built by field
' initializers, so they exist from construction onward.
#Region " Imports directives "

Imports xHawkEyeClient.Report
Imports xHawkEyeClient.Charts.Request

Imports xHawkEyeStructures.SortList
Imports xHawkEyeStructures.mdlStructures
Imports System.Threading
Imports HeaderLine
Imports xHawkEyeStructures.Client
Imports DevExpress.Utils
Imports DevExpress.XtraGrid.Views.Grid
Imports DevExpress.XtraEditors.Repository
Imports System.ComponentModel
Imports System.Drawing
Imports DevExpress.XtraEditors
Imports DevExpress.LookAndFeel
Imports DevExpress.Skins
Imports DevExpress.XtraPrinting
Imports DevExpress.XtraGrid
Imports DevExpress.XtraBars
Imports DevExpress.Data

#End Region

Namespace xHawkEyeClient

    <Global.Microsoft.VisualBasic.CompilerServices.DesignerGenerated()> _
    Partial Public Class frmDevXReport
        Inherits System.Windows.Forms.Form

        'Required by the Windows Form Designer
        Private components As System.ComponentModel.IContainer

        ''' <summary>
        ''' From here to the Members region every field is a Friend WithEvents control reference:
        ''' Friend lets other code in the same assembly reach it, and no field here is given an
        ''' instance, so each stays Nothing until one is created and assigned.
        ''' </summary>
        Friend WithEvents lbldisplay As System.Windows.Forms.Label
        Friend WithEvents btnShow As System.Windows.Forms.Button
        Friend WithEvents cmbTrends As System.Windows.Forms.ComboBox
        ''' <summary>
        ''' cmnuDevXReport is a ContextMenuStrip. The ToolStripMenuItem fields after it become
        ''' visible entries only once added to some strip's Items or an item's DropDownItems,
        ''' because declaring them does not place them anywhere.
        ''' </summary>
        Friend WithEvents cmnuDevXReport As System.Windows.Forms.ContextMenuStrip
        Friend WithEvents cmnuRefresh As System.Windows.Forms.ToolStripMenuItem
        Friend WithEvents cmnuLGridSettings As System.Windows.Forms.ToolStripMenuItem
        Friend WithEvents cmnuLHide As System.Windows.Forms.ToolStripMenuItem
        Friend WithEvents cmnuLUnhide As System.Windows.Forms.ToolStripMenuItem
        ''' <summary>
        ''' cmnuSaveAs is followed by three items named for Excel, CSV and text output. A
        ''' ToolStripMenuItem can carry a DropDownItems list, so these can sit under it as a
        ''' submenu.
        ''' </summary>
        Friend WithEvents cmnuSaveAs As System.Windows.Forms.ToolStripMenuItem
        Friend WithEvents mnuSaveExcel As System.Windows.Forms.ToolStripMenuItem
        Friend WithEvents mnuSaveCSV As System.Windows.Forms.ToolStripMenuItem
        Friend WithEvents mnuSaveTxt As System.Windows.Forms.ToolStripMenuItem
        Friend WithEvents cmnuVerticalView As System.Windows.Forms.ToolStripMenuItem
        ''' <summary>
        ''' A ToolStripSeparator only draws a dividing line between neighbouring items and takes no
        ''' input.
        ''' </summary>
        Friend WithEvents tlpSeparator1 As System.Windows.Forms.ToolStripSeparator
        Friend WithEvents cmnuCreateMaalFodoFile As System.Windows.Forms.ToolStripMenuItem
        Friend WithEvents cmnuCLPosnWithBOD As System.Windows.Forms.ToolStripMenuItem
        Friend WithEvents cmnuCLPosnCash As System.Windows.Forms.ToolStripMenuItem
        Friend WithEvents cmnuCLPosnFNO As System.Windows.Forms.ToolStripMenuItem
        Friend WithEvents cmnuCLIntCombined As System.Windows.Forms.ToolStripMenuItem
        Friend WithEvents cmnuCLPosnIntCash As System.Windows.Forms.ToolStripMenuItem
        Friend WithEvents cmnuCPosnCashSegWise As System.Windows.Forms.ToolStripMenuItem
        Friend WithEvents cmnuCLPosnIntFNO As System.Windows.Forms.ToolStripMenuItem
        Friend WithEvents cmnuTradeDetails As System.Windows.Forms.ToolStripMenuItem
        Friend WithEvents cmnuFnoM2MDetail As System.Windows.Forms.ToolStripMenuItem
        Friend WithEvents cmnuScripClMargin As System.Windows.Forms.ToolStripMenuItem
        Friend WithEvents cmnuCLIntraBCashQty As System.Windows.Forms.ToolStripMenuItem
        Friend WithEvents cmnuCLIntraNCashQty As System.Windows.Forms.ToolStripMenuItem
        Friend WithEvents cmnuCLIntraFNOQty As System.Windows.Forms.ToolStripMenuItem
        Friend WithEvents cmnuBCashTerminalwiseCl As System.Windows.Forms.ToolStripMenuItem
        Friend WithEvents cmnuNCashTerminalwiseCl As System.Windows.Forms.ToolStripMenuItem
        Friend WithEvents cmnuNFNOTerminalwiseCl As System.Windows.Forms.ToolStripMenuItem
        Friend WithEvents cmnuClWiseBSECashTrades As System.Windows.Forms.ToolStripMenuItem
        Friend WithEvents cmnuClientposnDGCX As System.Windows.Forms.ToolStripMenuItem
        Friend WithEvents cmnuCurrClBODPositionforall As System.Windows.Forms.ToolStripMenuItem
        Friend WithEvents cmnuClWiseNSECashTrades As System.Windows.Forms.ToolStripMenuItem
        Friend WithEvents cmnuClWiseNSEFNOTrades As System.Windows.Forms.ToolStripMenuItem
        Friend WithEvents cmnuScripWiseTO As System.Windows.Forms.ToolStripMenuItem
        Friend WithEvents cmnuBranchPosn As System.Windows.Forms.ToolStripMenuItem
        Friend WithEvents cmnuScripWiseBCashQty As System.Windows.Forms.ToolStripMenuItem
        Friend WithEvents cmnuScripWiseNCashQty As System.Windows.Forms.ToolStripMenuItem
        Friend WithEvents cmnuScripWiseFNOQty As System.Windows.Forms.ToolStripMenuItem
        Friend WithEvents cmnuCurrClBODPosition As System.Windows.Forms.ToolStripMenuItem
        Friend WithEvents cmnuCUclWiseNSECurrTerminal As System.Windows.Forms.ToolStripMenuItem
        Friend WithEvents cmnuCUclWiseNSECurrTrades As System.Windows.Forms.ToolStripMenuItem
        Friend WithEvents cmnuOptionPremium As System.Windows.Forms.ToolStripMenuItem
        Friend WithEvents cmnuMCXClPosnBOD As System.Windows.Forms.ToolStripMenuItem
        Friend WithEvents cmnuMCXClWiseTerminal As System.Windows.Forms.ToolStripMenuItem
        Friend WithEvents cmnuMCXClWiseTrades As System.Windows.Forms.ToolStripMenuItem
        Friend WithEvents cmnuNCDEXClPosnBOD As System.Windows.Forms.ToolStripMenuItem
        Friend WithEvents cmnuNCDEXClWiseTerminal As System.Windows.Forms.ToolStripMenuItem
        Friend WithEvents cmnuNCDEXClWiseTrades As System.Windows.Forms.ToolStripMenuItem
        Friend WithEvents cmnuCollateralData As System.Windows.Forms.ToolStripMenuItem
        Friend WithEvents cmnuCashCollateral As System.Windows.Forms.ToolStripMenuItem
        Friend WithEvents cmnuFNOCollateral As System.Windows.Forms.ToolStripMenuItem
        Friend WithEvents cmnuTerminalWiseFNOSummary As System.Windows.Forms.ToolStripMenuItem
        Friend WithEvents cmnuMailIt As System.Windows.Forms.ToolStripMenuItem
        Friend WithEvents cmnuMCXCurrencyClPosnWithBOD As System.Windows.Forms.ToolStripMenuItem
        Friend WithEvents cmnuMCXCurrencyClWiseTerminal As System.Windows.Forms.ToolStripMenuItem
        Friend WithEvents cmnuMCXCurrencyClWiseTrades As System.Windows.Forms.ToolStripMenuItem
        Friend WithEvents cmnuArbitRageReport5 As System.Windows.Forms.ToolStripMenuItem
        Friend WithEvents cmnuDealerWiseClientIntradayCash As System.Windows.Forms.ToolStripMenuItem
        Friend WithEvents cmnuDealerWiseClientIntradayFNO As System.Windows.Forms.ToolStripMenuItem
        Friend WithEvents cmnuDealerWiseClientIntradayCombined As System.Windows.Forms.ToolStripMenuItem
        Friend WithEvents cmnuSaveOfflineOrder As System.Windows.Forms.ToolStripMenuItem
        Friend WithEvents cmnuGENERATEFILE As System.Windows.Forms.ToolStripMenuItem
        ''' <summary>
        ''' Each CheckBox keeps its state in Checked and raises CheckedChanged when that flips,
        ''' which is the event a WithEvents handler would use to react to a filter being toggled.
        ''' </summary>
        Friend WithEvents chkBSE As System.Windows.Forms.CheckBox
        Friend WithEvents chkNSE As System.Windows.Forms.CheckBox
        Friend WithEvents chkHolding As System.Windows.Forms.CheckBox
        Friend WithEvents chkIntraday As System.Windows.Forms.CheckBox
        Friend WithEvents chkFNO As System.Windows.Forms.CheckBox
        Friend WithEvents chkTradedToday As System.Windows.Forms.CheckBox
        Friend WithEvents lbltradetoday As System.Windows.Forms.Label
        Friend WithEvents lblM2M As System.Windows.Forms.Label
        Friend WithEvents lblHolding As System.Windows.Forms.Label
        Friend WithEvents btnRetrive As System.Windows.Forms.Button
        Friend WithEvents pnlExch As System.Windows.Forms.Panel
        ''' <summary>
        ''' xtbClientCode is typed xtb.xtb, as are xtbxtra, txtMaturity and txtVolatility. Despite
        ''' the similar prefix, xtbClientCd, xtbScripname and xtbPerc are plain TextBox fields, so
        ''' their members differ.
        ''' </summary>
        Friend WithEvents xtbClientCode As xtb.xtb
        Friend WithEvents lblClientCode As System.Windows.Forms.Label
        ''' <summary>
        ''' stsReports is the StatusStrip. The ToolStripStatusLabel fields declared later show their
        ''' Text only after being added to a strip's Items.
        ''' </summary>
        Friend WithEvents stsReports As System.Windows.Forms.StatusStrip
        Friend WithEvents chkShowAll As System.Windows.Forms.CheckBox
        Friend WithEvents cmbExpiry As System.Windows.Forms.ComboBox
        Friend WithEvents cmbExchange As System.Windows.Forms.ComboBox
        Friend WithEvents cmbFilter As System.Windows.Forms.ComboBox
        Friend WithEvents lblxtra As System.Windows.Forms.Label
        Friend WithEvents xtbxtra As xtb.xtb
        ''' <summary>
        ''' RadioButtons sharing one parent container clear each other automatically, so radPerc,
        ''' radShowALL and radLedBal act as a single choice only if they share a parent.
        ''' </summary>
        Friend WithEvents radPerc As System.Windows.Forms.RadioButton
        Friend WithEvents radShowALL As System.Windows.Forms.RadioButton
        Friend WithEvents radLedBal As System.Windows.Forms.RadioButton
        Friend WithEvents cmbFilter1 As System.Windows.Forms.ComboBox
        Friend WithEvents chkFilter2 As System.Windows.Forms.CheckBox
        Friend WithEvents chkFilter1 As System.Windows.Forms.CheckBox
        Friend WithEvents chkFilter3 As System.Windows.Forms.CheckBox
        Friend WithEvents chkFilter As System.Windows.Forms.CheckBox
        ''' <summary>
        ''' The tlp status labels output nothing but their Text. The tlpSpace1, tlpSpace2 and
        ''' tlpspace3 names differ only in case, and VB identifiers are case-insensitive, so a new
        ''' field must not reuse any of these spellings.
        ''' </summary>
        Friend WithEvents tlpCashLedBal As System.Windows.Forms.ToolStripStatusLabel
        Friend WithEvents tlpFNOLedBal As System.Windows.Forms.ToolStripStatusLabel
        Friend WithEvents tlpspace3 As System.Windows.Forms.ToolStripStatusLabel
        Friend WithEvents tlpSpace2 As System.Windows.Forms.ToolStripStatusLabel
        Friend WithEvents tlpCombLedBal As System.Windows.Forms.ToolStripStatusLabel
        Friend WithEvents tlpSpace1 As System.Windows.Forms.ToolStripStatusLabel
        Friend WithEvents stlActivity As System.Windows.Forms.ToolStripStatusLabel
        Friend WithEvents tlpTotalRows As System.Windows.Forms.ToolStripStatusLabel
        Friend WithEvents lblTemp As System.Windows.Forms.Label
        Friend WithEvents cmnuSPOTClPosnwithBOD As System.Windows.Forms.ToolStripMenuItem
        Friend WithEvents cmnuSPOTClWiseTerminal As System.Windows.Forms.ToolStripMenuItem
        Friend WithEvents cmnuSPOTClwiseTrades As System.Windows.Forms.ToolStripMenuItem
        Friend WithEvents cmbInstrumentName As System.Windows.Forms.ComboBox
        Friend WithEvents lblExpiry As System.Windows.Forms.Label
        Friend WithEvents lblInstrumentName As System.Windows.Forms.Label
        Friend WithEvents cmnuNCMEClientPositionWithBOD As System.Windows.Forms.ToolStripMenuItem
        Friend WithEvents cmnuCombinedClientPosition As System.Windows.Forms.ToolStripMenuItem
        Friend WithEvents cmnuAddCol As System.Windows.Forms.ToolStripMenuItem
        ''' <summary>
        ''' rdbClient and rdbMember are RadioButton controls, while rbdClient and rbdMember just
        ''' below are ToolStripMenuItem entries; the transposed prefixes name different control
        ''' types and are easy to mix up.
        ''' </summary>
        Friend WithEvents rdbClient As System.Windows.Forms.RadioButton
        Friend WithEvents rdbMember As System.Windows.Forms.RadioButton
        Friend WithEvents rbdClient As System.Windows.Forms.ToolStripMenuItem
        Friend WithEvents rbdMember As System.Windows.Forms.ToolStripMenuItem
        ''' <summary>
        ''' The numbered ToolStripStatusLabel fields run 1, 2, 3, 4, 5 and 7 and interleave with the
        ''' named tlp labels.
        ''' </summary>
        Friend WithEvents ToolStripStatusLabel1 As System.Windows.Forms.ToolStripStatusLabel
        Friend WithEvents tlpCorpus As System.Windows.Forms.ToolStripStatusLabel
        Friend WithEvents ToolStripStatusLabel3 As System.Windows.Forms.ToolStripStatusLabel
        Friend WithEvents tlpcummulativeamountdeployed As System.Windows.Forms.ToolStripStatusLabel
        Friend WithEvents ToolStripStatusLabel5 As System.Windows.Forms.ToolStripStatusLabel
        Friend WithEvents tlpDailyamountdeployed As System.Windows.Forms.ToolStripStatusLabel
        Friend WithEvents ToolStripStatusLabel7 As System.Windows.Forms.ToolStripStatusLabel
        Friend WithEvents TLPBPS As System.Windows.Forms.ToolStripStatusLabel
        Friend WithEvents ToolStripStatusLabel2 As System.Windows.Forms.ToolStripStatusLabel
        Friend WithEvents ToolStripStatusLabel4 As System.Windows.Forms.ToolStripStatusLabel
        ''' <summary>
        ''' A DevExpress StyleController shares one set of appearance settings among every editor
        ''' whose StyleController property points at it.
        ''' </summary>
        Friend WithEvents StyleController1 As DevExpress.XtraEditors.StyleController
        Friend WithEvents cmnuCashCollateralDetail As System.Windows.Forms.ToolStripMenuItem
        Friend WithEvents tlpLastTradeTime As System.Windows.Forms.ToolStripStatusLabel
        ''' <summary>
        ''' ccbExch is typed CheckComboBoxTest.CheckedComboBox, while cmbExchange above is a plain
        ''' ComboBox, so the two expose different selection members.
        ''' </summary>
        Friend WithEvents ccbExch As CheckComboBoxTest.CheckedComboBox
        Friend WithEvents tlpNSESXLedBal As System.Windows.Forms.ToolStripStatusLabel
        Friend WithEvents tlpMCXSXLedBal As System.Windows.Forms.ToolStripStatusLabel
        Friend WithEvents lblExchange As System.Windows.Forms.Label
        Friend WithEvents tlpNCDEXLedBal As System.Windows.Forms.ToolStripStatusLabel
        Friend WithEvents tlpMCXLedbal As System.Windows.Forms.ToolStripStatusLabel
        Friend WithEvents cmnuCurrCombinePosition As System.Windows.Forms.ToolStripMenuItem
        Friend WithEvents cmnuRiskMonitoring As System.Windows.Forms.ToolStripMenuItem
        Friend WithEvents cmnuCashHoldingDetail As System.Windows.Forms.ToolStripMenuItem
        Friend WithEvents cmnuBSECashTurnOver As System.Windows.Forms.ToolStripMenuItem
        Friend WithEvents cmnuNSECashTurnOver As System.Windows.Forms.ToolStripMenuItem
        Friend WithEvents cmnuOverallCashTurnOver As System.Windows.Forms.ToolStripMenuItem
        Friend WithEvents cmnuMCXCommTurnOver As System.Windows.Forms.ToolStripMenuItem
        Friend WithEvents cmnuMCXSXTurnover As System.Windows.Forms.ToolStripMenuItem
        Friend WithEvents cmnuNSEFNOTurnOver As System.Windows.Forms.ToolStripMenuItem
        Friend WithEvents cmnuNCDEXTurnOver As System.Windows.Forms.ToolStripMenuItem
        Friend WithEvents cmnuNSESXTurnOver As System.Windows.Forms.ToolStripMenuItem
        ''' <summary>
        ''' dtpFromDate and dtpToDate hold DateTime values. They are not linked to the FromDate and
        ''' ToDate string fields below, so any code needing both forms must copy between them
        ''' itself.
        ''' </summary>
        Friend WithEvents dtpFromDate As System.Windows.Forms.DateTimePicker
        Friend WithEvents dtpToDate As System.Windows.Forms.DateTimePicker
        Friend WithEvents btnUpdate As System.Windows.Forms.Button
        ''' <summary>
        ''' Both PictureBox fields raise Click like a button does, which is how an image can act as
        ''' a clickable control.
        ''' </summary>
        Friend WithEvents PictrBoxGrefresh As System.Windows.Forms.PictureBox
        Friend WithEvents PictrBoxRefresh As System.Windows.Forms.PictureBox
        Friend WithEvents cmnuCombineCurrClwiseTO As System.Windows.Forms.ToolStripMenuItem
        Friend WithEvents cmnuCombinedCommClwiseTO As System.Windows.Forms.ToolStripMenuItem
        Friend WithEvents cmnuNSEFNOClwiseTO As System.Windows.Forms.ToolStripMenuItem
        Friend WithEvents cmnuClientRemarks As System.Windows.Forms.ToolStripMenuItem
        Friend WithEvents cmnuFundUtilization As System.Windows.Forms.ToolStripMenuItem
        Friend WithEvents cmnuEVNOBEXCombinedReport As System.Windows.Forms.ToolStripMenuItem
        Friend WithEvents cmnuEVNOBEXCommodityCombined As System.Windows.Forms.ToolStripMenuItem
        Friend WithEvents cmnuEVNOBEXCurrencyCombined As System.Windows.Forms.ToolStripMenuItem
        Friend WithEvents txtMaturity As xtb.xtb
        Friend WithEvents txtVolatility As xtb.xtb
        Friend WithEvents cmnuCLPosnWithBODTM As System.Windows.Forms.ToolStripMenuItem
        Friend WithEvents cmnuCurrCLPosnWithBODTM As System.Windows.Forms.ToolStripMenuItem
        Friend WithEvents cmnuCommCLPosnWithBODTM As System.Windows.Forms.ToolStripMenuItem
        Friend WithEvents cmnuCommCombScrpiwiseQty As System.Windows.Forms.ToolStripMenuItem
        ''' <summary>
        ''' cmbSelectColourCol is a DevExpress ComboBoxEdit, unlike the Windows Forms ComboBox
        ''' fields. Its item list lives under Properties.Items rather than directly on the control.
        ''' </summary>
        Friend WithEvents cmbSelectColourCol As DevExpress.XtraEditors.ComboBoxEdit
        Friend WithEvents lblColour As System.Windows.Forms.Label
        Friend WithEvents cmnuApprovedPosition As System.Windows.Forms.ToolStripMenuItem
        Friend WithEvents cmnuNonApproved As System.Windows.Forms.ToolStripMenuItem
        Friend WithEvents cmnuCombinedReportII As System.Windows.Forms.ToolStripMenuItem
        ''' <summary>
        ''' xtbClientCd is a TextBox, distinct from the xtb.xtb field xtbClientCode declared
        ''' earlier.
        ''' </summary>
        Friend WithEvents xtbClientCd As System.Windows.Forms.TextBox
        ''' <summary>
        ''' Radio buttons placed inside a GroupBox form their own exclusive group, separate from
        ''' radio buttons elsewhere on the form.
        ''' </summary>
        Friend WithEvents GroupBox1 As System.Windows.Forms.GroupBox
        Friend WithEvents rbDeactive As System.Windows.Forms.RadioButton
        Friend WithEvents rbActive As System.Windows.Forms.RadioButton
        Friend WithEvents cmbInterval As System.Windows.Forms.ComboBox
        Friend WithEvents GroupBox2 As System.Windows.Forms.GroupBox
        Friend WithEvents chbShowAll As System.Windows.Forms.CheckBox
        Friend WithEvents GroupBox3 As System.Windows.Forms.GroupBox
        Friend WithEvents rbHoldingCL As System.Windows.Forms.RadioButton
        Friend WithEvents rbTradeToday As System.Windows.Forms.RadioButton
        Friend WithEvents lblScripname As System.Windows.Forms.Label
        Friend WithEvents xtbScripname As System.Windows.Forms.TextBox
        Friend WithEvents lblStatus As System.Windows.Forms.Label
        Friend WithEvents chbSummary As System.Windows.Forms.CheckBox
        Friend WithEvents chbT7 As System.Windows.Forms.CheckBox
        Friend WithEvents xtbPerc As System.Windows.Forms.TextBox
        Friend WithEvents lblPerc As System.Windows.Forms.Label
        ''' <summary>
        ''' timefrom and timeTo are DateTimePickers. Even when set up to show only a time, Value
        ''' still carries a full DateTime with a date part, so comparisons on it include the date.
        ''' </summary>
        Friend WithEvents timefrom As System.Windows.Forms.DateTimePicker
        Friend WithEvents lblTimeFrom As System.Windows.Forms.Label
        Friend WithEvents timeTo As System.Windows.Forms.DateTimePicker
        Friend WithEvents lblTimeTo As System.Windows.Forms.Label
        Friend WithEvents cmbValue As System.Windows.Forms.ComboBox
        Friend WithEvents cmnuRelTradesDataNew As System.Windows.Forms.ToolStripMenuItem
        Friend WithEvents cmnuAllCashQty As System.Windows.Forms.ToolStripMenuItem
        Friend WithEvents cmnuAllFnoQty As System.Windows.Forms.ToolStripMenuItem
        Friend WithEvents pnlPosn As System.Windows.Forms.Panel
        Friend WithEvents chbColl As System.Windows.Forms.CheckBox
        Friend WithEvents chbFunded As System.Windows.Forms.CheckBox
        Friend WithEvents chbSR As System.Windows.Forms.CheckBox
        Friend WithEvents chbVB As System.Windows.Forms.CheckBox
        Friend WithEvents chbDP As System.Windows.Forms.CheckBox
        Friend WithEvents cmnuclientpositionastha As System.Windows.Forms.ToolStripMenuItem
        Friend WithEvents cmnuOnlinerRiskMonitor As System.Windows.Forms.ToolStripMenuItem
        Friend WithEvents cmnuCombinedPosn As System.Windows.Forms.ToolStripMenuItem
        Friend WithEvents cmnuCommodityMargin As System.Windows.Forms.ToolStripMenuItem
        Friend WithEvents cmnuClientDetails As System.Windows.Forms.ToolStripMenuItem
        Friend WithEvents cmnuCLPosnSX As System.Windows.Forms.ToolStripMenuItem
        Friend WithEvents CmnuCashCollReportNew As System.Windows.Forms.ToolStripMenuItem
        Friend WithEvents cmnuCLPosnMCX As System.Windows.Forms.ToolStripMenuItem

#Region " Members "

        ''' <summary>
        ''' m_ReportView holds the default value of eReportViewType until assigned.
        ''' </summary>
        Private m_ReportView As eReportViewType
        ''' <summary>
        ''' In VB.NET one trailing As clause applies to every name in the list, so dt, dt1, m_dt and
        ''' dtDealer are all DataTable and each starts as Nothing.
        ''' </summary>
        Private dt, dt1, m_dt, dtDealer As DataTable

        ''' <summary>
        ''' MouseRow is Int16, so it holds -32768 to 32767. Assigning an Integer such as 40000 to it
        ''' throws OverflowException while integer overflow checks stay on, the VB default.
        ''' </summary>
        Private MouseRow As Int16
        Private Index As Integer
        ''' <summary>
        ''' g_TimePeriod is a Public Long, so any code holding the form can read or change it
        ''' directly.
        ''' </summary>
        Public g_TimePeriod As Long

        ''' <summary>
        ''' Point is a structure, so m_ScrollPosn starts at (0, 0), and assigning it stores a copy
        ''' instead of a link to the source.
        ''' </summary>
        Private m_ScrollPosn As System.Drawing.Point
        Private m_iCurrRow As Integer

        ''' <summary>
        ''' These numeric fields start at 0, m_sSegment starts as Nothing and m_bRefresh starts as
        ''' False.
        ''' </summary>
        Private m_iCount As Integer
        Private m_dPerc As Double
        Private m_dCapital As Double
        Private m_sSegment As String
        Private m_bRefresh As Boolean

        ''' <summary>
        ''' Four C1FlexGrid CellStyle references, Nothing until assigned. They are separate from the
        ''' DevExpress grid types that the Imports bring in.
        ''' </summary>
        Private m_ColorOne As C1.Win.C1FlexGrid.CellStyle
        Private m_ColorTwo As C1.Win.C1FlexGrid.CellStyle
        Private m_ColorThree As C1.Win.C1FlexGrid.CellStyle
        Private m_ColorFour As C1.Win.C1FlexGrid.CellStyle

        ''' <summary>
        ''' FromDate and ToDate are strings, so their format depends entirely on the code that fills
        ''' them, and both are Nothing until then.
        ''' </summary>
        Private FromDate As String
        Private ToDate As String

#End Region

#Region " UpdLineCount                "

        'New object of MyTimer

#End Region

#Region " ShortCuts Accost Columns Class"
#End Region

#Region "Private Declarations For Color code  "

        ''' <summary>
        ''' Dim at class level means Private, so these act like the fields above, and each name
        ''' carries its own As clause. All four Integer fields and all eight Single bounds start at
        ''' zero, so before assignment every from/to pair reads 0 to 0.
        ''' </summary>
        Dim m_iRng1Color As Integer, m_iRng2Color As Integer, m_iRng3Color As Integer, m_iRng4Color As Integer
        ''' <summary>
        ''' Single keeps about seven significant digits, so 12345678.9 is stored as 12345679. When
        ''' such a bound is compared with Double data it widens exactly: a Single 0.1 becomes
        ''' 0.100000001490116 as a Double, which can tip an edge comparison.
        ''' </summary>
        Dim m_Color1FromVal As Single, m_Color1ToVal As Single, m_Color2FromVal As Single, m_Color2ToVal As Single
        Dim m_Color3FromVal As Single, m_Color3ToVal As Single, m_Color4FromVal As Single, m_Color4ToVal As Single

        ''' <summary>
        ''' Two more C1FlexGrid CellStyle references, Nothing until assigned.
        ''' </summary>
        Private m_PayinStyle As C1.Win.C1FlexGrid.CellStyle
        Private m_PayoutStyle As C1.Win.C1FlexGrid.CellStyle

#End Region

#Region "Registery Key for GridSettings"

#End Region

#Region "Enabled variables for refresh and auto save"

        ''' <summary>
        ''' Both flags start False, so neither switch is on until code sets it.
        ''' </summary>
        Private m_bEnableAutoRefresh As Boolean
        Private m_bEnableAutoSave As Boolean
        ''' <summary>
        ''' m_sTitle is Nothing until assigned.
        ''' </summary>
        Private m_sTitle As String

#End Region

#Region " Declarations .. "

        ''' <summary>
        ''' myFontBold is a Public Font, starting as Nothing. Font implements IDisposable and wraps
        ''' an operating-system font handle.
        ''' </summary>
        Public myFontBold As System.Drawing.Font

        ''' <summary>
        ''' Class-level Dim makes dt2select a Private DataTable, Nothing until assigned, apart from
        ''' the four DataTables declared in Members.
        ''' </summary>
        Dim dt2select As DataTable
        ''' <summary>
        ''' venstr is a Public Integer, 0 until assigned, and open to any code holding the form.
        ''' </summary>
        Public venstr As Integer

#End Region

#Region "Button Repo"
        ''' <summary>
        ''' These repository editors are created by field initializers, which in VB run right after
        ''' the base constructor call. Each therefore exists before the rest of the constructor
        ''' runs. WithEvents lets Handles clauses catch their events, such as ButtonClick on
        ''' RepositoryItemButtonEdit.
        ''' </summary>
        Friend WithEvents repButtonsmsen As New DevExpress.XtraEditors.Repository.RepositoryItemButtonEdit
        Friend WithEvents repButtonsmsdis As New DevExpress.XtraEditors.Repository.RepositoryItemButtonEdit
        Friend WithEvents repButtonsqen As New DevExpress.XtraEditors.Repository.RepositoryItemButtonEdit
        Friend WithEvents repButtonsqdis As New DevExpress.XtraEditors.Repository.RepositoryItemButtonEdit
        ''' <summary>
        ''' RepositoryItemCheckEdit supplies check-box editing settings that grid columns can share
        ''' as their in-place editor.
        ''' </summary>
        Friend WithEvents repchksqen As New DevExpress.XtraEditors.Repository.RepositoryItemCheckEdit
        Friend WithEvents repchksqdis As New DevExpress.XtraEditors.Repository.RepositoryItemCheckEdit
#End Region

    End Class

End Namespace
