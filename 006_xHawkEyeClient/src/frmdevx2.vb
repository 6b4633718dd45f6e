' Declares the designer-managed half of a DevExpress XtraForm: the Windows Forms and DevExpress
' controls, context-menu items, timers and form-level state that the form's code works with.
' Controls declared WithEvents can be wired to handlers through Handles clauses in the other half
' of the partial class, while the Public timers and flags can be read and set from outside the
' form. Data lives in class-level DataTable fields, and string fields hold key names. Nothing in
' this half assigns a value, so every field starts at its type default until designer or form code
' sets it: Nothing for references, False, 0 or Date.MinValue for the rest.
Imports xHawkEyeStructures
Imports PointerStructures.mdlStructures
Imports xHawkeyeClientUTIL.UTIL
Imports System
Imports xHawkEyeStructures.mdlStructures.eMFReport
Imports xHawkeyeClientUTIL.gridsetting
Imports xHawkeyeClientUTIL.Config
Imports DevExpress.XtraEditors.Repository
Imports DevExpress.XtraEditors
Imports xHawkeyeClientUTIL.SuperDateTimePicker

Imports System.Threading

Namespace xHawkEyeClient
<Global.Microsoft.VisualBasic.CompilerServices.DesignerGenerated()>
Partial Public Class frmdevx2
    Inherits DevExpress.XtraEditors.XtraForm

    'Required by the Windows Form Designer
    Private components As System.ComponentModel.IContainer

    ''' <summary>
    ''' Each menu item is declared WithEvents, so its Click handler can be attached with a Handles
    ''' clause. Assigning a new item to one of these fields detaches the handlers from the old item
    ''' and attaches them to the new one, so replacing an item keeps its handlers working.
    ''' </summary>
    Friend WithEvents cmnuSPOTClWiseTerminal As System.Windows.Forms.ToolStripMenuItem
    Friend WithEvents cmnuMCXCurrencyClWiseTrades As System.Windows.Forms.ToolStripMenuItem
    Friend WithEvents cmnuMCXCurrencyClWiseTerminal As System.Windows.Forms.ToolStripMenuItem
    Friend WithEvents cmnuMCXCurrencyClPosnWithBOD As System.Windows.Forms.ToolStripMenuItem
    Friend WithEvents cmnuMailIt As System.Windows.Forms.ToolStripMenuItem
    Friend WithEvents cmnuTerminalWiseFNOSummary As System.Windows.Forms.ToolStripMenuItem
    Friend WithEvents cmnuFNOCollateral As System.Windows.Forms.ToolStripMenuItem
    Friend WithEvents cmnuCashCollateral As System.Windows.Forms.ToolStripMenuItem
    Friend WithEvents cmnuCollateralData As System.Windows.Forms.ToolStripMenuItem
    Friend WithEvents cmnuNCDEXClWiseTrades As System.Windows.Forms.ToolStripMenuItem
    Friend WithEvents cmnuNCDEXClWiseTerminal As System.Windows.Forms.ToolStripMenuItem
    Friend WithEvents cmnuNCDEXClPosnBOD As System.Windows.Forms.ToolStripMenuItem
    Friend WithEvents cmnuMCXClWiseTrades As System.Windows.Forms.ToolStripMenuItem
    Friend WithEvents cmnuMCXClWiseTerminal As System.Windows.Forms.ToolStripMenuItem
    Friend WithEvents cmnuSPOTClPosnwithBOD As System.Windows.Forms.ToolStripMenuItem
    Friend WithEvents cmnuMCXClPosnBOD As System.Windows.Forms.ToolStripMenuItem
    Friend WithEvents cmnuCUclWiseNSECurrTrades As System.Windows.Forms.ToolStripMenuItem
    Friend WithEvents cmnuCUclWiseNSECurrTerminal As System.Windows.Forms.ToolStripMenuItem
    Friend WithEvents cmnuNCMEClientPositionWithBOD As System.Windows.Forms.ToolStripMenuItem
    Friend WithEvents cmnuCurrClBODPosition As System.Windows.Forms.ToolStripMenuItem
    Friend WithEvents cmnuCurrClBODPositionforall As System.Windows.Forms.ToolStripMenuItem
    Friend WithEvents cmnuClientposnDGCX As System.Windows.Forms.ToolStripMenuItem
    Friend WithEvents cmnuCashCollateralDetail As System.Windows.Forms.ToolStripMenuItem
    Friend WithEvents cmnuScripWiseFNOQty As System.Windows.Forms.ToolStripMenuItem
    Friend WithEvents cmnuCurrCombinePosition As System.Windows.Forms.ToolStripMenuItem
    Friend WithEvents cmnuScripWiseNCashQty As System.Windows.Forms.ToolStripMenuItem
    Friend WithEvents cmnuScripWiseBCashQty As System.Windows.Forms.ToolStripMenuItem
    Friend WithEvents cmnuBranchPosn As System.Windows.Forms.ToolStripMenuItem
    Friend WithEvents cmnuScripWiseTO As System.Windows.Forms.ToolStripMenuItem
    Friend WithEvents cmnuOptionPremium As System.Windows.Forms.ToolStripMenuItem
    Friend WithEvents cmnuAddShortcut As System.Windows.Forms.ToolStripMenuItem
    Friend WithEvents cmnuSPOTClwiseTrades As System.Windows.Forms.ToolStripMenuItem
    ''' <summary>
    ''' A DevExpress StyleController lets every editor bound to it share one set of appearance
    ''' settings, so changing it restyles all of those editors together rather than one at a time.
    ''' </summary>
    Friend WithEvents StyleController1 As DevExpress.XtraEditors.StyleController
    Friend WithEvents cmnuGENERATEFILE As System.Windows.Forms.ToolStripMenuItem
    Friend WithEvents cmnuSaveOfflineOrder As System.Windows.Forms.ToolStripMenuItem
    Friend WithEvents cmnuCommCombScrpiwiseQty As System.Windows.Forms.ToolStripMenuItem
    Friend WithEvents cmnuCommCLPosnWithBODTM As System.Windows.Forms.ToolStripMenuItem
    Friend WithEvents cmnuCurrCLPosnWithBODTM As System.Windows.Forms.ToolStripMenuItem
    Friend WithEvents cmnuCLPosnWithBODTM As System.Windows.Forms.ToolStripMenuItem
    Friend WithEvents cmnuEVNOBEXCurrencyCombined As System.Windows.Forms.ToolStripMenuItem
    Friend WithEvents cmnuEVNOBEXCommodityCombined As System.Windows.Forms.ToolStripMenuItem
    Friend WithEvents cmnuEVNOBEXCombinedReport As System.Windows.Forms.ToolStripMenuItem
    Friend WithEvents cmnuFundUtilization As System.Windows.Forms.ToolStripMenuItem
    Friend WithEvents cmnuClientRemarks As System.Windows.Forms.ToolStripMenuItem
    Friend WithEvents cmnuNSEFNOClwiseTO As System.Windows.Forms.ToolStripMenuItem
    Friend WithEvents cmnuCombinedCommClwiseTO As System.Windows.Forms.ToolStripMenuItem
    Friend WithEvents cmnuCombineCurrClwiseTO As System.Windows.Forms.ToolStripMenuItem
    Friend WithEvents cmnuNSESXTurnOver As System.Windows.Forms.ToolStripMenuItem
    Friend WithEvents cmnuNCDEXTurnOver As System.Windows.Forms.ToolStripMenuItem
    Friend WithEvents cmnuNSEFNOTurnOver As System.Windows.Forms.ToolStripMenuItem
    Friend WithEvents cmnuMCXSXTurnover As System.Windows.Forms.ToolStripMenuItem
    Friend WithEvents cmnuMCXCommTurnOver As System.Windows.Forms.ToolStripMenuItem
    Friend WithEvents cmnuOverallCashTurnOver As System.Windows.Forms.ToolStripMenuItem
    Friend WithEvents cmnuNSECashTurnOver As System.Windows.Forms.ToolStripMenuItem
    Friend WithEvents cmnuBSECashTurnOver As System.Windows.Forms.ToolStripMenuItem
    Friend WithEvents cmnuCashHoldingDetail As System.Windows.Forms.ToolStripMenuItem
    Friend WithEvents rbdMember As System.Windows.Forms.ToolStripMenuItem
    Friend WithEvents rbdClient As System.Windows.Forms.ToolStripMenuItem
    Friend WithEvents cmnuCombinedClientPosition As System.Windows.Forms.ToolStripMenuItem
    Friend WithEvents cmnuDealerWiseClientIntradayCombined As System.Windows.Forms.ToolStripMenuItem
    Friend WithEvents cmnuDealerWiseClientIntradayFNO As System.Windows.Forms.ToolStripMenuItem
    Friend WithEvents cmnuDealerWiseClientIntradayCash As System.Windows.Forms.ToolStripMenuItem
    Friend WithEvents cmnuClWiseNSEFNOTrades As System.Windows.Forms.ToolStripMenuItem
    Friend WithEvents cmnuArbitRageReport5 As System.Windows.Forms.ToolStripMenuItem
    Friend WithEvents cmnuClWiseNSECashTrades As System.Windows.Forms.ToolStripMenuItem
    Friend WithEvents pictureBoxRefresh As System.Windows.Forms.PictureBox
    Friend WithEvents PictureBoxGRefresh As System.Windows.Forms.PictureBox
    Friend WithEvents timerlabel As DevExpress.XtraEditors.LabelControl
    Friend WithEvents cmbonoff As System.Windows.Forms.ComboBox
    Friend WithEvents TextBox2 As System.Windows.Forms.TextBox
    Friend WithEvents lblTemp As System.Windows.Forms.Label
    Friend WithEvents TextBox1 As System.Windows.Forms.TextBox
    Friend WithEvents rbM2M As System.Windows.Forms.RadioButton
    Friend WithEvents rbScrip As System.Windows.Forms.RadioButton
    Friend WithEvents rbLedger As System.Windows.Forms.RadioButton
    Friend WithEvents GroupBox1 As System.Windows.Forms.GroupBox
    Friend WithEvents chkShowAll As System.Windows.Forms.CheckBox
    Friend WithEvents lblCLCD As System.Windows.Forms.Label
    Friend WithEvents btnGetData As System.Windows.Forms.Button
    Friend WithEvents xtbClientCd As System.Windows.Forms.TextBox
    Friend WithEvents xtbDebit As System.Windows.Forms.TextBox
    Friend WithEvents lblRange As System.Windows.Forms.Label
    Friend WithEvents lblDebit As System.Windows.Forms.Label
    Friend WithEvents cmbDate2 As System.Windows.Forms.ComboBox
    Friend WithEvents cmbDate1 As System.Windows.Forms.ComboBox
    Friend WithEvents chkScripwise As System.Windows.Forms.CheckBox
    Friend WithEvents chkClientWise As System.Windows.Forms.CheckBox
    Friend WithEvents xtbPerc As DevExpress.XtraEditors.TextEdit
    Friend WithEvents cmbGroup2 As DevExpress.XtraEditors.ComboBoxEdit
    Friend WithEvents cmbGroup1 As DevExpress.XtraEditors.ComboBoxEdit
    Friend WithEvents GroupBox3 As System.Windows.Forms.GroupBox
    Friend WithEvents spltrCombinedClPosn As System.Windows.Forms.SplitContainer
    Friend WithEvents GroupBox2 As System.Windows.Forms.GroupBox
    Friend WithEvents LabelControl1 As DevExpress.XtraEditors.LabelControl
    Friend WithEvents ADD As DevExpress.XtraEditors.SimpleButton
    Friend WithEvents cmnuNFNOTerminalwiseCl As System.Windows.Forms.ToolStripMenuItem
    Friend WithEvents cmnuNCashTerminalwiseCl As System.Windows.Forms.ToolStripMenuItem
    Friend WithEvents cmnuBCashTerminalwiseCl As System.Windows.Forms.ToolStripMenuItem
    Friend WithEvents cmnuCLIntraFNOQty As System.Windows.Forms.ToolStripMenuItem
    Friend WithEvents cmnuCLIntraNCashQty As System.Windows.Forms.ToolStripMenuItem
    Friend WithEvents cmnuCLIntraBCashQty As System.Windows.Forms.ToolStripMenuItem
    Friend WithEvents cmnuScripClMargin As System.Windows.Forms.ToolStripMenuItem
    Friend WithEvents cmnuFnoM2MDetail As System.Windows.Forms.ToolStripMenuItem
    Friend WithEvents cmnuTradeDetails As System.Windows.Forms.ToolStripMenuItem
    Friend WithEvents cmnuRiskMonitoring As System.Windows.Forms.ToolStripMenuItem
    Friend WithEvents cmnuCLPosnIntFNO As System.Windows.Forms.ToolStripMenuItem
    Friend WithEvents cmnuCPosnCashSegWise As System.Windows.Forms.ToolStripMenuItem
    Friend WithEvents cmnuCLPosnIntCash As System.Windows.Forms.ToolStripMenuItem
    Friend WithEvents cmnuCLIntCombined As System.Windows.Forms.ToolStripMenuItem
    Friend WithEvents cmnuCLPosnFNO As System.Windows.Forms.ToolStripMenuItem
    Friend WithEvents cmnuCLPosnCash As System.Windows.Forms.ToolStripMenuItem
    Friend WithEvents cmnuCLPosnWithBOD As System.Windows.Forms.ToolStripMenuItem
    Friend WithEvents cmnuCreateMaalFodoFile As System.Windows.Forms.ToolStripMenuItem
    Friend WithEvents tlpSeparator1 As System.Windows.Forms.ToolStripSeparator
    Friend WithEvents cmnuAddCol As System.Windows.Forms.ToolStripMenuItem
    Friend WithEvents cmnuVerticalView As System.Windows.Forms.ToolStripMenuItem
    Friend WithEvents mnuSaveCSV As System.Windows.Forms.ToolStripMenuItem
    Friend WithEvents mnuSaveExcel As System.Windows.Forms.ToolStripMenuItem
    Friend WithEvents cmnuSaveAs As System.Windows.Forms.ToolStripMenuItem
    Friend WithEvents cmnuLUnhide As System.Windows.Forms.ToolStripMenuItem
    Friend WithEvents cmnuLHide As System.Windows.Forms.ToolStripMenuItem
    Friend WithEvents cmnuLGridSettings As System.Windows.Forms.ToolStripMenuItem
    Friend WithEvents cmnuRefresh As System.Windows.Forms.ToolStripMenuItem
    ''' <summary>
    ''' These ToolStripMenuItem fields and the menu strip are separate fields, so an item appears in
    ''' this strip only if designer code adds it to the strip's Items collection.
    ''' </summary>
    Friend WithEvents cmnuDevXReport As System.Windows.Forms.ContextMenuStrip
    Friend WithEvents cmnuClWiseBSECashTrades As System.Windows.Forms.ToolStripMenuItem
    Friend WithEvents Lbl1 As System.Windows.Forms.Label
    Friend WithEvents Lbl2 As System.Windows.Forms.Label
    Friend WithEvents Txt1 As System.Windows.Forms.TextBox
    Friend WithEvents Txt2 As System.Windows.Forms.TextBox
    Friend WithEvents Lbl3 As System.Windows.Forms.Label
    Friend WithEvents Lbl4 As System.Windows.Forms.Label
    Friend WithEvents Lbl6 As System.Windows.Forms.Label
    Friend WithEvents Txb3 As System.Windows.Forms.TextBox
    Friend WithEvents lbl7 As System.Windows.Forms.Label
    Friend WithEvents Label1 As System.Windows.Forms.Label
    ''' <summary>
    ''' RaiseEvent in Visual Basic does nothing when no handler is attached, so the form can raise
    ''' this event whether or not a listener has subscribed. The handler signature comes from the
    ''' UpdLineCountEventHandler delegate.
    ''' </summary>
    Public Event UpdLineCount As UpdLineCountEventHandler
    ''' <summary>
    ''' A System.Timers.Timer raises Elapsed on a thread-pool thread unless its SynchronizingObject
    ''' is set. Handlers that touch controls must then marshal through Invoke or BeginInvoke, or
    ''' they risk cross-thread exceptions.
    ''' </summary>
    Friend WithEvents MyTimer As System.Timers.Timer

    ''' <summary>
    ''' An enum field starts at its zero-valued member until it is assigned. Code that branches on
    ''' the view type therefore sees that member if it runs before the field is set.
    ''' </summary>
    Private m_ReportView As mdlStructures.eReportViewType

    ''' <summary>
    ''' Dim at class level declares a Private field. These tables are Nothing until assigned, so any
    ''' access before a load fills them throws a NullReferenceException.
    ''' </summary>
    Dim dt As DataTable
    Dim dt1 As DataTable
    Private m_sTitle As String

    ''' <summary>
    ''' A Double starts at 0, so any total built up here starts from zero unless the field is reset
    ''' or assigned first.
    ''' </summary>
    Private TotalUnit As Double
    Private m_sSeg As String

    ''' <summary>
    ''' This flag is Public and starts False, so outside code can switch timer-driven refresh on or
    ''' off by setting it directly.
    ''' </summary>
    Public bTimerRefresh As Boolean
    ''' <summary>
    ''' A Date starts at Date.MinValue, so any elapsed time measured from it before assignment comes
    ''' out very large.
    ''' </summary>
    Private m_TimeInterval As Date
    Private m_TimeInterval1 As Date
    ''' <summary>
    ''' This flag is Public and starts False. Any gate that checks it blocks requests until some
    ''' code sets it True.
    ''' </summary>
    Public g_bCanReq4Data As Boolean
    Private m_bRefresh As Boolean
    ''' <summary>
    ''' These timers are Public and not declared WithEvents, so their Elapsed handlers must be
    ''' attached with AddHandler. Without SynchronizingObject, Elapsed fires on a thread-pool
    ''' thread, the same as MyTimer.
    ''' </summary>
    Public g_Timer As System.Timers.Timer
    Public g_TimerAutoSave As System.Timers.Timer

    ''' <summary>
    ''' These three Public flags start False and can be set from outside the form, so both this form
    ''' and its callers may read or change them.
    ''' </summary>
    Public m_bChangeColorAlert1 As Boolean
    Public m_bChangeColorAlert2 As Boolean
    Public m_bChangeColorAlert3 As Boolean
    ''' <summary>
    ''' This table is Public and can be replaced from outside the form. A DataTable supports
    ''' concurrent reads only, so writes made from a timer's Elapsed thread while the UI reads the
    ''' table need synchronization.
    ''' </summary>
    Public m_dt As DataTable

    ''' <summary>
    ''' Both flags are Private and start False, so auto-refresh and auto-save stay off until form
    ''' code sets them.
    ''' </summary>
    Private m_bEnableAutoRefresh As Boolean
    Private m_bEnableAutoSave As Boolean

    ''' <summary>
    ''' These key strings are Private and Nothing until form code assigns them. Any lookup or
    ''' concatenation done before assignment works with Nothing, not with a key name.
    ''' </summary>
    Dim regKeyFnoM2MSummaryVNew As String
    Dim regKeyFnoM2MSummaryVNewDetails As String
    Dim regKeyPledgeReportIII As String
    Dim regKeyPledgeReportIIIDetails As String
    Dim regKeyAgeingReport As String
    Dim regKeyUnPledgeReportI As String
    Dim regKeyBSESXM2MSummary As String
    Dim regKeyBSESXM2MSummaryDetails As String
    Dim regKeyCircuitObservation2 As String
    Dim regkeyReport3 As String
    Dim regkeyReport3Details As String
    Dim regkeyTenderMarginMCX As String
    Dim regkeyTenderMarginMCXDetails As String
    Dim regkeyCashMarginDualReport As String
    Dim regkeyCashMarginDualReportDetails As String
    Dim regkeyIssuedCapitalDualReport As String
    Dim regkeyIssuedCapitalDualDetailsReport As String
    Dim regkeyClientWiseScripWiseLongShort As String
    Dim regkeyClientWiseScripWiseLongShortDetails As String
    Dim regkeyScripWisePhysicalDeliveryReport As String
    Dim regkeyScripWisePhysicalDeliveryReportDetails As String
    Dim regkeyCASHNONCASHREPORT As String
    Dim regkeyCASHNONCASHREPORTDETAILS As String
    Dim regkeyPaytmOnlineRiskReport As String
    Dim regkeyPaytmOnlineRiskReportDetails As String
    Dim regkeyCombinePeakMgnReport As String
    Dim regkeyCombinePeakMgnReportDetails As String
    Dim regkeyLongShortRollOverReport As String
    Dim regkeyLongShortRollOverReportDetails As String
    Dim dt2 As DataTable
    ''' <summary>
    ''' This Public Integer starts at 0 and can be set by callers before or after the form loads.
    ''' </summary>
    Public venstr As Integer
    ''' <summary>
    ''' DevExpress repository items are in-place editors that grid columns reference. One item can
    ''' serve every cell of a column, so changing its properties affects all of those cells.
    ''' Declaring them WithEvents lets ButtonClick handlers be bound with Handles clauses.
    ''' </summary>
    Friend WithEvents repButtonsmsen As DevExpress.XtraEditors.Repository.RepositoryItemButtonEdit
    Friend WithEvents repButtonsmsdis As DevExpress.XtraEditors.Repository.RepositoryItemButtonEdit
    Friend WithEvents repButtonsqen As DevExpress.XtraEditors.Repository.RepositoryItemButtonEdit
    Friend WithEvents repButtonsqdis As DevExpress.XtraEditors.Repository.RepositoryItemButtonEdit
    ''' <summary>
    ''' Repository check editors work like the button editors above: one shared instance renders and
    ''' edits every cell of the columns that use it.
    ''' </summary>
    Friend WithEvents repchksqen As DevExpress.XtraEditors.Repository.RepositoryItemCheckEdit
    Friend WithEvents repchksqdis As DevExpress.XtraEditors.Repository.RepositoryItemCheckEdit

    ''' <summary>
    ''' The filter string is Nothing until assigned. Code that appends to it or passes it on as a
    ''' row filter must allow for that starting value.
    ''' </summary>
    Private filter As String

    ''' <summary>
    ''' These key strings follow the same rule as the earlier group: Private, and Nothing until
    ''' assigned.
    ''' </summary>
    Dim regKeydgcx As String
    Dim regKeydgcxdetails As String
    Dim regKeydorlalixlower As String
    Dim regKeydorlalixupper As String
    Dim regKeyRaldavelNBFCReportUpper As String
    Dim regKeyRaldavelNBFCReportLower As String

    Dim regKeyPMLAUpper As String
    Dim regKeyPMLALower As String

    ''' <summary>
    ''' The caller-grid name is Nothing until set, so menu code that checks it must allow for the
    ''' case where no grid has been recorded yet.
    ''' </summary>
    Private sCallerGridforMenu As String
    Private sPath As String
    ''' <summary>
    ''' MouseRow starts at 0, which is also a valid first row index. Until it is set, the default
    ''' cannot be told apart from a real click on the first row.
    ''' </summary>
    Private MouseRow As Integer
End Class
End Namespace
