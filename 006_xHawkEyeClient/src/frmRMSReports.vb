' Declares a Windows Forms window's controls and the private state behind them. The controls are
' two C1FlexGrid grids, a context menu strip with many menu items, a status strip, combo boxes,
' check boxes, radio buttons, labels, buttons and xtb.xtb boxes. The state covers grid settings,
' cell styles, scroll and index values, flags, two timers and shared containers. Every control is
' declared WithEvents, so any method of this partial class can attach to its events with a Handles
' clause. Fields declared with Dim are private and hold their type's default value until something
' assigns them.
Option Explicit On

Imports xHawkEyeStructures.mdlStructures
Imports C1.Win.C1FlexGrid
Imports GridSettings
Imports System.Threading


Namespace xHawkEyeClient
<Global.Microsoft.VisualBasic.CompilerServices.DesignerGenerated()> _
Partial Public Class frmRMSReports
    Inherits System.Windows.Forms.Form

    'Required by the Windows Form Designer
    Private components As System.ComponentModel.IContainer

    ''' <summary>
    ''' Primary report grid. Its index fields below hold plain integers, so they do not follow the
    ''' grid if rows are added or removed.
    ''' </summary>
    Friend WithEvents cfgReport As C1.Win.C1FlexGrid.C1FlexGrid
    ''' <summary>
    ''' Each menu item below is a separate field. Which items appear in this strip, or under a
    ''' parent item such as cmnuSaveAs, depends on the item collections they are added to, not on
    ''' the order they are declared here.
    ''' </summary>
    Friend WithEvents cmnuClntRealTime As System.Windows.Forms.ContextMenuStrip
    Friend WithEvents cmnuRefresh As System.Windows.Forms.ToolStripMenuItem
    Friend WithEvents cmnuSaveAs As System.Windows.Forms.ToolStripMenuItem
    Friend WithEvents cmnuSaveAsExcel As System.Windows.Forms.ToolStripMenuItem
    Friend WithEvents cmnuSaveAsCSV As System.Windows.Forms.ToolStripMenuItem
    Friend WithEvents cmnuVerticalView As System.Windows.Forms.ToolStripMenuItem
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
    ''' <summary>
    ''' Status strip and its label; the label's Text is the only part that needs changing to show
    ''' progress.
    ''' </summary>
    Friend WithEvents stsReports As System.Windows.Forms.StatusStrip
    Friend WithEvents stlActivity As System.Windows.Forms.ToolStripStatusLabel
    Friend WithEvents xtbClientCode As xtb.xtb
    Friend WithEvents lblClientCode As System.Windows.Forms.Label
    Friend WithEvents cmbExchange As System.Windows.Forms.ComboBox
    Friend WithEvents cmbInstrumentName As System.Windows.Forms.ComboBox
    Friend WithEvents lblInstrumentName As System.Windows.Forms.Label
    Friend WithEvents cmbExpiry As System.Windows.Forms.ComboBox
    Friend WithEvents lblExpiry As System.Windows.Forms.Label
    Friend WithEvents cmbTrends As System.Windows.Forms.ComboBox
    Friend WithEvents lblTrends As System.Windows.Forms.Label
    Friend WithEvents lblNoOfRecords As System.Windows.Forms.Label
    Friend WithEvents btnRetrive As System.Windows.Forms.Button
    Friend WithEvents lblNoRecs As System.Windows.Forms.Label
    Friend WithEvents chkFilter1 As System.Windows.Forms.CheckBox
    Friend WithEvents chkFilter2 As System.Windows.Forms.CheckBox
    Friend WithEvents cmnuCombinedClientPosition As System.Windows.Forms.ToolStripMenuItem
    Friend WithEvents cmnu_Commodity_CombScripWiseQty As System.Windows.Forms.ToolStripMenuItem
    Friend WithEvents chkFilter3 As System.Windows.Forms.CheckBox
    Friend WithEvents pnlExch As System.Windows.Forms.Panel
    Friend WithEvents chkBSECash As System.Windows.Forms.CheckBox
    Friend WithEvents chkCash As System.Windows.Forms.CheckBox
    Friend WithEvents chkFNO As System.Windows.Forms.CheckBox
    Friend WithEvents chkNSECurr As System.Windows.Forms.CheckBox
    Friend WithEvents chkMCXCurr As System.Windows.Forms.CheckBox
    Friend WithEvents chkMCX As System.Windows.Forms.CheckBox
    Friend WithEvents chkNCDEX As System.Windows.Forms.CheckBox
    ''' <summary>
    ''' If these two radio buttons share one container and keep AutoCheck on, checking either one
    ''' clears the other.
    ''' </summary>
    Friend WithEvents rdbClient As System.Windows.Forms.RadioButton
    Friend WithEvents rdbMember As System.Windows.Forms.RadioButton
    Friend WithEvents lblTemp As System.Windows.Forms.Label

    Friend WithEvents cmnuICEXClWiseTrades As System.Windows.Forms.ToolStripMenuItem
    Friend WithEvents cmnuICEXClPosnBOD As System.Windows.Forms.ToolStripMenuItem
    Friend WithEvents cmnuICEXClWiseTerminal As System.Windows.Forms.ToolStripMenuItem
    Friend WithEvents pnlFind As System.Windows.Forms.Panel
    Friend WithEvents btnHide As System.Windows.Forms.Button
    Friend WithEvents btnPrevious As System.Windows.Forms.Button
    Friend WithEvents btnNext As System.Windows.Forms.Button
    Friend WithEvents btnFind As System.Windows.Forms.Button
    Friend WithEvents xtbFind As xtb.xtb
    Friend WithEvents lblFind As System.Windows.Forms.Label
    Friend WithEvents cmnuCurrCombinePosition As System.Windows.Forms.ToolStripMenuItem
    ''' <summary>
    ''' Second grid, distinct from cfgReport. Its name differs only in letter case, and Visual Basic
    ''' treats identifiers without regard to case, so a new field must not reuse either spelling.
    ''' </summary>
    Friend WithEvents CfgReport1 As C1.Win.C1FlexGrid.C1FlexGrid
    Friend WithEvents btnGetData As System.Windows.Forms.Button
    Friend WithEvents chkTradeToday As System.Windows.Forms.CheckBox
    Friend WithEvents xtbxtra As xtb.xtb
    Friend WithEvents xtbGroupType As xtb.xtb
    Friend WithEvents cmnuACEClPosnBOD As System.Windows.Forms.ToolStripMenuItem
    Friend WithEvents cmnuACEClWiseTerminal As System.Windows.Forms.ToolStripMenuItem
    Friend WithEvents cmnuACEClWiseTrades As System.Windows.Forms.ToolStripMenuItem
    Friend WithEvents cmnuCurrCLPosnWithBODTM As System.Windows.Forms.ToolStripMenuItem
    Friend WithEvents cmnuCommCLPosnWithBODTM As System.Windows.Forms.ToolStripMenuItem
    Friend WithEvents cmnuScripWiseNcurrQty As System.Windows.Forms.ToolStripMenuItem
    Friend WithEvents cmbFilter1 As System.Windows.Forms.ComboBox
    Friend WithEvents cmnuReport1 As System.Windows.Forms.ToolStripMenuItem

    ''' <summary>
    ''' Starts as False because Boolean fields default to False.
    ''' </summary>
    Dim bIsFormLoad As Boolean
    ''' <summary>
    ''' Until assigned, this holds the eReportType member whose value is 0.
    ''' </summary>
    Dim m_ReportType As eReportType 'Var to store report type Eg : Share / FNO / Commodities

    ''' <summary>
    ''' Although the name has a g_ prefix, Dim makes this field private to the class.
    ''' </summary>
    Dim g_NoOfRecord As Int32
    ''' <summary>
    ''' Both settings objects are Nothing until created, so calling any member on them first throws
    ''' NullReferenceException.
    ''' </summary>
    Dim m_objGridSetting As clsGridSettings
    Dim m_objGridSMSReportSetting As clsGridSettings

    'variable to track report view type eg : Form / Grid / Both
    Dim m_ReportView As eReportViewType

    ''' <summary>
    ''' Both fields start at 0, which is also a valid grid index, so a zero alone does not show that
    ''' no position was saved.
    ''' </summary>
    Dim m_iPreRefreshCol As Integer
    Dim m_iPreRefreshRow As Integer
    ''' <summary>
    ''' Defaults to Point (0, 0), the top-left scroll position.
    ''' </summary>
    Dim m_ScrollPosn As System.Drawing.Point 'Variable to store scroll pos of the grid
    ''' <summary>
    ''' This is separate from the public g_bCanReq4Data; setting one does not change the other.
    ''' </summary>
    Dim m_bCanReq4Data As Boolean 'Flag Indicating Data Is retrived for the first time
    Dim m_iCurrRow As Integer 'Holds the current no. of rows in cfgReport grid
    ''' <summary>
    ''' None of these six CellStyle fields refers to an object until one is assigned, so each must
    ''' be created before it is applied to a cell or range.
    ''' </summary>
    Dim m_PayinStyle As C1.Win.C1FlexGrid.CellStyle
    Dim m_PayoutStyle As C1.Win.C1FlexGrid.CellStyle
    Dim m_142Perc As C1.Win.C1FlexGrid.CellStyle
    Dim m_T7 As C1.Win.C1FlexGrid.CellStyle
    Dim m_T15 As C1.Win.C1FlexGrid.CellStyle
    Dim m_T30 As C1.Win.C1FlexGrid.CellStyle
    ''' <summary>
    ''' Defaults to #1/1/0001 12:00:00 AM#, the Date minimum.
    ''' </summary>
    Dim m_TimeInterval As Date
    Dim m_sTitle As String
    ''' <summary>
    ''' System.Timers.Timer raises Elapsed on a thread-pool thread unless SynchronizingObject is
    ''' set. A handler that touches controls must therefore marshal back to the UI thread, for
    ''' example with Invoke.
    ''' </summary>
    Public g_Timer As System.Timers.Timer
    ''' <summary>
    ''' The same threading rule applies here. If Elapsed handlers on both timers run concurrently,
    ''' they can interleave on this form's shared fields.
    ''' </summary>
    Public g_TimerAutoSave As System.Timers.Timer
    Public g_bCanReq4Data As Boolean
    ''' <summary>
    ''' Long is 64-bit in Visual Basic, unlike the Int32 record count above.
    ''' </summary>
    Public g_TimePeriod As Long
    ''' <summary>
    ''' This field and m_seg differ by more than letter case, so they are two separate fields and
    ''' hold separate values.
    ''' </summary>
    Private m_sSeg As String
    ''' <summary>
    ''' The search fields start as Nothing for the string and 0 for each integer. Code that reads
    ''' them before a search assigns them gets row and column 0.
    ''' </summary>
    Dim sKeyword As String
    Dim iNRowIdex As Integer
    Dim iNColIdex As Integer
    Dim iPColIdex As Integer
    Dim iPRowIdex As Integer
    Dim iPCol As Integer
    Dim iPRow As Integer
    Dim iPreC As Integer
    Dim iPreR As Integer
    ''' <summary>
    ''' The array is Nothing until it is assigned or sized with ReDim. Reading Length or an element
    ''' before that throws NullReferenceException.
    ''' </summary>
    Dim g_alLedBOSegment() As String
    ''' <summary>
    ''' These constants are fixed at compile time. Each value is its own name in upper case.
    ''' </summary>
    Const cSMSLENGTH As String = "SMSLENGTH"
    Const cSegmentValue As String = "SEGMENTVALUE"
    Const cOPBELLSMSLENGTH As String = "OPBELLSMSLENGTH"
    ''' <summary>
    ''' Both switches start as False.
    ''' </summary>
    Dim m_bEnableAutoRefresh As Boolean
    Dim m_bEnableAutoSave As Boolean
    ''' <summary>
    ''' Both strings start as Nothing, so calling an instance member such as Length or Trim on them
    ''' first throws.
    ''' </summary>
    Dim sMenuRights As String
    Dim sClientCode As String

    ''' <summary>
    ''' Plain integers starting at 0; they are independent of the grid's own Row and Col properties.
    ''' </summary>
    Dim m_iCurrCol As Integer
    Dim m_iColPos As Integer
    Dim sCallerGridforMenu As String
    ''' <summary>
    ''' Row and Column here are C1FlexGrid types from the imported namespace. These references start
    ''' as Nothing, and once assigned they point at live grid objects, not copies of them.
    ''' </summary>
    Dim m_btn As Button
    Dim m_row As Row
    Dim m_col As Column
    Dim m_seg As String
    ''' <summary>
    ''' This is a Microsoft.VisualBasic.Collection, so positional access starts at 1, not 0. The
    ''' field stays Nothing until a New Collection is assigned.
    ''' </summary>
    Public m_buttons As Collection   ' object for passing all the Buttons on screen
    ''' <summary>
    ''' Keys and values are typed as Object and must be cast when read. Reading a missing key
    ''' returns Nothing, Add with an existing key throws ArgumentException, and assigning through
    ''' the indexer overwrites the old value.
    ''' </summary>
    Public m_htInfo As Hashtable ' hashtable for passing information which needs to be stored on the current form for subsequent refresh
End Class
End Namespace
