' Declares the controls, state fields and string constants of a dashboard form built with Windows
' Forms, DevExpress gauges and charts, and C1FlexGrid grids. The form is marked as
' designer-generated, and because the class is Partial, every field and constant here is visible
' to all code in the class. The controls fall into groups: DevExpress gauge controls made of
' circular and digital gauges with their scale, needle, background and spindle-cap parts; four
' FlexGrid grids; two chart controls, each with a spin editor and a check editor; HeaderLine and
' Label captions; a context menu with its items; a timer and a tooltip. The private fields hold
' form-level state that persists between event handlers.
Imports xHawkEyeStructures.PointerDashboard
Imports System.Threading

Namespace xHawkEyeClient

    <Global.Microsoft.VisualBasic.CompilerServices.DesignerGenerated()> _
    Partial Public Class frmDashBoardCEONew
        Inherits System.Windows.Forms.Form

        'Required by the Windows Form Designer
        Private components As System.ComponentModel.IContainer

        ''' <summary>
        ''' Declared with WithEvents, like every control field here, so handlers can attach through
        ''' Handles clauses, and assigning a new instance moves those handlers to it automatically.
        ''' </summary>
        Friend WithEvents ArcScaleBackgroundLayerComponent6 As DevExpress.XtraGauges.Win.Gauges.Circular.ArcScaleBackgroundLayerComponent
        Friend WithEvents Panel2 As System.Windows.Forms.Panel
        Friend WithEvents Label2 As System.Windows.Forms.Label
        Friend WithEvents Label3 As System.Windows.Forms.Label
        Friend WithEvents Panel1 As System.Windows.Forms.Panel
        ''' <summary>
        ''' Four C1FlexGrid fields are declared (this one and the three that follow). All share one
        ''' type, so the m_Grid field can refer to any of them.
        ''' </summary>
        Friend WithEvents c1fgM2MGrpWise As C1.Win.C1FlexGrid.C1FlexGrid
        Friend WithEvents c1fgM2M As C1.Win.C1FlexGrid.C1FlexGrid
        Friend WithEvents c1fgMgn As C1.Win.C1FlexGrid.C1FlexGrid
        Friend WithEvents lblSpanExpMgn As System.Windows.Forms.Label
        Friend WithEvents HeaderLine4 As HeaderLine.HeaderLine
        ''' <summary>
        ''' The SpinEdit and CheckEdit pairs sit next to ChartCtrlScripClient and ChartCtrlScrip;
        ''' each pair is declared as its own field, so the two sets of editors are independent
        ''' controls.
        ''' </summary>
        Friend WithEvents txtValueClient As DevExpress.XtraEditors.SpinEdit
        Friend WithEvents CheckEditShowOthersClient As DevExpress.XtraEditors.CheckEdit
        Friend WithEvents HeaderLineScripBseClient As HeaderLine.HeaderLine
        Friend WithEvents lblScripClients As System.Windows.Forms.Label
        Friend WithEvents ChartCtrlScripClient As DevExpress.XtraCharts.ChartControl
        Friend WithEvents checkEditShowOthers As DevExpress.XtraEditors.CheckEdit
        Friend WithEvents txtValue As DevExpress.XtraEditors.SpinEdit
        Friend WithEvents HeaderLine1 As HeaderLine.HeaderLine
        Friend WithEvents lblScripDisplay As System.Windows.Forms.Label
        Friend WithEvents ChartCtrlScrip As DevExpress.XtraCharts.ChartControl
        Friend WithEvents c1fgMktPostn As C1.Win.C1FlexGrid.C1FlexGrid
        Friend WithEvents lblMktPostn As System.Windows.Forms.Label
        Friend WithEvents HeaderLine2 As HeaderLine.HeaderLine
        Friend WithEvents lblShort As System.Windows.Forms.Label
        Friend WithEvents lblLong As System.Windows.Forms.Label
        ''' <summary>
        ''' A DevExpress GaugeControl hosts one or more gauges. Here GaugeControl5 and GaugeControl4
        ''' each pair with a DigitalGauge and a DigitalBackgroundLayerComponent declared beside
        ''' them.
        ''' </summary>
        Friend WithEvents GaugeControl5 As DevExpress.XtraGauges.Win.GaugeControl
        Friend WithEvents DigitalShortDisp As DevExpress.XtraGauges.Win.Gauges.Digital.DigitalGauge
        Friend WithEvents DigitalBackgroundLayerComponent2 As DevExpress.XtraGauges.Win.Gauges.Digital.DigitalBackgroundLayerComponent
        Friend WithEvents GaugeControl4 As DevExpress.XtraGauges.Win.GaugeControl
        Friend WithEvents DigitalLongDisp As DevExpress.XtraGauges.Win.Gauges.Digital.DigitalGauge
        Friend WithEvents DigitalBackgroundLayerComponent1 As DevExpress.XtraGauges.Win.Gauges.Digital.DigitalBackgroundLayerComponent
        ''' <summary>
        ''' A CircularGauge is built from arc scale, background layer, needle and optional
        ''' spindle-cap components, which appear as separate fields so each part can be styled or
        ''' bound on its own.
        ''' </summary>
        Friend WithEvents CircularGauge4 As DevExpress.XtraGauges.Win.Gauges.Circular.CircularGauge
        Friend WithEvents ArcScaleBackgroundLayerComponent9 As DevExpress.XtraGauges.Win.Gauges.Circular.ArcScaleBackgroundLayerComponent
        Friend WithEvents ArcScaleComponent8 As DevExpress.XtraGauges.Win.Gauges.Circular.ArcScaleComponent
        Friend WithEvents ArcScaleBackgroundLayerComponent10 As DevExpress.XtraGauges.Win.Gauges.Circular.ArcScaleBackgroundLayerComponent
        Friend WithEvents ArcScaleNeedleComponent6 As DevExpress.XtraGauges.Win.Gauges.Circular.ArcScaleNeedleComponent
        ''' <summary>
        ''' The components declared after GaugeControl1 include two ArcScaleComponent fields, so
        ''' this circular gauge carries two scales plus a needle and a spindle cap.
        ''' </summary>
        Friend WithEvents GaugeControl1 As DevExpress.XtraGauges.Win.GaugeControl
        Friend WithEvents CircularGauge2 As DevExpress.XtraGauges.Win.Gauges.Circular.CircularGauge
        Friend WithEvents ArcScaleBackgroundLayerComponent2 As DevExpress.XtraGauges.Win.Gauges.Circular.ArcScaleBackgroundLayerComponent
        Friend WithEvents ArcScaleComponent3 As DevExpress.XtraGauges.Win.Gauges.Circular.ArcScaleComponent
        Friend WithEvents ArcScaleNeedleComponent2 As DevExpress.XtraGauges.Win.Gauges.Circular.ArcScaleNeedleComponent
        Friend WithEvents ArcScaleComponent4 As DevExpress.XtraGauges.Win.Gauges.Circular.ArcScaleComponent
        Friend WithEvents ArcScaleSpindleCapComponent1 As DevExpress.XtraGauges.Win.Gauges.Circular.ArcScaleSpindleCapComponent
        ''' <summary>
        ''' These labels come in pairs of caption and value (initial, provisional and current span
        ''' and exposure). Each value label is a distinct field from its caption.
        ''' </summary>
        Friend WithEvents lblInitExpo As System.Windows.Forms.Label
        Friend WithEvents lblProvExpoVal As System.Windows.Forms.Label
        Friend WithEvents lblInitSpan As System.Windows.Forms.Label
        Friend WithEvents lblProvSpanVal As System.Windows.Forms.Label
        Friend WithEvents lblCurrentSpanVal As System.Windows.Forms.Label
        Friend WithEvents lblCurrentExpoVal As System.Windows.Forms.Label
        Friend WithEvents lblCurrentExposure As System.Windows.Forms.Label
        Friend WithEvents lblCurrentSpan As System.Windows.Forms.Label
        Friend WithEvents GaugeControl2 As DevExpress.XtraGauges.Win.GaugeControl
        Friend WithEvents CircularGauge3 As DevExpress.XtraGauges.Win.Gauges.Circular.CircularGauge
        Friend WithEvents ArcScaleBackgroundLayerComponent5 As DevExpress.XtraGauges.Win.Gauges.Circular.ArcScaleBackgroundLayerComponent
        Friend WithEvents ArcScaleComponent6 As DevExpress.XtraGauges.Win.Gauges.Circular.ArcScaleComponent
        Friend WithEvents ArcScaleBackgroundLayerComponent1 As DevExpress.XtraGauges.Win.Gauges.Circular.ArcScaleBackgroundLayerComponent
        Friend WithEvents ArcScaleNeedleComponent4 As DevExpress.XtraGauges.Win.Gauges.Circular.ArcScaleNeedleComponent
        Friend WithEvents lblClients As System.Windows.Forms.Label
        Friend WithEvents lblPro As System.Windows.Forms.Label
        Friend WithEvents lblBaseCapVal As System.Windows.Forms.Label
        Friend WithEvents lblBaseCap As System.Windows.Forms.Label
        Friend WithEvents lblPercent As System.Windows.Forms.Label
        ''' <summary>
        ''' The ContextMenuStrip's entries are ToolStripMenuItem fields. Adding a new entry needs
        ''' both a field here and an entry in the strip's item collection for it to appear.
        ''' </summary>
        Friend WithEvents cmnuCDashBrd As System.Windows.Forms.ContextMenuStrip
        Friend WithEvents cmnuRefresh As System.Windows.Forms.ToolStripMenuItem
        Friend WithEvents cmnuCBODPosn As System.Windows.Forms.ToolStripMenuItem
        Friend WithEvents cmnuCBODCashPosn As System.Windows.Forms.ToolStripMenuItem
        Friend WithEvents cmnuCBODFnoPosn As System.Windows.Forms.ToolStripMenuItem
        Friend WithEvents cmnuClientPosn As System.Windows.Forms.ToolStripMenuItem
        Friend WithEvents cmnuCPosnCash As System.Windows.Forms.ToolStripMenuItem
        Friend WithEvents cmnuCPosnCashSegWise As System.Windows.Forms.ToolStripMenuItem
        Friend WithEvents cmnuCPosnFNO As System.Windows.Forms.ToolStripMenuItem
        Friend WithEvents cmnuScripClMargin As System.Windows.Forms.ToolStripMenuItem
        Friend WithEvents cmnuScripWiseBCashQty As System.Windows.Forms.ToolStripMenuItem
        Friend WithEvents cmnuScripWiseNCashQty As System.Windows.Forms.ToolStripMenuItem
        Friend WithEvents cmnuScripWiseFNOQty As System.Windows.Forms.ToolStripMenuItem
        Friend WithEvents cmnuBCashClWiseTerminal As System.Windows.Forms.ToolStripMenuItem
        Friend WithEvents cmnuNCashClWiseTerminal As System.Windows.Forms.ToolStripMenuItem
        Friend WithEvents cmnuNFNOClWiseTerminal As System.Windows.Forms.ToolStripMenuItem
        Friend WithEvents mnuTBSECashTO As System.Windows.Forms.ToolStripMenuItem
        Friend WithEvents mnuTNSECashTO As System.Windows.Forms.ToolStripMenuItem
        Friend WithEvents mnuTNSEFNOTO As System.Windows.Forms.ToolStripMenuItem
        Friend WithEvents mnuOverallCashTO As System.Windows.Forms.ToolStripMenuItem
        Friend WithEvents HeaderLine3 As HeaderLine.HeaderLine
        Friend WithEvents lblClientM2M As System.Windows.Forms.Label
        Friend WithEvents HeaderLine5 As HeaderLine.HeaderLine
        Friend WithEvents lblBranchWise As System.Windows.Forms.Label
        ''' <summary>
        ''' Fully qualified as System.Windows.Forms.Timer because System.Threading is imported and
        ''' also defines a Timer type. This one raises Tick on the UI thread, so its handlers can
        ''' touch controls directly.
        ''' </summary>
        Friend WithEvents Timer1 As System.Windows.Forms.Timer
        Friend WithEvents ToolTip1 As System.Windows.Forms.ToolTip
        Friend WithEvents GaugeControl3 As DevExpress.XtraGauges.Win.GaugeControl
        Friend WithEvents HeaderLineLongShort As HeaderLine.HeaderLine
        Friend WithEvents lblLongShort As System.Windows.Forms.Label
        Friend WithEvents HeaderLineBaseCapital As HeaderLine.HeaderLine
        Friend WithEvents lblBaseCapital As System.Windows.Forms.Label
        Friend WithEvents HeaderLineProClient As HeaderLine.HeaderLine
        Friend WithEvents lblProClient As System.Windows.Forms.Label
        Friend WithEvents cmnuMCXClPosnBOD As System.Windows.Forms.ToolStripMenuItem
        Friend WithEvents cmnuNCDEXClPosnBOD As System.Windows.Forms.ToolStripMenuItem
        Friend WithEvents cmnuNSECurrClPosnBOD As System.Windows.Forms.ToolStripMenuItem
        Friend WithEvents cmnuMCXCurrClPosnBOD As System.Windows.Forms.ToolStripMenuItem

#Region "Class variable(s)"
        ''' <summary>
        ''' A Boolean field defaults to False until code sets it.
        ''' </summary>
        Private bIsFormLoad As Boolean
        ''' <summary>
        ''' Class-level Dim is Private. This Integer defaults to 0, which is also a valid grid row
        ''' index, so the default cannot be told apart from row 0.
        ''' </summary>
        Dim m_iMouseRow As Integer
        ''' <summary>
        ''' A String field starts as Nothing, so reads before any assignment must allow for that.
        ''' </summary>
        Dim m_sClientCode As String
        ''' <summary>
        ''' Typed as C1FlexGrid so it can refer to any of the four grids declared above.
        ''' </summary>
        Private m_Grid As C1.Win.C1FlexGrid.C1FlexGrid
        ''' <summary>
        ''' Color is a structure, so these five fields start as Color.Empty rather than Nothing
        ''' until assigned.
        ''' </summary>
        Dim m_clrGridBkColor As Color
        Dim m_clrGridForeColor As Color
        Dim m_clrBorderColor As Color
        Dim m_clrColBkColor As Color
        Dim m_clrSelectedColor As Color
#End Region

        ''' <summary>
        ''' Not declared WithEvents, so Handles clauses cannot bind to events of this chart field.
        ''' </summary>
        Private chartControl_Renamed As DevExpress.XtraCharts.ChartControl

        ''' <summary>
        ''' String constants for this form. Several share the same text, so they compare equal when
        ''' used as strings.
        ''' </summary>
        Private Const cSegment As String = "Segment"
        ''' <summary>
        ''' cTurnOverCr and cTurnover (below) hold the same value.
        ''' </summary>
        Private Const cTurnOverCr As String = "Turnover"
        Private Const cTrades As String = "Trades"
        Private Const cNoOfClients As String = "Clients"
        Private Const cScripName As String = "Scrip"
        Private Const CAmtInWords As String = "AmtInWords"
        Private Const cTurnover As String = "Turnover"
        Private Const cClientCode As String = "Clientcode"
        Private Const cClientCode2 As String = "Clientcode2"
        Private Const cAmt As String = "Amount"
        Private Const cAmt2 As String = "Loss"
        Private Const cSpan As String = "Span"
        Private Const cExposure As String = "Exposure"
        Private Const cBranchcode As String = "BranchID"
        Private Const cBranchName As String = "Branch Name"
        Private Const cPosition As String = "Position(%)"
        Private Const cTerminal As String = "Terminal"
        ''' <summary>
        ''' cLongOrBuy holds the same text as cLONGSHORT, not the text of cShortOrSell.
        ''' </summary>
        Private Const cLongOrBuy As String = "Long:Short"
        Private Const cShortOrSell As String = "Short"
        Private Const cTotalMgn As String = "TotalMgn"
        Private Const cLONGSHORT As String = "Long:Short"
        Private Const cLong As String = ""
        ''' <summary>
        ''' cPROCLIENT and cCLI hold the same text, while cPRO differs.
        ''' </summary>
        Private Const cPROCLIENT As String = "Pro:Client"
        Private Const cProCl As String = ""
        Private Const cCLI As String = "Pro:Client"
        Private Const cPRO As String = "PRO"
        Private Const cM2M As String = "M2M"
        Private Const cPayInOut As String = "PayIn/Out"
        Private Const cTotal As String = "Total"
        ''' <summary>
        ''' These values keep leading or trailing spaces, so exact string comparisons against them
        ''' only match text with the same spacing, and a trimmed string would not match.
        ''' </summary>
        Private Const cBrId1 As String = "BrId  "
        Private Const cBrId2 As String = "BrId2  "
        Private Const cProfit As String = "    Profit "
        Private Const cLoss As String = "     Loss "
        Private Const cTurnOver1 As String = " TurnOver "
        Private Const cTurnOver2 As String = " TurnOver2 "

        ''' <summary>
        ''' m_objMenuSource is typed as Object, so code must cast it before using members of a
        ''' specific control type.
        ''' </summary>
        Dim m_sTitle As String
        Dim m_objMenuSource As Object
    End Class

End Namespace
