' Declares the controls and per-form state of a Windows Forms window built around C1FlexGrid
' grids. Its controls include a context menu of report commands, a find panel, a filter panel of
' segment, expiry, strike and option inputs, and a status strip of labels. Every control field is
' declared WithEvents, so Handles clauses in the class can bind to it, and assigning a new
' instance to one of these fields moves those handlers to that instance. No methods appear here.
' The other fields hold find positions, sort settings, cell styles, two timers of different kinds
' and Double balances that are exposed as public fields.
Imports xHawkEyeStructures.PointerStructures
Imports C1.Win.C1FlexGrid
Imports xHawkEyeStructures.mdlStructures
Imports ClientServer
Imports System.Math
Imports System.Threading
Imports xCommonStruct
Imports xHawkEyeStructures
Imports System.Windows.Forms
Imports System.Windows.Forms.Cursors
Imports xtb
Imports UTIL
Imports Microsoft.Office
Imports C1FlexGridInterface
Imports xHawkeyeClientUtil
Imports DevExpress.XtraEditors

Namespace xHawkEyeClient
<Global.Microsoft.VisualBasic.CompilerServices.DesignerGenerated()> _
Partial Public Class frmClientRealTime
    Inherits System.Windows.Forms.Form

    'Required by the Windows Form Designer
    Private components As System.ComponentModel.IContainer

    ''' <summary>
    ''' Friend access lets any code in the same assembly reach these controls directly, not only
    ''' this form, so renaming or retyping one can break callers outside the class.
    ''' </summary>
    Friend WithEvents cfgReport As C1.Win.C1FlexGrid.C1FlexGrid
    Friend WithEvents btnRetrive As System.Windows.Forms.Button
    Friend WithEvents lblClientCode As System.Windows.Forms.Label
    Friend WithEvents cmnu_Commodity_CombScripWiseQty1 As System.Windows.Forms.ToolStripMenuItem
    Friend WithEvents cmnuClntRealTime As System.Windows.Forms.ContextMenuStrip
    Friend WithEvents cmnuSaveAs As System.Windows.Forms.ToolStripMenuItem
    Friend WithEvents mnuSaveExcel As System.Windows.Forms.ToolStripMenuItem
    Friend WithEvents pnlFind As System.Windows.Forms.Panel
    Friend WithEvents btnHide As System.Windows.Forms.Button
    Friend WithEvents btnPrevious As System.Windows.Forms.Button
    Friend WithEvents btnNext As System.Windows.Forms.Button
    Friend WithEvents btnFind As System.Windows.Forms.Button
    Friend WithEvents xtbFind As xtb.xtb
    Friend WithEvents lblFind As System.Windows.Forms.Label
    Friend WithEvents cmnuFind As System.Windows.Forms.ContextMenuStrip
    Friend WithEvents mnuFind As System.Windows.Forms.ToolStripMenuItem
    Friend WithEvents mnuNext As System.Windows.Forms.ToolStripMenuItem
    Friend WithEvents mnuPrevious As System.Windows.Forms.ToolStripMenuItem
    Friend WithEvents cmnuCreateMaalFodoFile As System.Windows.Forms.ToolStripMenuItem
    Friend WithEvents cmnuRefresh As System.Windows.Forms.ToolStripMenuItem
    Friend WithEvents cmnuVerticalView As System.Windows.Forms.ToolStripMenuItem
    Friend WithEvents mnuSaveCSV As System.Windows.Forms.ToolStripMenuItem
    Friend WithEvents cmnuCLIntCombined As System.Windows.Forms.ToolStripMenuItem
    Friend WithEvents cmnuCLPosnIntCash As System.Windows.Forms.ToolStripMenuItem
    Friend WithEvents cmnuCLPosnIntFNO As System.Windows.Forms.ToolStripMenuItem
    Friend WithEvents cmnuTradeDetails As System.Windows.Forms.ToolStripMenuItem
    Friend WithEvents cmnuCLPosnWithBOD As System.Windows.Forms.ToolStripMenuItem
    Friend WithEvents cmnuCLPosnWithBODDGCX As System.Windows.Forms.ToolStripMenuItem
    Friend WithEvents cmnuCLPosnCash As System.Windows.Forms.ToolStripMenuItem
    Friend WithEvents cmnuCLPosnFNO As System.Windows.Forms.ToolStripMenuItem
    Friend WithEvents cmnuLGridSettings As System.Windows.Forms.ToolStripMenuItem
    Friend WithEvents cmnuLHide As System.Windows.Forms.ToolStripMenuItem
    Friend WithEvents cmnuLUnhide As System.Windows.Forms.ToolStripMenuItem
    Friend WithEvents cmnuFnoM2MDetail As System.Windows.Forms.ToolStripMenuItem
    Friend WithEvents cmnuScripClMargin As System.Windows.Forms.ToolStripMenuItem
    Friend WithEvents cmnuCPosnCashSegWise As System.Windows.Forms.ToolStripMenuItem
    Friend WithEvents cmnuCLIntraNCashQty As System.Windows.Forms.ToolStripMenuItem
    Friend WithEvents cmnuCLIntraFNOQty As System.Windows.Forms.ToolStripMenuItem
    Friend WithEvents cmnuBCashTerminalwiseCl As System.Windows.Forms.ToolStripMenuItem
    Friend WithEvents cmnuNCashTerminalwiseCl As System.Windows.Forms.ToolStripMenuItem
    Friend WithEvents cmnuNFNOTerminalwiseCl As System.Windows.Forms.ToolStripMenuItem
    Friend WithEvents cmnuClWiseBSECashTrades As System.Windows.Forms.ToolStripMenuItem
    Friend WithEvents cmnuClWiseNSECashTrades As System.Windows.Forms.ToolStripMenuItem
    Friend WithEvents cmnuClWiseNSEFNOTrades As System.Windows.Forms.ToolStripMenuItem
    Friend WithEvents xtbClientCode As xtb.xtb
    Friend WithEvents pnlSearchTrades As System.Windows.Forms.Panel
    Friend WithEvents grpSearchTrades As System.Windows.Forms.GroupBox
    Friend WithEvents grbCodeName As System.Windows.Forms.GroupBox
    Friend WithEvents optScrip As System.Windows.Forms.RadioButton
    Friend WithEvents optCode As System.Windows.Forms.RadioButton
    Friend WithEvents grbSegment As System.Windows.Forms.GroupBox
    Friend WithEvents optNseFno As System.Windows.Forms.RadioButton
    Friend WithEvents optNSECash As System.Windows.Forms.RadioButton
    Friend WithEvents optBseCash As System.Windows.Forms.RadioButton
    ''' <summary>
    ''' Unlike the xtb.xtb input fields around it, xtbSearch is a plain WinForms TextBox, so only
    ''' the standard TextBox members and events apply to it.
    ''' </summary>
    Friend WithEvents xtbSearch As System.Windows.Forms.TextBox
    Friend WithEvents cmnuCLIntraBCashQty As System.Windows.Forms.ToolStripMenuItem
    Friend WithEvents cmnuScripWiseTO As System.Windows.Forms.ToolStripMenuItem
    Friend WithEvents cmnuBranchPosn As System.Windows.Forms.ToolStripMenuItem
    Friend WithEvents tlpSeparator1 As System.Windows.Forms.ToolStripSeparator
    Friend WithEvents cmnuScripWiseFNOQty As System.Windows.Forms.ToolStripMenuItem
    Friend WithEvents cmnuScripWiseNCashQty As System.Windows.Forms.ToolStripMenuItem
    Friend WithEvents cmnuScripWiseBCashQty As System.Windows.Forms.ToolStripMenuItem
    Friend WithEvents cmnuCurrClBODPosition As System.Windows.Forms.ToolStripMenuItem
    Friend WithEvents cmnuCUclWiseNSECurrTerminal As System.Windows.Forms.ToolStripMenuItem
    Friend WithEvents cmnuCUclWiseNSECurrTrades As System.Windows.Forms.ToolStripMenuItem
    Friend WithEvents cmnuOptionPremium As System.Windows.Forms.ToolStripMenuItem
    Friend WithEvents lblBracketStatus As System.Windows.Forms.Label
    Friend WithEvents chkShowAll As System.Windows.Forms.CheckBox
    Friend WithEvents cmnuMCXClPosnBOD As System.Windows.Forms.ToolStripMenuItem
    Friend WithEvents cmnuMCXClWiseTerminal As System.Windows.Forms.ToolStripMenuItem
    Friend WithEvents cmnuMCXClWiseTrades As System.Windows.Forms.ToolStripMenuItem
    Friend WithEvents cmnuNCDEXClPosnBOD As System.Windows.Forms.ToolStripMenuItem
    Friend WithEvents cmnuNCDEXClWiseTerminal As System.Windows.Forms.ToolStripMenuItem
    Friend WithEvents cmnuNCDEXClWiseTrades As System.Windows.Forms.ToolStripMenuItem
    ''' <summary>
    ''' Being a System.Windows.Forms.Timer, tmrClRealTime raises Tick on the UI thread through the
    ''' message loop. Handlers can touch controls directly, but a long handler freezes the window
    ''' until it returns.
    ''' </summary>
    Friend WithEvents tmrClRealTime As System.Windows.Forms.Timer
    Friend WithEvents pnlFilter As System.Windows.Forms.Panel
    Friend WithEvents chkExpiry As System.Windows.Forms.CheckBox
    Friend WithEvents dtpExpiry As System.Windows.Forms.DateTimePicker
    Friend WithEvents xtbStrikePrice As xtb.xtb
    Friend WithEvents lblStrikePrice As System.Windows.Forms.Label
    Friend WithEvents lblExpiry As System.Windows.Forms.Label
    Friend WithEvents btnFilter As System.Windows.Forms.Button
    Friend WithEvents xtbScripName As xtb.xtb
    Friend WithEvents xtbpnlClientcode As xtb.xtb
    Friend WithEvents xtbOptionType As xtb.xtb
    Friend WithEvents lblOptionType As System.Windows.Forms.Label
    Friend WithEvents lblpnlClientCode As System.Windows.Forms.Label
    Friend WithEvents lblScripName As System.Windows.Forms.Label
    Friend WithEvents lstSegment As System.Windows.Forms.ListBox
    Friend WithEvents lblSegment As System.Windows.Forms.Label
    Friend WithEvents lstType As System.Windows.Forms.ListBox
    Friend WithEvents chkIlliquidscrips As System.Windows.Forms.CheckBox
    Friend WithEvents cmnuCollateralData As System.Windows.Forms.ToolStripMenuItem
    Friend WithEvents cmnuCashCollateral As System.Windows.Forms.ToolStripMenuItem
    Friend WithEvents cmnuCollateralReport As System.Windows.Forms.ToolStripMenuItem
    Friend WithEvents cmnuFNOCollateral As System.Windows.Forms.ToolStripMenuItem
    Friend WithEvents cmnuTerminalWiseFNOSummary As System.Windows.Forms.ToolStripMenuItem
    Friend WithEvents cmnuMailIt As System.Windows.Forms.ToolStripMenuItem
    Friend WithEvents lblSeries As System.Windows.Forms.Label
    Friend WithEvents cmbFilter As System.Windows.Forms.ComboBox
    Friend WithEvents lbltemp As System.Windows.Forms.Label
    Friend WithEvents xtbxtra As xtb.xtb
    Friend WithEvents lblxtra As System.Windows.Forms.Label
    Friend WithEvents radLedBal As System.Windows.Forms.RadioButton
    Friend WithEvents radPerc As System.Windows.Forms.RadioButton
    Friend WithEvents radShowALL As System.Windows.Forms.RadioButton
    Friend WithEvents cmnuMCXCurrencyClPosnWithBOD As System.Windows.Forms.ToolStripMenuItem
    Friend WithEvents cmnuMCXCurrencyClWiseTerminal As System.Windows.Forms.ToolStripMenuItem
    Friend WithEvents cmnuMCXCurrencyClWiseTrades As System.Windows.Forms.ToolStripMenuItem
    Friend WithEvents cmbFilter1 As System.Windows.Forms.ComboBox
    Friend WithEvents cmnuArbitRageReport5 As System.Windows.Forms.ToolStripMenuItem
    Friend WithEvents cmnuDealerWiseClientIntradayCash As System.Windows.Forms.ToolStripMenuItem
    Friend WithEvents cmnuDealerWiseClientIntradayFNO As System.Windows.Forms.ToolStripMenuItem
    Friend WithEvents cmnuDealerWiseClientIntradayCombined As System.Windows.Forms.ToolStripMenuItem
    Friend WithEvents cmnuCombineClientPosition As System.Windows.Forms.ToolStripMenuItem
    Friend WithEvents ToolStripStatusLabel1 As System.Windows.Forms.ToolStripStatusLabel
    Friend WithEvents ToolStripStatusLabel2 As System.Windows.Forms.ToolStripStatusLabel
    Friend WithEvents ToolStripStatusLabel4 As System.Windows.Forms.ToolStripStatusLabel
    Friend WithEvents ToolStripStatusLabel5 As System.Windows.Forms.ToolStripStatusLabel
    Friend WithEvents ToolStripStatusLabel3 As System.Windows.Forms.ToolStripStatusLabel
    Friend WithEvents ToolStripStatusLabel6 As System.Windows.Forms.ToolStripStatusLabel
    Friend WithEvents lblILLiquidScrip As System.Windows.Forms.Label
    Friend WithEvents chkTMCode As System.Windows.Forms.CheckBox
    Friend WithEvents xtbFamily As xtb.xtb
    Friend WithEvents cmnuClWiseBSEFNOTrades As System.Windows.Forms.ToolStripMenuItem
    Friend WithEvents cmnuCLPosnWithBODTM As System.Windows.Forms.ToolStripMenuItem
    Friend WithEvents cmnuSPOTClPosnBOD As System.Windows.Forms.ToolStripMenuItem
    Friend WithEvents cmnuBranchWiseCashSummary As System.Windows.Forms.ToolStripMenuItem
    Friend WithEvents cmnuBranchWiseFNOSummary As System.Windows.Forms.ToolStripMenuItem
    Friend WithEvents cmnuCommCombinedClPosn As System.Windows.Forms.ToolStripMenuItem
    ''' <summary>
    ''' cmbSelectColourCol is a DevExpress ComboBoxEdit, not a WinForms ComboBox like cmbFilter and
    ''' cmbFilter1, so its selection is read through DevExpress members rather than SelectedIndex on
    ''' the control itself.
    ''' </summary>
    Friend WithEvents cmbSelectColourCol As DevExpress.XtraEditors.ComboBoxEdit
    Friend WithEvents lblColour As System.Windows.Forms.Label
    Friend WithEvents StatusStrip1 As System.Windows.Forms.StatusStrip
    Friend WithEvents tlpCashLedBal As System.Windows.Forms.ToolStripStatusLabel
    Friend WithEvents tlpSpace2 As System.Windows.Forms.ToolStripStatusLabel
    Friend WithEvents tlpFNOLedBal As System.Windows.Forms.ToolStripStatusLabel
    Friend WithEvents tlpSpace3 As System.Windows.Forms.ToolStripStatusLabel
    Friend WithEvents tlpCombLedBal As System.Windows.Forms.ToolStripStatusLabel
    Friend WithEvents ToolStripStatusLabel11 As System.Windows.Forms.ToolStripStatusLabel
    Friend WithEvents tlpCurrencyLedBal As System.Windows.Forms.ToolStripStatusLabel
    Friend WithEvents ToolStripStatusLabel13 As System.Windows.Forms.ToolStripStatusLabel
    Friend WithEvents tlpNCDEXLedBal As System.Windows.Forms.ToolStripStatusLabel
    Friend WithEvents ToolStripStatusLabel8 As System.Windows.Forms.ToolStripStatusLabel
    Friend WithEvents tlpMCXLedbal As System.Windows.Forms.ToolStripStatusLabel
    Friend WithEvents ToolStripStatusLabel12 As System.Windows.Forms.ToolStripStatusLabel
    Friend WithEvents tlpLastTradeTime As System.Windows.Forms.ToolStripStatusLabel
    Friend WithEvents tlpSpace1 As System.Windows.Forms.ToolStripStatusLabel
    Friend WithEvents tlpTotalRows As System.Windows.Forms.ToolStripStatusLabel
    Friend WithEvents tldDisamtdivd As System.Windows.Forms.ToolStripStatusLabel
    ''' <summary>
    ''' A second C1FlexGrid field alongside cfgReport. Each has its own rows, styles and events, so
    ''' settings applied to one do not carry over to the other.
    ''' </summary>
    Friend WithEvents c1fgClientRealTime As C1.Win.C1FlexGrid.C1FlexGrid
    Friend WithEvents cmnuCombinedScripCashQty As System.Windows.Forms.ToolStripMenuItem
    Friend WithEvents chkBranch As DevExpress.XtraEditors.CheckEdit
    Friend WithEvents cmnuCLPosnBODTM As System.Windows.Forms.ToolStripMenuItem
    Friend WithEvents pnlExch As System.Windows.Forms.Panel
    Friend WithEvents lblExch As System.Windows.Forms.Label
    Friend WithEvents chkBSE As System.Windows.Forms.CheckBox
    Friend WithEvents chkNSE As System.Windows.Forms.CheckBox
    Friend WithEvents chkFNO As System.Windows.Forms.CheckBox
    Friend WithEvents lblM2M As System.Windows.Forms.Label
    Friend WithEvents chkIntraday As System.Windows.Forms.CheckBox
    Friend WithEvents chkHolding As System.Windows.Forms.CheckBox
    Friend WithEvents lblTradedToDay As System.Windows.Forms.Label
    Friend WithEvents chkTradedToday As System.Windows.Forms.CheckBox
    ''' <summary>
    ''' chkFunded and chkCollateral, like chkBranch, are DevExpress CheckEdit controls, while the
    ''' other check boxes on the form are WinForms CheckBox controls with a different event set.
    ''' </summary>
    Friend WithEvents chkFunded As DevExpress.XtraEditors.CheckEdit
    Friend WithEvents chkCollateral As DevExpress.XtraEditors.CheckEdit
    Friend WithEvents cmnuClientDetails As System.Windows.Forms.ToolStripMenuItem

#Region "Variables"

    ''' <summary>
    ''' A class-level Dim is Private in VB. This field and the other Dim fields below are visible
    ''' only inside frmClientRealTime.
    ''' </summary>
    Dim objClsGridSetting As GridSettings.clsGridSettings
    ''' <summary>
    ''' A Hashtable stays Nothing until one is created. Once created, reading a missing key returns
    ''' Nothing instead of throwing, so lookups must check for Nothing before using the value.
    ''' </summary>
    Private m_htChildForms As Hashtable
    ''' <summary>
    ''' Despite its name, this field is a Date, not a TimeSpan. Until assigned it holds
    ''' Date.MinValue, midnight on 1 January of year 1.
    ''' </summary>
    Private m_TimeInterval As Date
    ''' <summary>
    ''' This array and the other array fields are Nothing until assigned, so calling Length or
    ''' indexing them before that throws NullReferenceException.
    ''' </summary>
    Private GridSortDetails As Integer()
    Dim m_sSeg As String
    Dim GlobeColor As String()
    Dim GlobeColor1 As String()
    Dim iIndex As Integer
    Private arrOldValues() As String
    Private dvScrips As DataView
    ''' <summary>
    ''' These Integer find and cursor positions all start at 0. Since 0 is also a valid row and
    ''' column index, 0 alone cannot tell "not yet set" apart from the first row or column.
    ''' </summary>
    Dim iNRowIdex As Integer
    Dim iNColIdex As Integer
    Dim iPColIdex As Integer
    Dim iPRowIdex As Integer
    Dim iPCol As Integer
    Dim iPRow As Integer
    Dim sKeyword As String
    Dim iPreC As Integer
    Dim iPreR As Integer
    ''' <summary>
    ''' Starts as False, as do every other Boolean field here until code sets it.
    ''' </summary>
    Dim bIsFormLoad As Boolean
    ''' <summary>
    ''' SaveFileDialog is IDisposable. An instance kept in this field holds its resources until
    ''' Dispose is called on it.
    ''' </summary>
    Dim sfdSaveFD As System.Windows.Forms.SaveFileDialog
    Dim sPath As String

#End Region

    ''' <summary>
    ''' A Public Const is copied into every assembly that references it when that assembly is built.
    ''' Changing the value of 15 therefore requires rebuilding those callers, or they keep the old
    ''' number.
    ''' </summary>
    Public Const cCCOLNO As Short = 15
    Private sBranch As String
    Private sAppPath As String
    ''' <summary>
    ''' These public fields can be read and written by any caller with no validation. The String
    ''' fields start as Nothing, not as an empty string.
    ''' </summary>
    Public sClientCode As String
    Public sScripName As String
    Public sGroupId As String
    Public sFamily As String
    ''' <summary>
    ''' sFlag holds a Short, with a range of -32768 to 32767, despite the s prefix it shares with
    ''' the String fields above.
    ''' </summary>
    Public sFlag As Short

    Private m_iCurrRow As Integer
    Private MouseRow As Integer
    ''' <summary>
    ''' Two separate fields of the same eReportViewType enum. Both start at the enum's zero value
    ''' until assigned.
    ''' </summary>
    Dim m_ReportType As eReportViewType
    Dim m_ReportView As eReportViewType
    ''' <summary>
    ''' Each C1FlexGrid CellStyle field is Nothing until a style object is assigned to it, so
    ''' applying one before then gives a cell no style object.
    ''' </summary>
    Dim m_PayinStyle As CellStyle
    Dim m_PayoutStyle As CellStyle
    ''' <summary>
    ''' System.Windows.Forms.RowStyle is the row sizing type used by TableLayoutPanel, not a
    ''' C1FlexGrid cell style like its neighbours.
    ''' </summary>
    Dim m_RowStyle As System.Windows.Forms.RowStyle
    Dim m_ColorRed As CellStyle
    Dim m_ColorGreen As CellStyle
    Dim m_ColorBlue As CellStyle
    Dim m_ColorYellow As CellStyle
    Dim m_ColorNegative As CellStyle
    Dim m_ColorNeg As CellStyle
    ''' <summary>
    ''' Drawing.Point is a value type, so this field starts at (0, 0) and is copied, not shared,
    ''' when assigned.
    ''' </summary>
    Private m_ScrollPosn As Drawing.Point
    ''' <summary>
    ''' The sort column starts at 0, and m_SortOrder starts at the SortFlags value 0 until code sets
    ''' both.
    ''' </summary>
    Private m_SortCol As Integer
    Private m_SortOrder As SortFlags
    Private m_DefaultColor As CellStyle
    Private m_PhyDel_White As CellStyle
    Private m_PhyDel_Black As CellStyle

    ''' <summary>
    ''' A System.Timers.Timer raises Elapsed on a thread-pool thread unless its SynchronizingObject
    ''' is set. Code handling it must marshal to the UI thread, for example with Invoke, before
    ''' touching controls.
    ''' </summary>
    Public g_Timer As System.Timers.Timer
    ''' <summary>
    ''' A public Boolean that starts as False, so any check of it before assignment sees False.
    ''' </summary>
    Public g_bCanReq4Data As Boolean

    ''' <summary>
    ''' A Long period value, starting at 0 until assigned.
    ''' </summary>
    Public g_TimePeriod As Long
    ''' <summary>
    ''' These public Double balances start at 0.0. Because they are binary floating point, sums of
    ''' currency amounts can carry small rounding differences when compared or displayed without
    ''' rounding.
    ''' </summary>
    Public g_CombinedledBal As Double
    Public g_CombinedledBalCommodity As Double
    Public g_CashledBal As Double
    Public g_MCXledBal As Double
    Public g_CurrledBal As Double
    Public g_NCDEXledBal As Double
    Public g_FNOledBal As Double
    ''' <summary>
    ''' A public column position that other code can read or set directly. Like iCurrCol below, it
    ''' starts at 0.
    ''' </summary>
    Public g_iColPos As Integer
    Private iCurrCol As Integer

    ''' <summary>
    ''' These category CellStyle fields follow the same rule as the colour styles above: Nothing
    ''' until assigned.
    ''' </summary>
    Private m_ACat As CellStyle
    Private m_BCat As CellStyle
    Private m_CCat As CellStyle
    Private g_alExpiries() As String
    Private g_alHistorydt() As String
    ''' <summary>
    ''' An array of AutoCompleteStringCollection. Even after the array is sized, each element stays
    ''' Nothing until a collection is created for that slot.
    ''' </summary>
    Private g_ConSegFilter() As System.Windows.Forms.AutoCompleteStringCollection

    ''' <summary>
    ''' These flags all start as False, so every option they govern is off until code turns it on.
    ''' </summary>
    Private m_bPerformAction As Boolean
    Private m_sTitle As String
    Private m_bIsIntraDay As Boolean
    Private m_bEnableAutoRefresh As Boolean
    Private m_bEnableAutoSave As Boolean
    Private m_bInclStrikePrice As Boolean
    ''' <summary>
    ''' Starts as Nothing. A VB = comparison treats Nothing like an empty string, but calling String
    ''' methods on it throws.
    ''' </summary>
    Private sCallerGridforMenu As String
    ''' <summary>
    ''' A class-level Dim, so it is Private. The DataTable stays Nothing until one is assigned, and
    ''' reading Rows or Columns before then throws NullReferenceException.
    ''' </summary>
    Dim dt As DataTable

End Class
End Namespace
