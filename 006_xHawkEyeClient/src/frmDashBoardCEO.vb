' Declares the pieces of a Windows Forms form: FlexGrid grids, tab controls and their tab pages,
' group boxes, labels, a context menu strip and menu items, plus a few private state fields and
' string constants. All controls are Friend WithEvents fields, so methods in any part of the
' partial class can bind to their events with Handles clauses. Because the class is Partial, these
' members are shared by every part of frmDashBoardCEO. Nothing in these declarations runs on its
' own; the fields only hold references and values for the rest of the class.
Imports System.Data.SqlClient
Imports System.Math
Imports PointerStructures.ClsLoginStruct
Imports xHawkEyeStructures.Constants
Imports ClassLibrary.clsMain
Imports C1.Win.C1FlexGrid
Imports xHawkEyeStructures.DataTableStructures
Imports xHawkEyeStructures.DataViewStructures
Imports xHawkEyeStructures.Enumerations
Namespace xHawkEyeClient
<Global.Microsoft.VisualBasic.CompilerServices.DesignerGenerated()> _
Partial Public Class frmDashBoardCEO
    Inherits System.Windows.Forms.Form

    'Required by the Windows Form Designer
    Private components As System.ComponentModel.IContainer

    ''' <summary>
    ''' Grid fields use the C1FlexGrid type from the C1.Win.C1FlexGrid namespace imported above;
    ''' because they are declared WithEvents, their cell, mouse and selection events can be handled
    ''' by Handles clauses anywhere in the class.
    ''' </summary>
    Friend WithEvents c1fgActTraders As C1.Win.C1FlexGrid.C1FlexGrid
    ''' <summary>
    ''' Declaration order of the TabPage fields does not decide which TabControl owns a page or the
    ''' order its tabs appear in; that is fixed only when a page is added to a control's TabPages
    ''' collection.
    ''' </summary>
    Friend WithEvents tbcTopScrips As System.Windows.Forms.TabControl
    Friend WithEvents tbpgTopScripNC As System.Windows.Forms.TabPage
    Friend WithEvents tbpgTopScripBC As System.Windows.Forms.TabPage
    Friend WithEvents tbpgTopScripNF As System.Windows.Forms.TabPage
    Friend WithEvents tbcTopM2MSeg As System.Windows.Forms.TabControl
    Friend WithEvents tbpgM2MOverallPft As System.Windows.Forms.TabPage
    Friend WithEvents tbpgM2MNCPft As System.Windows.Forms.TabPage
    Friend WithEvents tbpgM2MBCPft As System.Windows.Forms.TabPage
    Friend WithEvents tbpgM2MNFPft As System.Windows.Forms.TabPage
    Friend WithEvents tbcTopM2M As System.Windows.Forms.TabControl
    Friend WithEvents tbpgTopM2MPft As System.Windows.Forms.TabPage
    Friend WithEvents tbpgTopM2MLs As System.Windows.Forms.TabPage
    Friend WithEvents c1fgM2M As C1.Win.C1FlexGrid.C1FlexGrid
    Friend WithEvents tbcTopMgn As System.Windows.Forms.TabControl
    Friend WithEvents tbpgMgnNF As System.Windows.Forms.TabPage
    Friend WithEvents c1fgMgn As C1.Win.C1FlexGrid.C1FlexGrid
    Friend WithEvents lblCurrentExpoVal As System.Windows.Forms.Label
    Friend WithEvents lblCurrentSpanVal As System.Windows.Forms.Label
    Friend WithEvents grpActTraders As System.Windows.Forms.GroupBox
    Friend WithEvents grpSegWise As System.Windows.Forms.GroupBox
    Friend WithEvents grpTopScrips As System.Windows.Forms.GroupBox
    Friend WithEvents grpScripWise As System.Windows.Forms.GroupBox
    Friend WithEvents grpClientWise As System.Windows.Forms.GroupBox
    Friend WithEvents grpTopM2M As System.Windows.Forms.GroupBox
    Friend WithEvents grpSpanExpo As System.Windows.Forms.GroupBox
    Friend WithEvents lblCurrentSpan As System.Windows.Forms.Label
    Friend WithEvents lblCurrentExposure As System.Windows.Forms.Label
    Friend WithEvents grpSpanExpoScripWise As System.Windows.Forms.GroupBox
    Friend WithEvents tbcSpanExpoScripWise As System.Windows.Forms.TabControl
    Friend WithEvents tbpgSpanExpoSW As System.Windows.Forms.TabPage
    Friend WithEvents grpM2MGrpWise As System.Windows.Forms.GroupBox
    Friend WithEvents tbcM2MGrpWise As System.Windows.Forms.TabControl
    Friend WithEvents tbpgM2MGrpWisePft As System.Windows.Forms.TabPage
    Friend WithEvents tbpgM2MGrpWiseLs As System.Windows.Forms.TabPage
    Friend WithEvents c1fgM2MGrpWise As C1.Win.C1FlexGrid.C1FlexGrid
    ''' <summary>
    ''' A ContextMenuStrip appears only when it is assigned to a control's ContextMenuStrip property
    ''' or shown explicitly; each ToolStripMenuItem field declared WithEvents can raise Click events
    ''' for the class to handle.
    ''' </summary>
    Friend WithEvents cmnuCDashBrd As System.Windows.Forms.ContextMenuStrip
    Friend WithEvents cmnuRefresh As System.Windows.Forms.ToolStripMenuItem
    Friend WithEvents lblInitSpan As System.Windows.Forms.Label
    Friend WithEvents lblInitExpo As System.Windows.Forms.Label
    Friend WithEvents lblProvExpoVal As System.Windows.Forms.Label
    Friend WithEvents lblProvSpanVal As System.Windows.Forms.Label
    Friend WithEvents grpPositn As System.Windows.Forms.GroupBox
    Friend WithEvents c1fgMktPostn As C1.Win.C1FlexGrid.C1FlexGrid
    Friend WithEvents grpPosLot As System.Windows.Forms.GroupBox
    Friend WithEvents tbcPosLot As System.Windows.Forms.TabControl
    Friend WithEvents tbpgPosLotLng As System.Windows.Forms.TabPage
    Friend WithEvents tbcPosLotOpt As System.Windows.Forms.TabControl
    Friend WithEvents tbpgPLLongFut As System.Windows.Forms.TabPage
    Friend WithEvents c1fgPosLot As C1.Win.C1FlexGrid.C1FlexGrid
    Friend WithEvents tbpgPLLongOptCall As System.Windows.Forms.TabPage
    Friend WithEvents tbpgPLLongNet As System.Windows.Forms.TabPage
    Friend WithEvents tbpgPosLotShrt As System.Windows.Forms.TabPage
    Friend WithEvents grpPosLotCW As System.Windows.Forms.GroupBox
    Friend WithEvents tbcPosLotCW As System.Windows.Forms.TabControl
    Friend WithEvents tbpgPosLotLongCW As System.Windows.Forms.TabPage
    Friend WithEvents tbcPosLotOptCW As System.Windows.Forms.TabControl
    Friend WithEvents tbpgPLLongFutCW As System.Windows.Forms.TabPage
    Friend WithEvents c1fgPosLotCW As C1.Win.C1FlexGrid.C1FlexGrid
    Friend WithEvents tbpgPLLongOptCallCW As System.Windows.Forms.TabPage
    Friend WithEvents tbpgPLLongNetCW As System.Windows.Forms.TabPage
    Friend WithEvents tbpgPosLotShortCW As System.Windows.Forms.TabPage
    Friend WithEvents lblBaseCapVal As System.Windows.Forms.Label
    Friend WithEvents lblBaseCap As System.Windows.Forms.Label
    Friend WithEvents grpTO As System.Windows.Forms.GroupBox
    Friend WithEvents c1fgTO As C1.Win.C1FlexGrid.C1FlexGrid
    Friend WithEvents c1fgTopScrips As C1.Win.C1FlexGrid.C1FlexGrid
    Friend WithEvents grpTotals As System.Windows.Forms.GroupBox
    Friend WithEvents cmnuScripClMargin As System.Windows.Forms.ToolStripMenuItem
    Friend WithEvents c1fgSpanExpoScripWise As C1.Win.C1FlexGrid.C1FlexGrid
    Friend WithEvents cmnuBCashClWiseTerminal As System.Windows.Forms.ToolStripMenuItem
    Friend WithEvents cmnuNCashClWiseTerminal As System.Windows.Forms.ToolStripMenuItem
    Friend WithEvents cmnuNFNOClWiseTerminal As System.Windows.Forms.ToolStripMenuItem
    Friend WithEvents cmnuCBODPosn As System.Windows.Forms.ToolStripMenuItem
    Friend WithEvents cmnuCBODCashPosn As System.Windows.Forms.ToolStripMenuItem
    Friend WithEvents cmnuCBODFnoPosn As System.Windows.Forms.ToolStripMenuItem
    Friend WithEvents cmnuClientPosn As System.Windows.Forms.ToolStripMenuItem
    Friend WithEvents cmnuCPosnCash As System.Windows.Forms.ToolStripMenuItem
    Friend WithEvents cmnuCPosnCashSegWise As System.Windows.Forms.ToolStripMenuItem
    Friend WithEvents cmnuCPosnFNO As System.Windows.Forms.ToolStripMenuItem
    Friend WithEvents cmnuScripWiseBCashQty As System.Windows.Forms.ToolStripMenuItem
    Friend WithEvents cmnuScripWiseNCashQty As System.Windows.Forms.ToolStripMenuItem
    Friend WithEvents cmnuScripWiseFNOQty As System.Windows.Forms.ToolStripMenuItem
    Friend WithEvents mnuTBSECashTO As System.Windows.Forms.ToolStripMenuItem
    Friend WithEvents mnuTNSECashTO As System.Windows.Forms.ToolStripMenuItem
    Friend WithEvents mnuTNSEFNOTO As System.Windows.Forms.ToolStripMenuItem
    Friend WithEvents mnuOverallCashTO As System.Windows.Forms.ToolStripMenuItem
    Friend WithEvents grpLSRatio As GroupBox
    Friend WithEvents lblLng As Label
    Friend WithEvents lblLngVal As Label
    Friend WithEvents lblLSRatio As Label
    Friend WithEvents lblShrt As Label
    Friend WithEvents lblLSRatioVal As Label
    Friend WithEvents Label1 As Label
    Friend WithEvents Label2 As Label
    Friend WithEvents Label3 As Label
    Friend WithEvents grpTO_OtherSeg As GroupBox
    Friend WithEvents c1fgTO_OtherSeg As C1.Win.C1FlexGrid.C1FlexGrid
    Friend WithEvents gbM2M As GroupBox
    Friend WithEvents Label4 As Label
    Friend WithEvents lblFNOM2M As Label
    Friend WithEvents lblFNOM2MVal As Label
    Friend WithEvents TabPage1 As TabPage
    Friend WithEvents TabPage2 As TabPage
    Friend WithEvents TabPage3 As TabPage
    Friend WithEvents tbpgPLLongOptPut As TabPage
    Friend WithEvents tbpgPLLongOptPutCW As TabPage
    Friend WithEvents lblPercent As Label

    ''' <summary>
    ''' An Integer field starts at 0 until it is assigned, so reading it before any assignment gives
    ''' 0, which cannot be told apart from a real row index of 0.
    ''' </summary>
    Private m_iMouseRow As Integer
    ''' <summary>
    ''' A String field starts as Nothing, not an empty string; calling an instance method such as
    ''' Trim on it before assignment throws NullReferenceException, even though VB's = operator
    ''' treats Nothing and "" as equal.
    ''' </summary>
    Private m_sClientCode As String

    ''' <summary>
    ''' Class-level Const declarations without an access modifier default to Private, so these
    ''' strings are visible only inside frmDashBoardCEO, across all of its partial parts.
    ''' </summary>
    Const cSegment As String = "Segment"
    Const cTurnOverCr As String = "TurnOver"
    Const cTrades As String = "Trades"
    Const cNoOfClients As String = "Clients"

    Const cScripName As String = "Scrip"
    ''' <summary>
    ''' cTurnover ("Turnover") and cTurnOverCr ("TurnOver") differ only in letter case, so a
    ''' case-sensitive (ordinal) comparison treats them as different strings, while a
    ''' case-insensitive one treats them as the same.
    ''' </summary>
    Const cTurnover As String = "Turnover"
    Const cClientCode As String = "Clientcode"
    Const cAmt As String = "Amount"
    Const cSpan As String = "Span"
    Const cExposure As String = "Exposure"
    Const cBranchcode As String = "BranchID"
    Const cBranchName As String = "Branch Name"
    Const cPosition As String = "Position(%)"
    Const cTerminal As String = "Terminal"

    Const cLongOrBuy As String = "Long"
    Const cShortOrSell As String = "Short"

    Const cTotalMgn As String = "TotalMgn"
    ''' <summary>
    ''' Dim at class level also declares a Private field; like m_sClientCode, it starts as Nothing
    ''' until assigned.
    ''' </summary>
    Dim m_sTitle As String
    ''' <summary>
    ''' Typed as Object, so a reference of any type can be stored here; reaching that object's own
    ''' members needs a cast to its concrete type, or late binding when Option Strict is off.
    ''' </summary>
    Private m_objMenuSource As Object
End Class
End Namespace
