' Declares the controls and per-window state of a Windows Forms dashboard form: a tree view,
' several C1FlexGrid grids, two WithEvents DevExpress chart controls, a linear gauge with
' twenty-five state indicator components, labels, header lines, a timer, a tooltip and a context
' menu with Excel and CSV save entries. Every control field is Friend WithEvents, so event
' handlers in the class can bind to it through Handles clauses. Private fields below keep colours,
' a selected node, a menu source, a mouse row and a caller-grid name, and constants fix text
' values such as "Segment", "Turnover" and "Long:Short".
Imports C1.Win.C1FlexGrid
Imports System.Math
Imports Microsoft.Office.Interop
Imports DevExpress.Utils.Menu
Imports DevExpress.XtraBars
Imports DevExpress.XtraCharts
Imports System.Drawing
Imports System.Drawing.Color

Namespace xHawkEyeClient
<Global.Microsoft.VisualBasic.CompilerServices.DesignerGenerated()> _
Partial Public Class frmRMDashBoard
    Inherits System.Windows.Forms.Form

    'Required by the Windows Form Designer
    Private components As System.ComponentModel.IContainer

    ''' <summary>
    ''' Being WithEvents, assigning a new instance to any of these fields detaches Handles-clause
    ''' handlers from the old object and attaches them to the new one.
    ''' </summary>
    Friend WithEvents TreeView1 As System.Windows.Forms.TreeView
    ''' <summary>
    ''' Friend rather than Private, so other code in the same assembly can reach these grids
    ''' directly through a form reference.
    ''' </summary>
    Friend WithEvents c1fgTO As C1.Win.C1FlexGrid.C1FlexGrid
    Friend WithEvents Panel1 As System.Windows.Forms.Panel
    Friend WithEvents Label1 As System.Windows.Forms.Label
    Friend WithEvents TextBox1 As System.Windows.Forms.TextBox
    Friend WithEvents searchbtn As System.Windows.Forms.Button
    Friend WithEvents HoldinPosnGrid As C1.Win.C1FlexGrid.C1FlexGrid
    ''' <summary>
    ''' Two chart controls declared for event binding; the third ChartControl field further down is
    ''' not WithEvents and cannot be named in a Handles clause.
    ''' </summary>
    Friend WithEvents ChartCtrlScrip As DevExpress.XtraCharts.ChartControl
    Friend WithEvents ChartCtrlScripClient As DevExpress.XtraCharts.ChartControl
    Friend WithEvents c1fgMgn As C1.Win.C1FlexGrid.C1FlexGrid
    Friend WithEvents Label2 As System.Windows.Forms.Label
    Friend WithEvents lblRefresh As System.Windows.Forms.Label
    Friend WithEvents Label3 As System.Windows.Forms.Label
    ''' <summary>
    ''' A Windows Forms timer raises Tick on the UI thread, so its handler can update these grids
    ''' and labels without marshalling through Invoke.
    ''' </summary>
    Friend WithEvents Timer1 As System.Windows.Forms.Timer
    ''' <summary>
    ''' A single ToolTip component can serve many controls, each given its own text through
    ''' SetToolTip.
    ''' </summary>
    Friend WithEvents ToolTip1 As System.Windows.Forms.ToolTip
    Friend WithEvents BranchSummGrid As C1.Win.C1FlexGrid.C1FlexGrid
    Friend WithEvents TopCrClientsGrid As C1.Win.C1FlexGrid.C1FlexGrid
    Friend WithEvents Label4 As System.Windows.Forms.Label
    Friend WithEvents Label5 As System.Windows.Forms.Label
    Friend WithEvents Label6 As System.Windows.Forms.Label
    Friend WithEvents Panel2 As System.Windows.Forms.Panel
    Friend WithEvents HeaderLine3 As HeaderLine.HeaderLine
    Friend WithEvents Label7 As System.Windows.Forms.Label
    Friend WithEvents HeaderLine1 As HeaderLine.HeaderLine
    Friend WithEvents Label8 As System.Windows.Forms.Label
    Friend WithEvents HeaderLine2 As HeaderLine.HeaderLine
    Friend WithEvents HeaderLine4 As HeaderLine.HeaderLine
    Friend WithEvents HeaderLine5 As HeaderLine.HeaderLine
    Friend WithEvents HeaderLine6 As HeaderLine.HeaderLine
    Friend WithEvents Label9 As System.Windows.Forms.Label
    Friend WithEvents Label10 As System.Windows.Forms.Label
    Friend WithEvents HeaderLine7 As HeaderLine.HeaderLine
    Friend WithEvents Label11 As System.Windows.Forms.Label
    Friend WithEvents Label12 As System.Windows.Forms.Label
    Friend WithEvents Label13 As System.Windows.Forms.Label
    Friend WithEvents Label14 As System.Windows.Forms.Label
    Friend WithEvents Label15 As System.Windows.Forms.Label
    Friend WithEvents Label16 As System.Windows.Forms.Label
    Friend WithEvents Label17 As System.Windows.Forms.Label
    Friend WithEvents Label19 As System.Windows.Forms.Label
    Friend WithEvents Label18 As System.Windows.Forms.Label
    Friend WithEvents PictureBox2 As System.Windows.Forms.PictureBox
    Friend WithEvents PictureBox3 As System.Windows.Forms.PictureBox
    Friend WithEvents Label20 As System.Windows.Forms.Label
    Friend WithEvents BanScripGrid As C1.Win.C1FlexGrid.C1FlexGrid
    Friend WithEvents HeaderLine8 As HeaderLine.HeaderLine
    Friend WithEvents Label21 As System.Windows.Forms.Label
    Friend WithEvents Button1 As System.Windows.Forms.Button
    Friend WithEvents Label22 As System.Windows.Forms.Label
    ''' <summary>
    ''' A ContextMenuStrip can be attached to several controls at once; its SourceControl property
    ''' reports which one opened it.
    ''' </summary>
    Friend WithEvents cmnuEntityDashboard As System.Windows.Forms.ContextMenuStrip
    Friend WithEvents cmnuSaveAs As System.Windows.Forms.ToolStripMenuItem
    ''' <summary>
    ''' Save-as entries; their Click events fire on the UI thread like the other control events.
    ''' </summary>
    Friend WithEvents mnuSaveExcel As System.Windows.Forms.ToolStripMenuItem
    Friend WithEvents mnuSaveCSV As System.Windows.Forms.ToolStripMenuItem
    ''' <summary>
    ''' The gauge control hosts LinearGauge1, which in turn holds the scale, its background layer
    ''' and the state indicator components declared after it.
    ''' </summary>
    Friend WithEvents GaugeControl1 As DevExpress.XtraGauges.Win.GaugeControl
    Friend WithEvents LinearGauge1 As DevExpress.XtraGauges.Win.Gauges.Linear.LinearGauge
    Friend WithEvents LinearScaleBackgroundLayerComponent1 As DevExpress.XtraGauges.Win.Gauges.Linear.LinearScaleBackgroundLayerComponent
    Friend WithEvents LinearScaleComponent1 As DevExpress.XtraGauges.Win.Gauges.Linear.LinearScaleComponent
    ''' <summary>
    ''' Twenty-five state indicator components are declared, numbered 1 through 25, each as a
    ''' separate WithEvents field.
    ''' </summary>
    Friend WithEvents LinearScaleStateIndicatorComponent1 As DevExpress.XtraGauges.Win.Gauges.Linear.LinearScaleStateIndicatorComponent
    Friend WithEvents LinearScaleStateIndicatorComponent2 As DevExpress.XtraGauges.Win.Gauges.Linear.LinearScaleStateIndicatorComponent
    Friend WithEvents LinearScaleStateIndicatorComponent3 As DevExpress.XtraGauges.Win.Gauges.Linear.LinearScaleStateIndicatorComponent
    Friend WithEvents LinearScaleStateIndicatorComponent4 As DevExpress.XtraGauges.Win.Gauges.Linear.LinearScaleStateIndicatorComponent
    Friend WithEvents LinearScaleStateIndicatorComponent5 As DevExpress.XtraGauges.Win.Gauges.Linear.LinearScaleStateIndicatorComponent
    Friend WithEvents LinearScaleStateIndicatorComponent6 As DevExpress.XtraGauges.Win.Gauges.Linear.LinearScaleStateIndicatorComponent
    Friend WithEvents LinearScaleStateIndicatorComponent7 As DevExpress.XtraGauges.Win.Gauges.Linear.LinearScaleStateIndicatorComponent
    Friend WithEvents LinearScaleStateIndicatorComponent8 As DevExpress.XtraGauges.Win.Gauges.Linear.LinearScaleStateIndicatorComponent
    Friend WithEvents LinearScaleStateIndicatorComponent9 As DevExpress.XtraGauges.Win.Gauges.Linear.LinearScaleStateIndicatorComponent
    Friend WithEvents LinearScaleStateIndicatorComponent10 As DevExpress.XtraGauges.Win.Gauges.Linear.LinearScaleStateIndicatorComponent
    Friend WithEvents LinearScaleStateIndicatorComponent11 As DevExpress.XtraGauges.Win.Gauges.Linear.LinearScaleStateIndicatorComponent
    Friend WithEvents LinearScaleStateIndicatorComponent12 As DevExpress.XtraGauges.Win.Gauges.Linear.LinearScaleStateIndicatorComponent
    Friend WithEvents LinearScaleStateIndicatorComponent13 As DevExpress.XtraGauges.Win.Gauges.Linear.LinearScaleStateIndicatorComponent
    Friend WithEvents LinearScaleStateIndicatorComponent14 As DevExpress.XtraGauges.Win.Gauges.Linear.LinearScaleStateIndicatorComponent
    Friend WithEvents LinearScaleStateIndicatorComponent15 As DevExpress.XtraGauges.Win.Gauges.Linear.LinearScaleStateIndicatorComponent
    Friend WithEvents LinearScaleStateIndicatorComponent16 As DevExpress.XtraGauges.Win.Gauges.Linear.LinearScaleStateIndicatorComponent
    Friend WithEvents LinearScaleStateIndicatorComponent17 As DevExpress.XtraGauges.Win.Gauges.Linear.LinearScaleStateIndicatorComponent
    Friend WithEvents LinearScaleStateIndicatorComponent18 As DevExpress.XtraGauges.Win.Gauges.Linear.LinearScaleStateIndicatorComponent
    Friend WithEvents LinearScaleStateIndicatorComponent19 As DevExpress.XtraGauges.Win.Gauges.Linear.LinearScaleStateIndicatorComponent
    Friend WithEvents LinearScaleStateIndicatorComponent20 As DevExpress.XtraGauges.Win.Gauges.Linear.LinearScaleStateIndicatorComponent
    Friend WithEvents LinearScaleStateIndicatorComponent21 As DevExpress.XtraGauges.Win.Gauges.Linear.LinearScaleStateIndicatorComponent
    Friend WithEvents LinearScaleStateIndicatorComponent22 As DevExpress.XtraGauges.Win.Gauges.Linear.LinearScaleStateIndicatorComponent
    Friend WithEvents LinearScaleStateIndicatorComponent23 As DevExpress.XtraGauges.Win.Gauges.Linear.LinearScaleStateIndicatorComponent
    Friend WithEvents LinearScaleStateIndicatorComponent24 As DevExpress.XtraGauges.Win.Gauges.Linear.LinearScaleStateIndicatorComponent
    Friend WithEvents LinearScaleStateIndicatorComponent25 As DevExpress.XtraGauges.Win.Gauges.Linear.LinearScaleStateIndicatorComponent
    Friend WithEvents Panel3 As System.Windows.Forms.Panel

#Region " Vars "
    ''' <summary>
    ''' Public and starting as Nothing, so any code reading it before it is assigned must allow for
    ''' Nothing.
    ''' </summary>
    Public sSegment As String
    ''' <summary>
    ''' Color is a structure, so these fields start as Color.Empty, which has zero alpha and IsEmpty
    ''' set, until assigned.
    ''' </summary>
    Private m_clrColBkColor As System.Drawing.Color
    Private m_clrGridBkColor As System.Drawing.Color
    Private m_clrGridForeColor As System.Drawing.Color
    Private m_clrBorderColor As System.Drawing.Color
    Private m_clrSelectedColor As System.Drawing.Color
    ''' <summary>
    ''' Public, readable and writable by any code holding the form; a String field starts as
    ''' Nothing.
    ''' </summary>
    Public m_SelectedNode As String
    ''' <summary>
    ''' Typed Object, so members reached through it need a cast or late binding.
    ''' </summary>
    Private m_objMenuSource As Object
    ''' <summary>
    ''' An Integer field starts at 0 until assigned.
    ''' </summary>
    Private m_iMouseRow As Integer
    ''' <summary>
    ''' A String field, starting as Nothing until assigned.
    ''' </summary>
    Private sCallerGridforMenu As String


    ''' <summary>
    ''' Const strings are substituted at compile time, so editing a value here changes every
    ''' reference to it after a rebuild; note "Long:Short" carries a colon inside the text.
    ''' </summary>
    Private Const cSegment As String = "Segment"
    Private Const cTurnOverCr As String = "Turnover"
    Private Const cTrades As String = "Trades"
    Private Const cLongOrBuy As String = "Long:Short"
    Private Const cM2M As String = "M2M"
    Private Const cPayInOut As String = "PayIn/Out"

    ''' <summary>
    ''' "Scrip" here and "ScripName" in ccScripName are distinct values, so the two constants are
    ''' not interchangeable.
    ''' </summary>
    Private Const cScripName As String = "Scrip"
    Private Const cAmt As String = "Amount"

    Private Const ccScripName As String = "ScripName"

    ''' <summary>
    ''' These four constants are plain fixed strings with no separators, unlike "Long:Short" and
    ''' "PayIn/Out" above.
    ''' </summary>
    Private Const cTradedClients As String = "TradedClients"
    Private Const cIntraday As String = "Intraday"
    Private Const cDelivery As String = "Delivery"
    Private Const cLedger As String = "LedBal"

    ''' <summary>
    ''' Declared without WithEvents, so it raises no events into Handles clauses and stays Nothing
    ''' until code assigns it.
    ''' </summary>
    Private chartControl_Renamed As DevExpress.XtraCharts.ChartControl

#End Region

    ''' <summary>
    ''' A class-level Dim is Private, so this title is reachable only inside the class and starts as
    ''' Nothing.
    ''' </summary>
    Dim m_sTitle As String
End Class
End Namespace
