' Declares the controls and state of a Windows Forms client snapshot screen. It has a tab control
' whose pages each pair with a C1FlexGrid, group boxes of caption and value labels, two context
' menus and several buttons. It also holds numeric and string fields, two public events and a
' Dispose override. Controls are WithEvents fields, so handlers declared with Handles clauses
' attach to whatever instance each field holds. Dispose releases the components container before
' letting the base form dispose itself.
Imports System.Data.SqlClient
Imports xHawkEyeClient.clsTotalMTM
Imports Microsoft.Office.Interop
Imports xHawkEyeClient.mdlCommon
Imports xHawkEyeClient.GridSettings
Imports xHawkeyeClientUtil
Imports xHawkEyeClient.clsCommodity
Imports xHawkEyeClient.clsEquity
Imports xHawkEyeClient.clsManager
Imports xHawkEyeClient.clsFentelorFinance
Imports C1.Win.C1FlexGrid

Namespace xHawkEyeClient
<Global.Microsoft.VisualBasic.CompilerServices.DesignerGenerated()> _
Partial Public Class frmClientsSnapShot
    Inherits System.Windows.Forms.Form

    ''' <summary>
    ''' Container released by Dispose; it stays Nothing unless something assigns it, which is why
    ''' Dispose checks it first.
    ''' </summary>
    Private components As System.ComponentModel.IContainer

    ''' <summary>
    ''' Assigning a new instance to any WithEvents field detaches Handles-based handlers from the
    ''' old object and attaches them to the new one.
    ''' </summary>
    Friend WithEvents grpTradesTO As System.Windows.Forms.GroupBox
    Friend WithEvents lblNCDEXTrades As System.Windows.Forms.Label
    Friend WithEvents lblNCDEX As System.Windows.Forms.Label
    Friend WithEvents lblMCX As System.Windows.Forms.Label
    Friend WithEvents lblFNO As System.Windows.Forms.Label
    Friend WithEvents lblNSETrades As System.Windows.Forms.Label
    Friend WithEvents lblFNOTrades As System.Windows.Forms.Label
    Friend WithEvents lblBSETrades As System.Windows.Forms.Label
    Friend WithEvents lblMCXTrades As System.Windows.Forms.Label
    Friend WithEvents lblBSE As System.Windows.Forms.Label
    Friend WithEvents lblNse As System.Windows.Forms.Label
    Friend WithEvents grpTotals As System.Windows.Forms.GroupBox
    Friend WithEvents lblCurrExpo As System.Windows.Forms.Label
    Friend WithEvents lblCurrSpan As System.Windows.Forms.Label
    Friend WithEvents lblInitExpoVal As System.Windows.Forms.Label
    Friend WithEvents lblCurrSpanVal As System.Windows.Forms.Label
    Friend WithEvents lblInitSpanVal As System.Windows.Forms.Label
    Friend WithEvents lblCurrExpoVal As System.Windows.Forms.Label
    Friend WithEvents lblInitSpan As System.Windows.Forms.Label
    Friend WithEvents lblInitExpo As System.Windows.Forms.Label
    Friend WithEvents lblClientCode As System.Windows.Forms.Label
    ''' <summary>
    ''' Declared with a type from another assembly, xtb.xtb, rather than a standard TextBox.
    ''' </summary>
    Friend WithEvents xtbClientCode As xtb.xtb
    Friend WithEvents lblRiskPerC As System.Windows.Forms.Label
    Friend WithEvents pnlStrip As System.Windows.Forms.Panel
    Friend WithEvents lblHierarchy As System.Windows.Forms.Label
    Friend WithEvents lblPersonalDetails As System.Windows.Forms.Label
    Friend WithEvents c1fgHoldingPerC As C1.Win.C1FlexGrid.C1FlexGrid
    Friend WithEvents c1fgClPersonalDetails As C1.Win.C1FlexGrid.C1FlexGrid
    Friend WithEvents lblHoldingPercent As System.Windows.Forms.Label
    Friend WithEvents c1fgLedgerBalances As C1.Win.C1FlexGrid.C1FlexGrid
    Friend WithEvents lblLedgerBalances As System.Windows.Forms.Label
    ''' <summary>
    ''' Each tab page declared below is paired with its own C1FlexGrid field, for example tbpgRTCash
    ''' with c1fgRTCash.
    ''' </summary>
    Friend WithEvents tbcClientPosn As System.Windows.Forms.TabControl
    Friend WithEvents tbpgHoldnPosn As System.Windows.Forms.TabPage
    Friend WithEvents tbpgRTCash As System.Windows.Forms.TabPage
    Friend WithEvents tbpgRTFNO As System.Windows.Forms.TabPage
    Friend WithEvents tbpgRTMCX As System.Windows.Forms.TabPage
    Friend WithEvents tbpgRTNCDEX As System.Windows.Forms.TabPage
    Friend WithEvents tbpgTrades As System.Windows.Forms.TabPage
    Friend WithEvents tbpgClientDetails As System.Windows.Forms.TabPage
    Friend WithEvents lblPercent As System.Windows.Forms.Label
    Friend WithEvents c1fgHoldingPosn As C1.Win.C1FlexGrid.C1FlexGrid
    Friend WithEvents c1fgRTCash As C1.Win.C1FlexGrid.C1FlexGrid
    Friend WithEvents c1fgTrades As C1.Win.C1FlexGrid.C1FlexGrid
    Friend WithEvents c1fgRTNCDEX As C1.Win.C1FlexGrid.C1FlexGrid
    Friend WithEvents c1fgRTMCX As C1.Win.C1FlexGrid.C1FlexGrid
    Friend WithEvents c1fgRTFNO As C1.Win.C1FlexGrid.C1FlexGrid
    Friend WithEvents c1fgClientDetails As C1.Win.C1FlexGrid.C1FlexGrid
    ''' <summary>
    ''' Two context menus are declared, cmnuCRISP with refresh, grid-setting and save-as items and
    ''' cmnuCRISP1 with a single item.
    ''' </summary>
    Friend WithEvents cmnuCRISP As System.Windows.Forms.ContextMenuStrip
    Friend WithEvents cmnuRefresh As System.Windows.Forms.ToolStripMenuItem
    Friend WithEvents cmnuGridSettings As System.Windows.Forms.ToolStripMenuItem
    Friend WithEvents cmnu_Grd_HideCols As System.Windows.Forms.ToolStripMenuItem
    Friend WithEvents cmnu_Grd_UnhideCols As System.Windows.Forms.ToolStripMenuItem
    Friend WithEvents cmnuSaveAs As System.Windows.Forms.ToolStripMenuItem
    Friend WithEvents cmnu_SaveAs_Excel As System.Windows.Forms.ToolStripMenuItem
    Friend WithEvents cmnu_SaveAs_CSV As System.Windows.Forms.ToolStripMenuItem
    Friend WithEvents ttHelp As System.Windows.Forms.ToolTip
    Friend WithEvents grpLimit As System.Windows.Forms.GroupBox
    Friend WithEvents lblManagerVal As System.Windows.Forms.Label
    Friend WithEvents lblCommVal As System.Windows.Forms.Label
    Friend WithEvents lblEquityval As System.Windows.Forms.Label
    Friend WithEvents lblEquity As System.Windows.Forms.Label
    Friend WithEvents lblManager As System.Windows.Forms.Label
    Friend WithEvents lblCommodity As System.Windows.Forms.Label
    Friend WithEvents lblLimitStatus As System.Windows.Forms.Label
    Friend WithEvents btnEQLedDetails As System.Windows.Forms.Button
    Friend WithEvents btnLimitReq As System.Windows.Forms.Button
    ''' <summary>
    ''' The tab pages declared from here on follow the same page-and-grid pairing as the earlier
    ''' ones.
    ''' </summary>
    Friend WithEvents tbpgNadiFinance As System.Windows.Forms.TabPage
    Friend WithEvents c1fgNadiFinance As C1.Win.C1FlexGrid.C1FlexGrid
    Friend WithEvents tbpgNakedSell As System.Windows.Forms.TabPage
    Friend WithEvents c1fgNakedSell As C1.Win.C1FlexGrid.C1FlexGrid
    Friend WithEvents btnCommLedDetails As System.Windows.Forms.Button
    Friend WithEvents cmnuCRISP1 As System.Windows.Forms.ContextMenuStrip
    Friend WithEvents cmnu_MarginDataForFamilyCode As System.Windows.Forms.ToolStripMenuItem
    Friend WithEvents btnNBFCLedDetails As System.Windows.Forms.Button
    Friend WithEvents tbpgNSESX As System.Windows.Forms.TabPage
    Friend WithEvents c1fgRTNSESX As C1.Win.C1FlexGrid.C1FlexGrid
    Friend WithEvents tbpgMCXSX As System.Windows.Forms.TabPage
    Friend WithEvents c1fgRTMCXSX As C1.Win.C1FlexGrid.C1FlexGrid

    Private sBranch As String
    Private dvList As DataView
    Private bflag As Boolean 'If bflag is true then changeStyle function will set the cell back color to transparent andthe forecolor will be set to white
    Private iInd As Integer 'contains the selected row index
    Private iLastSelection As Integer 'indicates the previously selection row in the grid,so that the backcolor and forecolor is resetted
    ''' <summary>
    ''' C1FlexGrid cell styles; they are Nothing until created, so code using them must run after
    ''' they are assigned.
    ''' </summary>
    Private m_PayInStyle As CellStyle
    Private m_PayOutStyle As CellStyle
    ''' <summary>
    ''' Compile-time constants; being Const, they cannot be changed at run time and take no storage
    ''' per form instance.
    ''' </summary>
    Private Const cFactor As Integer = 100
    Private Const cDivedFactor As Integer = 1000
    Private iCurrCol As Integer
    ''' <summary>
    ''' Plain field, not WithEvents, so storing a grid here attaches no Handles-based handlers to
    ''' it.
    ''' </summary>
    Private c1fgSelected As C1FlexGrid
    ''' <summary>
    ''' These Single fields keep about seven significant digits. The margin, net worth and M2M
    ''' fields declared further down use Double.
    ''' </summary>
    Private iGHVbyLTP As Single
    Private iAHVbyLTP As Single
    Private iZHVbyLTP As Single
    Private iTHVbyLTP As Single
    Private iTAHVbyLTP As Single
    Private iTHVbyBOD As Single
    Private iGHVbyBOD As Single
    Private iAHVbyBOD As Single
    Private iZHVbyBOD As Single
    Private iTAHVbyBOD As Single
    Private iNakedSell As Double 'to store the nakeds
    Private iBuyValue As Single
    Private iSellValue As Single
    Private iCurrLedBal As Single
    Private iCheques As Single
    Private iNetWorth As Double
    Private iInitSPANMgn As Double 'to store the initial span
    Private iInitExpMgn As Double 'to store the initial expo
    Private iInitTotalMgn As Double 'to store the initial total margin
    Private iSPANMgn As Double 'to store the current span
    Private iExpMgn As Double 'to store the current expo
    Private iTotalMgn As Double 'to store the current total margin
    Private iCashM2M As Double
    Private iFNOM2M As Double
    Private iAdjLedBal As Double

    ''' <summary>
    ''' String fields start as Nothing, not an empty string, until assigned.
    ''' </summary>
    Private sScripID As String
    Private sScripName As String
    Private sCultShr As String
    Private sGratis As String
    Private sCortAct As String
    Private sPayOutShort As String
    Private sDPCalleren As String
    Private sDPGlobe As String
    Private sAucPend As String
    Private sLastRate As String
    Private sCategory As String
    ''' <summary>
    ''' Array of grid settings objects; it is Nothing until an array is assigned, so indexing it
    ''' before then throws.
    ''' </summary>
    Private m_objGridSetting() As GridSettings.clsGridSettings
    Private m_ReportView As eCSSReportViewType
    Private m_iPreRefreshCol As Integer
    Private m_iPreRefreshRow As Integer
    ''' <summary>
    ''' Point is a structure, so this starts at (0,0) rather than Nothing.
    ''' </summary>
    Private m_ScrollPosn As Point
    ''' <summary>
    ''' Boolean field, False until set.
    ''' </summary>
    Private m_bCanReq4Data As Boolean
    Private m_iCurrRow As Integer
    ''' <summary>
    ''' Another compile-time constant, declared apart from the earlier pair.
    ''' </summary>
    Private Const CMgnDivFactor As Integer = 100000

    Private m_iMouseRow As Integer 'store the last highlited row
    ''' <summary>
    ''' Typed as Object, so members of whatever it holds are reachable only through late binding or
    ''' a cast.
    ''' </summary>
    Private objMenuParent As Object
    Private m_sTitle As String
    Private m_objMenuSource As Object
    ''' <summary>
    ''' Date field; its default is the minimum Date value until assigned.
    ''' </summary>
    Private m_TimeInterval As Date

    ''' <summary>
    ''' Events typed by delegates declared elsewhere; RaiseEvent with no subscribers does nothing.
    ''' </summary>
    Public Event SetHV1 As SetHV1EventHandler
    Public Event UpdateLedBal As UpdateLedBalEventHandler

    ''' <summary>
    ''' The attribute makes the debugger step over this method.
    ''' </summary>
    <System.Diagnostics.DebuggerNonUserCode()> _
    Protected Overrides Sub Dispose(ByVal disposing As Boolean)
        ' disposing is True only on an explicit Dispose call. The components container is released
        ' only then, and only if it was created.
        If disposing AndAlso components IsNot Nothing Then components.Dispose()
        ' The base call always runs, so the form's own resources are released on both the explicit
        ' and the finalizer path.
        MyBase.Dispose(disposing)
    End Sub
End Class
End Namespace
