' Declares the designer-side state of the frmSummary form: the context-menu items and two
' checkboxes it wires for events, plus the private and public fields the rest of the form keeps
' between calls. Dispose releases the designer component container before handing off to the base
' Form disposal. The fields hold grid settings, tree-navigation state, login and title strings, a
' timer and the values that go with it, and scroll and column positions.
Imports xHawkEyeStructures.mdlStructures
Imports xHawkEyeClient.mdltransferservice
Imports System.Data.SqlClient
Imports System.Threading
Imports System.Runtime.InteropServices
Imports System.ComponentModel


Namespace xHawkEyeClient
<Global.Microsoft.VisualBasic.CompilerServices.DesignerGenerated()> _
Partial Public Class frmSummary
    Inherits System.Windows.Forms.Form

    'Form overrides dispose to clean up the component list.
    <System.Diagnostics.DebuggerNonUserCode()> _
    Protected Overrides Sub Dispose(ByVal disposing As Boolean)
        ' Components are released only on an explicit dispose (disposing is True), not during
        ' finalization, and only if the container was ever created.
        If disposing AndAlso components IsNot Nothing Then
            components.Dispose()
        End If
        ' The base call runs on every path, so the form's own handle and controls are released
        ' even when there is no container.
        MyBase.Dispose(disposing)
    End Sub

    'Required by the Windows Form Designer
    Private components As System.ComponentModel.IContainer

    ''' <summary>
    ''' WithEvents lets handlers declared with Handles clauses attach automatically whenever a new
    ''' menu item is assigned to the field.
    ''' </summary>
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
    Friend WithEvents cmnuCombinedClientPosition As System.Windows.Forms.ToolStripMenuItem
    Friend WithEvents cmnu_Commodity_CombScripWiseQty As System.Windows.Forms.ToolStripMenuItem
    Friend WithEvents cmnuICEXClWiseTrades As System.Windows.Forms.ToolStripMenuItem
    Friend WithEvents cmnuICEXClPosnBOD As System.Windows.Forms.ToolStripMenuItem
    Friend WithEvents cmnuICEXClWiseTerminal As System.Windows.Forms.ToolStripMenuItem
    ''' <summary>
    ''' These two checkboxes are also WithEvents, so their events can be handled the same way as the
    ''' menu items.
    ''' </summary>
    Friend WithEvents chkNSECurr As System.Windows.Forms.CheckBox
    Friend WithEvents chkMCXCurr As System.Windows.Forms.CheckBox

    Private m_objGridSetting As GridSettings.clsGridSettings
    Private m_objGridSMSReportSetting As GridSettings.clsGridSettings
    Private g_ParentNode As TreeNode
    ''' <summary>
    ''' An untyped ArrayList, so elements are stored as Object and must be cast back when they are
    ''' read.
    ''' </summary>
    Private m_alTreeNodeSeach As ArrayList
    Private m_Eth As Integer
    Private m_SelectedNode As String
    Private m_AllEntities() As String
    Private m_alClickedNode As ArrayList
    Private m_PrevEntityID As String
    Private m_PrevEth As Integer
    Private m_sTitle As String
    Private m_LoginID As String
    Private m_TimeInterval As Date
    ''' <summary>
    ''' Public fields can be read and set from outside the form.
    ''' </summary>
    Public g_bCanReq4Data As Boolean
    ''' <summary>
    ''' A System.Timers.Timer raises Elapsed on a thread-pool thread, so any handler that touches
    ''' controls must marshal the call back to the UI thread.
    ''' </summary>
    Public g_Timer As System.Timers.Timer
    Public g_TimePeriod As Long
    Private m_iCurrCol As Integer
    Private m_iColPos As Integer
    Private sMenuRights As String

    Private m_ScrollPosn As System.Drawing.Point
    ''' <summary>
    ''' This private flag is stored separately from the public g_bCanReq4Data, so setting one does
    ''' not change the other.
    ''' </summary>
    Private m_bCanReq4Data As Boolean
    Private m_bEnableAutoRefresh As Boolean
    Private sCallerGridforMenu As String
End Class
End Namespace
