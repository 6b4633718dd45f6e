Namespace xHawkEyeClient
    Partial Class frmDashBoardCEONew
        Inherits System.Windows.Forms.Form

        'NOTE: The following procedure is required by the Windows Form Designer
        'It can be modified using the Windows Form Designer.  
        'Do not modify it using the code editor.
        <System.Diagnostics.DebuggerStepThrough()> _
        Private Sub InitializeComponent()
            Me.components = New System.ComponentModel.Container()
            Dim resources As System.ComponentModel.ComponentResourceManager = New System.ComponentModel.ComponentResourceManager(GetType(frmDashBoardCEONew))
            Dim SimpleDiagram3D1 As DevExpress.XtraCharts.SimpleDiagram3D = New DevExpress.XtraCharts.SimpleDiagram3D()
            Dim Series1 As DevExpress.XtraCharts.Series = New DevExpress.XtraCharts.Series()
            Dim Pie3DSeriesLabel1 As DevExpress.XtraCharts.Pie3DSeriesLabel = New DevExpress.XtraCharts.Pie3DSeriesLabel()
            Dim PiePointOptions1 As DevExpress.XtraCharts.PiePointOptions = New DevExpress.XtraCharts.PiePointOptions()
            Dim PiePointOptions2 As DevExpress.XtraCharts.PiePointOptions = New DevExpress.XtraCharts.PiePointOptions()
            Dim Pie3DSeriesView1 As DevExpress.XtraCharts.Pie3DSeriesView = New DevExpress.XtraCharts.Pie3DSeriesView()
            Dim Pie3DSeriesLabel2 As DevExpress.XtraCharts.Pie3DSeriesLabel = New DevExpress.XtraCharts.Pie3DSeriesLabel()
            Dim PiePointOptions3 As DevExpress.XtraCharts.PiePointOptions = New DevExpress.XtraCharts.PiePointOptions()
            Dim Pie3DSeriesView2 As DevExpress.XtraCharts.Pie3DSeriesView = New DevExpress.XtraCharts.Pie3DSeriesView()
            Dim ChartTitle1 As DevExpress.XtraCharts.ChartTitle = New DevExpress.XtraCharts.ChartTitle()
            Dim SimpleDiagram3D2 As DevExpress.XtraCharts.SimpleDiagram3D = New DevExpress.XtraCharts.SimpleDiagram3D()
            Dim HatchFillOptions1 As DevExpress.XtraCharts.HatchFillOptions = New DevExpress.XtraCharts.HatchFillOptions()
            Dim Series2 As DevExpress.XtraCharts.Series = New DevExpress.XtraCharts.Series()
            Dim Pie3DSeriesLabel3 As DevExpress.XtraCharts.Pie3DSeriesLabel = New DevExpress.XtraCharts.Pie3DSeriesLabel()
            Dim PiePointOptions4 As DevExpress.XtraCharts.PiePointOptions = New DevExpress.XtraCharts.PiePointOptions()
            Dim PiePointOptions5 As DevExpress.XtraCharts.PiePointOptions = New DevExpress.XtraCharts.PiePointOptions()
            Dim Pie3DSeriesView3 As DevExpress.XtraCharts.Pie3DSeriesView = New DevExpress.XtraCharts.Pie3DSeriesView()
            Dim Pie3DSeriesLabel4 As DevExpress.XtraCharts.Pie3DSeriesLabel = New DevExpress.XtraCharts.Pie3DSeriesLabel()
            Dim Pie3DSeriesView4 As DevExpress.XtraCharts.Pie3DSeriesView = New DevExpress.XtraCharts.Pie3DSeriesView()
            Dim ChartTitle2 As DevExpress.XtraCharts.ChartTitle = New DevExpress.XtraCharts.ChartTitle()
            Me.GaugeControl3 = New DevExpress.XtraGauges.Win.GaugeControl()
            Me.lblPro = New System.Windows.Forms.Label()
            Me.CircularGauge4 = New DevExpress.XtraGauges.Win.Gauges.Circular.CircularGauge()
            Me.ArcScaleBackgroundLayerComponent9 = New DevExpress.XtraGauges.Win.Gauges.Circular.ArcScaleBackgroundLayerComponent()
            Me.ArcScaleComponent8 = New DevExpress.XtraGauges.Win.Gauges.Circular.ArcScaleComponent()
            Me.ArcScaleBackgroundLayerComponent10 = New DevExpress.XtraGauges.Win.Gauges.Circular.ArcScaleBackgroundLayerComponent()
            Me.ArcScaleNeedleComponent6 = New DevExpress.XtraGauges.Win.Gauges.Circular.ArcScaleNeedleComponent()
            Me.ArcScaleBackgroundLayerComponent6 = New DevExpress.XtraGauges.Win.Gauges.Circular.ArcScaleBackgroundLayerComponent()
            Me.Panel2 = New System.Windows.Forms.Panel()
            Me.Label2 = New System.Windows.Forms.Label()
            Me.Label3 = New System.Windows.Forms.Label()
            Me.Panel1 = New System.Windows.Forms.Panel()
            Me.HeaderLineLongShort = New HeaderLine.HeaderLine()
            Me.lblLongShort = New System.Windows.Forms.Label()
            Me.HeaderLineBaseCapital = New HeaderLine.HeaderLine()
            Me.lblBaseCapital = New System.Windows.Forms.Label()
            Me.HeaderLineProClient = New HeaderLine.HeaderLine()
            Me.lblProClient = New System.Windows.Forms.Label()
            Me.HeaderLine5 = New HeaderLine.HeaderLine()
            Me.lblBranchWise = New System.Windows.Forms.Label()
            Me.HeaderLine3 = New HeaderLine.HeaderLine()
            Me.lblClientM2M = New System.Windows.Forms.Label()
            Me.GaugeControl2 = New DevExpress.XtraGauges.Win.GaugeControl()
            Me.lblClients = New System.Windows.Forms.Label()
            Me.CircularGauge3 = New DevExpress.XtraGauges.Win.Gauges.Circular.CircularGauge()
            Me.ArcScaleBackgroundLayerComponent5 = New DevExpress.XtraGauges.Win.Gauges.Circular.ArcScaleBackgroundLayerComponent()
            Me.ArcScaleComponent6 = New DevExpress.XtraGauges.Win.Gauges.Circular.ArcScaleComponent()
            Me.ArcScaleBackgroundLayerComponent1 = New DevExpress.XtraGauges.Win.Gauges.Circular.ArcScaleBackgroundLayerComponent()
            Me.ArcScaleNeedleComponent4 = New DevExpress.XtraGauges.Win.Gauges.Circular.ArcScaleNeedleComponent()
            Me.c1fgM2MGrpWise = New C1.Win.C1FlexGrid.C1FlexGrid()
            Me.c1fgM2M = New C1.Win.C1FlexGrid.C1FlexGrid()
            Me.c1fgMgn = New C1.Win.C1FlexGrid.C1FlexGrid()
            Me.lblSpanExpMgn = New System.Windows.Forms.Label()
            Me.HeaderLine4 = New HeaderLine.HeaderLine()
            Me.txtValueClient = New DevExpress.XtraEditors.SpinEdit()
            Me.CheckEditShowOthersClient = New DevExpress.XtraEditors.CheckEdit()
            Me.HeaderLineScripBseClient = New HeaderLine.HeaderLine()
            Me.lblScripClients = New System.Windows.Forms.Label()
            Me.ChartCtrlScripClient = New DevExpress.XtraCharts.ChartControl()
            Me.checkEditShowOthers = New DevExpress.XtraEditors.CheckEdit()
            Me.txtValue = New DevExpress.XtraEditors.SpinEdit()
            Me.HeaderLine1 = New HeaderLine.HeaderLine()
            Me.lblScripDisplay = New System.Windows.Forms.Label()
            Me.ChartCtrlScrip = New DevExpress.XtraCharts.ChartControl()
            Me.c1fgMktPostn = New C1.Win.C1FlexGrid.C1FlexGrid()
            Me.lblMktPostn = New System.Windows.Forms.Label()
            Me.HeaderLine2 = New HeaderLine.HeaderLine()
            Me.lblShort = New System.Windows.Forms.Label()
            Me.lblLong = New System.Windows.Forms.Label()
            Me.GaugeControl5 = New DevExpress.XtraGauges.Win.GaugeControl()
            Me.DigitalShortDisp = New DevExpress.XtraGauges.Win.Gauges.Digital.DigitalGauge()
            Me.DigitalBackgroundLayerComponent2 = New DevExpress.XtraGauges.Win.Gauges.Digital.DigitalBackgroundLayerComponent()
            Me.GaugeControl4 = New DevExpress.XtraGauges.Win.GaugeControl()
            Me.DigitalLongDisp = New DevExpress.XtraGauges.Win.Gauges.Digital.DigitalGauge()
            Me.DigitalBackgroundLayerComponent1 = New DevExpress.XtraGauges.Win.Gauges.Digital.DigitalBackgroundLayerComponent()
            Me.GaugeControl1 = New DevExpress.XtraGauges.Win.GaugeControl()
            Me.lblBaseCapVal = New System.Windows.Forms.Label()
            Me.lblBaseCap = New System.Windows.Forms.Label()
            Me.lblPercent = New System.Windows.Forms.Label()
            Me.lblInitExpo = New System.Windows.Forms.Label()
            Me.lblProvExpoVal = New System.Windows.Forms.Label()
            Me.lblInitSpan = New System.Windows.Forms.Label()
            Me.lblProvSpanVal = New System.Windows.Forms.Label()
            Me.lblCurrentSpanVal = New System.Windows.Forms.Label()
            Me.lblCurrentExpoVal = New System.Windows.Forms.Label()
            Me.lblCurrentExposure = New System.Windows.Forms.Label()
            Me.lblCurrentSpan = New System.Windows.Forms.Label()
            Me.CircularGauge2 = New DevExpress.XtraGauges.Win.Gauges.Circular.CircularGauge()
            Me.ArcScaleBackgroundLayerComponent2 = New DevExpress.XtraGauges.Win.Gauges.Circular.ArcScaleBackgroundLayerComponent()
            Me.ArcScaleComponent3 = New DevExpress.XtraGauges.Win.Gauges.Circular.ArcScaleComponent()
            Me.ArcScaleNeedleComponent2 = New DevExpress.XtraGauges.Win.Gauges.Circular.ArcScaleNeedleComponent()
            Me.ArcScaleComponent4 = New DevExpress.XtraGauges.Win.Gauges.Circular.ArcScaleComponent()
            Me.ArcScaleSpindleCapComponent1 = New DevExpress.XtraGauges.Win.Gauges.Circular.ArcScaleSpindleCapComponent()
            Me.cmnuCDashBrd = New System.Windows.Forms.ContextMenuStrip(Me.components)
            Me.cmnuRefresh = New System.Windows.Forms.ToolStripMenuItem()
            Me.cmnuCBODPosn = New System.Windows.Forms.ToolStripMenuItem()
            Me.cmnuCBODCashPosn = New System.Windows.Forms.ToolStripMenuItem()
            Me.cmnuCBODFnoPosn = New System.Windows.Forms.ToolStripMenuItem()
            Me.cmnuClientPosn = New System.Windows.Forms.ToolStripMenuItem()
            Me.cmnuCPosnCash = New System.Windows.Forms.ToolStripMenuItem()
            Me.cmnuCPosnCashSegWise = New System.Windows.Forms.ToolStripMenuItem()
            Me.cmnuCPosnFNO = New System.Windows.Forms.ToolStripMenuItem()
            Me.cmnuScripClMargin = New System.Windows.Forms.ToolStripMenuItem()
            Me.cmnuScripWiseBCashQty = New System.Windows.Forms.ToolStripMenuItem()
            Me.cmnuScripWiseNCashQty = New System.Windows.Forms.ToolStripMenuItem()
            Me.cmnuScripWiseFNOQty = New System.Windows.Forms.ToolStripMenuItem()
            Me.cmnuBCashClWiseTerminal = New System.Windows.Forms.ToolStripMenuItem()
            Me.cmnuNCashClWiseTerminal = New System.Windows.Forms.ToolStripMenuItem()
            Me.cmnuNFNOClWiseTerminal = New System.Windows.Forms.ToolStripMenuItem()
            Me.mnuTBSECashTO = New System.Windows.Forms.ToolStripMenuItem()
            Me.mnuTNSECashTO = New System.Windows.Forms.ToolStripMenuItem()
            Me.mnuTNSEFNOTO = New System.Windows.Forms.ToolStripMenuItem()
            Me.cmnuMCXClPosnBOD = New System.Windows.Forms.ToolStripMenuItem()
            Me.cmnuNCDEXClPosnBOD = New System.Windows.Forms.ToolStripMenuItem()
            Me.cmnuNSECurrClPosnBOD = New System.Windows.Forms.ToolStripMenuItem()
            Me.cmnuMCXCurrClPosnBOD = New System.Windows.Forms.ToolStripMenuItem()
            Me.mnuOverallCashTO = New System.Windows.Forms.ToolStripMenuItem()
            Me.Timer1 = New System.Windows.Forms.Timer(Me.components)
            Me.ToolTip1 = New System.Windows.Forms.ToolTip(Me.components)
            Me.GaugeControl3.SuspendLayout()
            CType(Me.CircularGauge4, System.ComponentModel.ISupportInitialize).BeginInit()
            CType(Me.ArcScaleBackgroundLayerComponent9, System.ComponentModel.ISupportInitialize).BeginInit()
            CType(Me.ArcScaleComponent8, System.ComponentModel.ISupportInitialize).BeginInit()
            CType(Me.ArcScaleBackgroundLayerComponent10, System.ComponentModel.ISupportInitialize).BeginInit()
            CType(Me.ArcScaleNeedleComponent6, System.ComponentModel.ISupportInitialize).BeginInit()
            CType(Me.ArcScaleBackgroundLayerComponent6, System.ComponentModel.ISupportInitialize).BeginInit()
            Me.Panel2.SuspendLayout()
            Me.Panel1.SuspendLayout()
            Me.GaugeControl2.SuspendLayout()
            CType(Me.CircularGauge3, System.ComponentModel.ISupportInitialize).BeginInit()
            CType(Me.ArcScaleBackgroundLayerComponent5, System.ComponentModel.ISupportInitialize).BeginInit()
            CType(Me.ArcScaleComponent6, System.ComponentModel.ISupportInitialize).BeginInit()
            CType(Me.ArcScaleBackgroundLayerComponent1, System.ComponentModel.ISupportInitialize).BeginInit()
            CType(Me.ArcScaleNeedleComponent4, System.ComponentModel.ISupportInitialize).BeginInit()
            CType(Me.c1fgM2MGrpWise, System.ComponentModel.ISupportInitialize).BeginInit()
            CType(Me.c1fgM2M, System.ComponentModel.ISupportInitialize).BeginInit()
            CType(Me.c1fgMgn, System.ComponentModel.ISupportInitialize).BeginInit()
            CType(Me.txtValueClient.Properties, System.ComponentModel.ISupportInitialize).BeginInit()
            CType(Me.CheckEditShowOthersClient.Properties, System.ComponentModel.ISupportInitialize).BeginInit()
            CType(Me.ChartCtrlScripClient, System.ComponentModel.ISupportInitialize).BeginInit()
            CType(SimpleDiagram3D1, System.ComponentModel.ISupportInitialize).BeginInit()
            CType(Series1, System.ComponentModel.ISupportInitialize).BeginInit()
            CType(Pie3DSeriesLabel1, System.ComponentModel.ISupportInitialize).BeginInit()
            CType(Pie3DSeriesView1, System.ComponentModel.ISupportInitialize).BeginInit()
            CType(Pie3DSeriesLabel2, System.ComponentModel.ISupportInitialize).BeginInit()
            CType(Pie3DSeriesView2, System.ComponentModel.ISupportInitialize).BeginInit()
            CType(Me.checkEditShowOthers.Properties, System.ComponentModel.ISupportInitialize).BeginInit()
            CType(Me.txtValue.Properties, System.ComponentModel.ISupportInitialize).BeginInit()
            CType(Me.ChartCtrlScrip, System.ComponentModel.ISupportInitialize).BeginInit()
            CType(SimpleDiagram3D2, System.ComponentModel.ISupportInitialize).BeginInit()
            CType(Series2, System.ComponentModel.ISupportInitialize).BeginInit()
            CType(Pie3DSeriesLabel3, System.ComponentModel.ISupportInitialize).BeginInit()
            CType(Pie3DSeriesView3, System.ComponentModel.ISupportInitialize).BeginInit()
            CType(Pie3DSeriesLabel4, System.ComponentModel.ISupportInitialize).BeginInit()
            CType(Pie3DSeriesView4, System.ComponentModel.ISupportInitialize).BeginInit()
            CType(Me.c1fgMktPostn, System.ComponentModel.ISupportInitialize).BeginInit()
            CType(Me.DigitalShortDisp, System.ComponentModel.ISupportInitialize).BeginInit()
            CType(Me.DigitalBackgroundLayerComponent2, System.ComponentModel.ISupportInitialize).BeginInit()
            CType(Me.DigitalLongDisp, System.ComponentModel.ISupportInitialize).BeginInit()
            CType(Me.DigitalBackgroundLayerComponent1, System.ComponentModel.ISupportInitialize).BeginInit()
            Me.GaugeControl1.SuspendLayout()
            CType(Me.CircularGauge2, System.ComponentModel.ISupportInitialize).BeginInit()
            CType(Me.ArcScaleBackgroundLayerComponent2, System.ComponentModel.ISupportInitialize).BeginInit()
            CType(Me.ArcScaleComponent3, System.ComponentModel.ISupportInitialize).BeginInit()
            CType(Me.ArcScaleNeedleComponent2, System.ComponentModel.ISupportInitialize).BeginInit()
            CType(Me.ArcScaleComponent4, System.ComponentModel.ISupportInitialize).BeginInit()
            CType(Me.ArcScaleSpindleCapComponent1, System.ComponentModel.ISupportInitialize).BeginInit()
            Me.cmnuCDashBrd.SuspendLayout()
            Me.SuspendLayout()
            '
            'GaugeControl3
            '
            Me.GaugeControl3.AutoLayout = False
            Me.GaugeControl3.BackColor = System.Drawing.Color.FromArgb(CType(CType(42, Byte), Integer), CType(CType(52, Byte), Integer), CType(CType(67, Byte), Integer))
            Me.GaugeControl3.BorderStyle = DevExpress.XtraEditors.Controls.BorderStyles.NoBorder
            Me.GaugeControl3.Controls.Add(Me.lblPro)
            Me.GaugeControl3.Gauges.AddRange(New DevExpress.XtraGauges.Base.IGauge() {Me.CircularGauge4})
            Me.GaugeControl3.Location = New System.Drawing.Point(15, 63)
            Me.GaugeControl3.Name = "GaugeControl3"
            Me.GaugeControl3.Size = New System.Drawing.Size(204, 137)
            Me.GaugeControl3.TabIndex = 91
            '
            'lblPro
            '
            Me.lblPro.AutoSize = True
            Me.lblPro.Font = New System.Drawing.Font("Tahoma", 7.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
            Me.lblPro.ForeColor = System.Drawing.Color.Aqua
            Me.lblPro.Location = New System.Drawing.Point(88, 57)
            Me.lblPro.Name = "lblPro"
            Me.lblPro.Size = New System.Drawing.Size(25, 12)
            Me.lblPro.TabIndex = 126
            Me.lblPro.Text = cPRO
            '
            'CircularGauge4
            '
            Me.CircularGauge4.BackgroundLayers.AddRange(New DevExpress.XtraGauges.Win.Gauges.Circular.ArcScaleBackgroundLayerComponent() {Me.ArcScaleBackgroundLayerComponent9, Me.ArcScaleBackgroundLayerComponent10})
            Me.CircularGauge4.Bounds = New System.Drawing.Rectangle(-1, -59, 197, 198)
            Me.CircularGauge4.Name = "CircularGauge4"
            Me.CircularGauge4.Needles.AddRange(New DevExpress.XtraGauges.Win.Gauges.Circular.ArcScaleNeedleComponent() {Me.ArcScaleNeedleComponent6})
            Me.CircularGauge4.Scales.AddRange(New DevExpress.XtraGauges.Win.Gauges.Circular.ArcScaleComponent() {Me.ArcScaleComponent8})
            '
            'ArcScaleBackgroundLayerComponent9
            '
            Me.ArcScaleBackgroundLayerComponent9.ArcScale = Me.ArcScaleComponent8
            Me.ArcScaleBackgroundLayerComponent9.Name = "bg1"
            Me.ArcScaleBackgroundLayerComponent9.ScaleCenterPos = New DevExpress.XtraGauges.Core.Base.PointF2D(0.5!, 4.22!)
            Me.ArcScaleBackgroundLayerComponent9.ShapeType = DevExpress.XtraGauges.Core.Model.BackgroundLayerShapeType.DX_L
            Me.ArcScaleBackgroundLayerComponent9.Size = New System.Drawing.SizeF(250.0!, 88.0!)
            Me.ArcScaleBackgroundLayerComponent9.ZOrder = 1000
            '
            'ArcScaleComponent8
            '
            Me.ArcScaleComponent8.AppearanceTickmarkText.Font = New System.Drawing.Font("Tahoma", 12.0!)
            Me.ArcScaleComponent8.AppearanceTickmarkText.TextBrush = New DevExpress.XtraGauges.Core.Drawing.SolidBrushObject("Color:Black")
            Me.ArcScaleComponent8.Center = New DevExpress.XtraGauges.Core.Base.PointF2D(125.0!, 455.0!)
            Me.ArcScaleComponent8.EndAngle = -74.5!
            Me.ArcScaleComponent8.MajorTickCount = 5
            Me.ArcScaleComponent8.MajorTickmark.FormatString = "{0:F0}"
            Me.ArcScaleComponent8.MajorTickmark.ShapeScale = New DevExpress.XtraGauges.Core.Base.FactorF2D(0.8!, 1.0!)
            Me.ArcScaleComponent8.MajorTickmark.ShapeType = DevExpress.XtraGauges.Core.Model.TickmarkShapeType.Style17
            Me.ArcScaleComponent8.MajorTickmark.TextOffset = -12.0!
            Me.ArcScaleComponent8.MajorTickmark.TextOrientation = DevExpress.XtraGauges.Core.Model.LabelOrientation.Invert
            Me.ArcScaleComponent8.MaxValue = 100.0!
            Me.ArcScaleComponent8.MinorTickCount = 4
            Me.ArcScaleComponent8.MinorTickmark.ShapeOffset = 13.0!
            Me.ArcScaleComponent8.MinorTickmark.ShapeScale = New DevExpress.XtraGauges.Core.Base.FactorF2D(0.5!, 1.0!)
            Me.ArcScaleComponent8.MinorTickmark.ShapeType = DevExpress.XtraGauges.Core.Model.TickmarkShapeType.Style14
            Me.ArcScaleComponent8.Name = "scale1"
            Me.ArcScaleComponent8.RadiusX = 350.0!
            Me.ArcScaleComponent8.RadiusY = 350.0!
            Me.ArcScaleComponent8.StartAngle = -105.5!
            Me.ArcScaleComponent8.Value = 50.0!
            '
            'ArcScaleBackgroundLayerComponent10
            '
            Me.ArcScaleBackgroundLayerComponent10.ArcScale = Me.ArcScaleComponent8
            Me.ArcScaleBackgroundLayerComponent10.Name = "bg2"
            Me.ArcScaleBackgroundLayerComponent10.ScaleCenterPos = New DevExpress.XtraGauges.Core.Base.PointF2D(0.498!, 4.22!)
            Me.ArcScaleBackgroundLayerComponent10.ShapeType = DevExpress.XtraGauges.Core.Model.BackgroundLayerShapeType.DX_L_Dark
            Me.ArcScaleBackgroundLayerComponent10.Size = New System.Drawing.SizeF(250.0!, 88.0!)
            Me.ArcScaleBackgroundLayerComponent10.ZOrder = 50
            '
            'ArcScaleNeedleComponent6
            '
            Me.ArcScaleNeedleComponent6.ArcScale = Me.ArcScaleComponent8
            Me.ArcScaleNeedleComponent6.EndOffset = -15.0!
            Me.ArcScaleNeedleComponent6.Name = "needle1"
            Me.ArcScaleNeedleComponent6.ShapeType = DevExpress.XtraGauges.Core.Model.NeedleShapeType.Style15
            Me.ArcScaleNeedleComponent6.StartOffset = 326.0!
            Me.ArcScaleNeedleComponent6.ZOrder = -50
            '
            'ArcScaleBackgroundLayerComponent6
            '
            Me.ArcScaleBackgroundLayerComponent6.Name = "bg2"
            Me.ArcScaleBackgroundLayerComponent6.ScaleCenterPos = New DevExpress.XtraGauges.Core.Base.PointF2D(0.498!, 4.22!)
            Me.ArcScaleBackgroundLayerComponent6.ShapeType = DevExpress.XtraGauges.Core.Model.BackgroundLayerShapeType.DX_L_Dark
            Me.ArcScaleBackgroundLayerComponent6.Size = New System.Drawing.SizeF(250.0!, 88.0!)
            Me.ArcScaleBackgroundLayerComponent6.ZOrder = 50
            '
            'Panel2
            '
            Me.Panel2.Anchor = CType(((System.Windows.Forms.AnchorStyles.Top Or System.Windows.Forms.AnchorStyles.Left) _
                        Or System.Windows.Forms.AnchorStyles.Right), System.Windows.Forms.AnchorStyles)
            Me.Panel2.BackColor = System.Drawing.Color.FromArgb(CType(CType(254, Byte), Integer), CType(CType(220, Byte), Integer), CType(CType(120, Byte), Integer))
            Me.Panel2.Controls.Add(Me.Label2)
            Me.Panel2.Controls.Add(Me.Label3)
            Me.Panel2.Location = New System.Drawing.Point(0, 0)
            Me.Panel2.Name = "Panel2"
            Me.Panel2.Size = New System.Drawing.Size(1160, 36)
            Me.Panel2.TabIndex = 99
            '
            'Label2
            '
            Me.Label2.AutoSize = True
            Me.Label2.Font = New System.Drawing.Font("Tahoma", 39.75!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
            Me.Label2.ForeColor = System.Drawing.Color.Gray
            Me.Label2.Location = New System.Drawing.Point(119, -15)
            Me.Label2.Name = "Label2"
            Me.Label2.Size = New System.Drawing.Size(273, 64)
            Me.Label2.TabIndex = 0
            Me.Label2.Text = "dashboard"
            '
            'Label3
            '
            Me.Label3.AutoSize = True
            Me.Label3.Font = New System.Drawing.Font("Tahoma", 39.75!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
            Me.Label3.ForeColor = System.Drawing.Color.WhiteSmoke
            Me.Label3.Location = New System.Drawing.Point(3, -15)
            Me.Label3.Name = "Label3"
            Me.Label3.Size = New System.Drawing.Size(127, 64)
            Me.Label3.TabIndex = 0
            Me.Label3.Text = "CEO"
            '
            'Panel1
            '
            Me.Panel1.BackColor = System.Drawing.Color.FromArgb(CType(CType(42, Byte), Integer), CType(CType(52, Byte), Integer), CType(CType(67, Byte), Integer))
            Me.Panel1.BackgroundImageLayout = System.Windows.Forms.ImageLayout.None
            Me.Panel1.Controls.Add(Me.HeaderLineLongShort)
            Me.Panel1.Controls.Add(Me.lblLongShort)
            Me.Panel1.Controls.Add(Me.HeaderLineBaseCapital)
            Me.Panel1.Controls.Add(Me.lblBaseCapital)
            Me.Panel1.Controls.Add(Me.HeaderLineProClient)
            Me.Panel1.Controls.Add(Me.lblProClient)
            Me.Panel1.Controls.Add(Me.HeaderLine5)
            Me.Panel1.Controls.Add(Me.lblBranchWise)
            Me.Panel1.Controls.Add(Me.HeaderLine3)
            Me.Panel1.Controls.Add(Me.lblClientM2M)
            Me.Panel1.Controls.Add(Me.GaugeControl2)
            Me.Panel1.Controls.Add(Me.c1fgM2MGrpWise)
            Me.Panel1.Controls.Add(Me.c1fgM2M)
            Me.Panel1.Controls.Add(Me.c1fgMgn)
            Me.Panel1.Controls.Add(Me.lblSpanExpMgn)
            Me.Panel1.Controls.Add(Me.HeaderLine4)
            Me.Panel1.Controls.Add(Me.txtValueClient)
            Me.Panel1.Controls.Add(Me.CheckEditShowOthersClient)
            Me.Panel1.Controls.Add(Me.HeaderLineScripBseClient)
            Me.Panel1.Controls.Add(Me.lblScripClients)
            Me.Panel1.Controls.Add(Me.ChartCtrlScripClient)
            Me.Panel1.Controls.Add(Me.checkEditShowOthers)
            Me.Panel1.Controls.Add(Me.txtValue)
            Me.Panel1.Controls.Add(Me.HeaderLine1)
            Me.Panel1.Controls.Add(Me.lblScripDisplay)
            Me.Panel1.Controls.Add(Me.ChartCtrlScrip)
            Me.Panel1.Controls.Add(Me.c1fgMktPostn)
            Me.Panel1.Controls.Add(Me.lblMktPostn)
            Me.Panel1.Controls.Add(Me.HeaderLine2)
            Me.Panel1.Controls.Add(Me.lblShort)
            Me.Panel1.Controls.Add(Me.lblLong)
            Me.Panel1.Controls.Add(Me.GaugeControl5)
            Me.Panel1.Controls.Add(Me.GaugeControl4)
            Me.Panel1.Controls.Add(Me.GaugeControl3)
            Me.Panel1.Controls.Add(Me.GaugeControl1)
            Me.Panel1.Location = New System.Drawing.Point(1, 37)
            Me.Panel1.Name = "Panel1"
            Me.Panel1.Size = New System.Drawing.Size(1150, 649)
            Me.Panel1.TabIndex = 100
            '
            'HeaderLineLongShort
            '
            Me.HeaderLineLongShort.LineColor = System.Drawing.Color.Azure
            Me.HeaderLineLongShort.Location = New System.Drawing.Point(19, 206)
            Me.HeaderLineLongShort.Name = "HeaderLineLongShort"
            Me.HeaderLineLongShort.Size = New System.Drawing.Size(121, 10)
            Me.HeaderLineLongShort.SquareColor = System.Drawing.Color.FromArgb(CType(CType(192, Byte), Integer), CType(CType(192, Byte), Integer), CType(CType(0, Byte), Integer))
            Me.HeaderLineLongShort.TabIndex = 135
            '
            'lblLongShort
            '
            Me.lblLongShort.AutoSize = True
            Me.lblLongShort.Font = New System.Drawing.Font("Tahoma", 8.0!)
            Me.lblLongShort.ForeColor = System.Drawing.Color.Aqua
            Me.lblLongShort.Location = New System.Drawing.Point(16, 223)
            Me.lblLongShort.Name = "lblLongShort"
            Me.lblLongShort.Size = New System.Drawing.Size(88, 13)
            Me.lblLongShort.TabIndex = 134
            Me.lblLongShort.Text = "Long-Short Ratio"
            '
            'HeaderLineBaseCapital
            '
            Me.HeaderLineBaseCapital.LineColor = System.Drawing.Color.Azure
            Me.HeaderLineBaseCapital.Location = New System.Drawing.Point(237, 16)
            Me.HeaderLineBaseCapital.Name = "HeaderLineBaseCapital"
            Me.HeaderLineBaseCapital.Size = New System.Drawing.Size(121, 10)
            Me.HeaderLineBaseCapital.SquareColor = System.Drawing.Color.FromArgb(CType(CType(192, Byte), Integer), CType(CType(192, Byte), Integer), CType(CType(0, Byte), Integer))
            Me.HeaderLineBaseCapital.TabIndex = 133
            '
            'lblBaseCapital
            '
            Me.lblBaseCapital.AutoSize = True
            Me.lblBaseCapital.Font = New System.Drawing.Font("Tahoma", 8.0!)
            Me.lblBaseCapital.ForeColor = System.Drawing.Color.Aqua
            Me.lblBaseCapital.Location = New System.Drawing.Point(234, 33)
            Me.lblBaseCapital.Name = "lblBaseCapital"
            Me.lblBaseCapital.Size = New System.Drawing.Size(66, 13)
            Me.lblBaseCapital.TabIndex = 132
            Me.lblBaseCapital.Text = "Base Capital"
            '
            'HeaderLineProClient
            '
            Me.HeaderLineProClient.LineColor = System.Drawing.Color.Azure
            Me.HeaderLineProClient.Location = New System.Drawing.Point(19, 16)
            Me.HeaderLineProClient.Name = "HeaderLineProClient"
            Me.HeaderLineProClient.Size = New System.Drawing.Size(121, 10)
            Me.HeaderLineProClient.SquareColor = System.Drawing.Color.FromArgb(CType(CType(192, Byte), Integer), CType(CType(192, Byte), Integer), CType(CType(0, Byte), Integer))
            Me.HeaderLineProClient.TabIndex = 131
            '
            'lblProClient
            '
            Me.lblProClient.AutoSize = True
            Me.lblProClient.Font = New System.Drawing.Font("Tahoma", 8.0!)
            Me.lblProClient.ForeColor = System.Drawing.Color.Aqua
            Me.lblProClient.Location = New System.Drawing.Point(16, 33)
            Me.lblProClient.Name = "lblProClient"
            Me.lblProClient.Size = New System.Drawing.Size(82, 13)
            Me.lblProClient.TabIndex = 130
            Me.lblProClient.Text = "Pro-Client Ratio"
            '
            'HeaderLine5
            '
            Me.HeaderLine5.LineColor = System.Drawing.Color.Azure
            Me.HeaderLine5.Location = New System.Drawing.Point(529, 324)
            Me.HeaderLine5.Name = "HeaderLine5"
            Me.HeaderLine5.Size = New System.Drawing.Size(121, 10)
            Me.HeaderLine5.SquareColor = System.Drawing.Color.FromArgb(CType(CType(192, Byte), Integer), CType(CType(192, Byte), Integer), CType(CType(0, Byte), Integer))
            Me.HeaderLine5.TabIndex = 129
            '
            'lblBranchWise
            '
            Me.lblBranchWise.AutoSize = True
            Me.lblBranchWise.Font = New System.Drawing.Font("Tahoma", 8.0!)
            Me.lblBranchWise.ForeColor = System.Drawing.Color.Aqua
            Me.lblBranchWise.Location = New System.Drawing.Point(526, 341)
            Me.lblBranchWise.Name = "lblBranchWise"
            Me.lblBranchWise.Size = New System.Drawing.Size(166, 13)
            Me.lblBranchWise.TabIndex = 128
            Me.lblBranchWise.Text = "Branch Wise Turnover Profit Loss"
            '
            'HeaderLine3
            '
            Me.HeaderLine3.LineColor = System.Drawing.Color.Azure
            Me.HeaderLine3.Location = New System.Drawing.Point(248, 324)
            Me.HeaderLine3.Name = "HeaderLine3"
            Me.HeaderLine3.Size = New System.Drawing.Size(121, 10)
            Me.HeaderLine3.SquareColor = System.Drawing.Color.FromArgb(CType(CType(192, Byte), Integer), CType(CType(192, Byte), Integer), CType(CType(0, Byte), Integer))
            Me.HeaderLine3.TabIndex = 127
            '
            'lblClientM2M
            '
            Me.lblClientM2M.AutoSize = True
            Me.lblClientM2M.Font = New System.Drawing.Font("Tahoma", 8.0!)
            Me.lblClientM2M.ForeColor = System.Drawing.Color.Aqua
            Me.lblClientM2M.Location = New System.Drawing.Point(245, 341)
            Me.lblClientM2M.Name = "lblClientM2M"
            Me.lblClientM2M.Size = New System.Drawing.Size(113, 13)
            Me.lblClientM2M.TabIndex = 126
            Me.lblClientM2M.Text = "Client Wise Profit Loss"
            '
            'GaugeControl2
            '
            Me.GaugeControl2.AutoLayout = False
            Me.GaugeControl2.BackColor = System.Drawing.Color.FromArgb(CType(CType(42, Byte), Integer), CType(CType(52, Byte), Integer), CType(CType(67, Byte), Integer))
            Me.GaugeControl2.BorderStyle = DevExpress.XtraEditors.Controls.BorderStyles.NoBorder
            Me.GaugeControl2.Controls.Add(Me.lblClients)
            Me.GaugeControl2.Gauges.AddRange(New DevExpress.XtraGauges.Base.IGauge() {Me.CircularGauge3})
            Me.GaugeControl2.Location = New System.Drawing.Point(15, 131)
            Me.GaugeControl2.Name = "GaugeControl2"
            Me.GaugeControl2.Size = New System.Drawing.Size(204, 67)
            Me.GaugeControl2.TabIndex = 125
            '
            'lblClients
            '
            Me.lblClients.AutoSize = True
            Me.lblClients.Font = New System.Drawing.Font("Tahoma", 7.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
            Me.lblClients.ForeColor = System.Drawing.Color.Aqua
            Me.lblClients.Location = New System.Drawing.Point(79, 52)
            Me.lblClients.Name = "lblClients"
            Me.lblClients.Size = New System.Drawing.Size(46, 12)
            Me.lblClients.TabIndex = 126
            Me.lblClients.Text = "CLIENTS"
            '
            'CircularGauge3
            '
            Me.CircularGauge3.BackgroundLayers.AddRange(New DevExpress.XtraGauges.Win.Gauges.Circular.ArcScaleBackgroundLayerComponent() {Me.ArcScaleBackgroundLayerComponent5, Me.ArcScaleBackgroundLayerComponent1})
            Me.CircularGauge3.Bounds = New System.Drawing.Rectangle(-1, -59, 197, 198)
            Me.CircularGauge3.Name = "CircularGauge3"
            Me.CircularGauge3.Needles.AddRange(New DevExpress.XtraGauges.Win.Gauges.Circular.ArcScaleNeedleComponent() {Me.ArcScaleNeedleComponent4})
            Me.CircularGauge3.ProportionalStretch = False
            Me.CircularGauge3.Scales.AddRange(New DevExpress.XtraGauges.Win.Gauges.Circular.ArcScaleComponent() {Me.ArcScaleComponent6})
            '
            'ArcScaleBackgroundLayerComponent5
            '
            Me.ArcScaleBackgroundLayerComponent5.ArcScale = Me.ArcScaleComponent6
            Me.ArcScaleBackgroundLayerComponent5.Name = "bg1"
            Me.ArcScaleBackgroundLayerComponent5.ScaleCenterPos = New DevExpress.XtraGauges.Core.Base.PointF2D(0.5!, 4.22!)
            Me.ArcScaleBackgroundLayerComponent5.ShapeType = DevExpress.XtraGauges.Core.Model.BackgroundLayerShapeType.DX_L
            Me.ArcScaleBackgroundLayerComponent5.Size = New System.Drawing.SizeF(250.0!, 88.0!)
            Me.ArcScaleBackgroundLayerComponent5.ZOrder = 1000
            '
            'ArcScaleComponent6
            '
            Me.ArcScaleComponent6.AppearanceTickmarkText.Font = New System.Drawing.Font("Tahoma", 12.0!)
            Me.ArcScaleComponent6.AppearanceTickmarkText.TextBrush = New DevExpress.XtraGauges.Core.Drawing.SolidBrushObject("Color:Black")
            Me.ArcScaleComponent6.Center = New DevExpress.XtraGauges.Core.Base.PointF2D(125.0!, 455.0!)
            Me.ArcScaleComponent6.EndAngle = -74.5!
            Me.ArcScaleComponent6.MajorTickCount = 5
            Me.ArcScaleComponent6.MajorTickmark.FormatString = "{0:F0}"
            Me.ArcScaleComponent6.MajorTickmark.ShapeScale = New DevExpress.XtraGauges.Core.Base.FactorF2D(0.8!, 1.0!)
            Me.ArcScaleComponent6.MajorTickmark.ShapeType = DevExpress.XtraGauges.Core.Model.TickmarkShapeType.Style17
            Me.ArcScaleComponent6.MajorTickmark.TextOffset = -12.0!
            Me.ArcScaleComponent6.MajorTickmark.TextOrientation = DevExpress.XtraGauges.Core.Model.LabelOrientation.Invert
            Me.ArcScaleComponent6.MaxValue = 100.0!
            Me.ArcScaleComponent6.MinorTickCount = 4
            Me.ArcScaleComponent6.MinorTickmark.ShapeOffset = 13.0!
            Me.ArcScaleComponent6.MinorTickmark.ShapeScale = New DevExpress.XtraGauges.Core.Base.FactorF2D(0.5!, 1.0!)
            Me.ArcScaleComponent6.MinorTickmark.ShapeType = DevExpress.XtraGauges.Core.Model.TickmarkShapeType.Style14
            Me.ArcScaleComponent6.Name = "scale1"
            Me.ArcScaleComponent6.RadiusX = 350.0!
            Me.ArcScaleComponent6.RadiusY = 350.0!
            Me.ArcScaleComponent6.StartAngle = -105.5!
            Me.ArcScaleComponent6.Value = 50.0!
            '
            'ArcScaleBackgroundLayerComponent1
            '
            Me.ArcScaleBackgroundLayerComponent1.ArcScale = Me.ArcScaleComponent6
            Me.ArcScaleBackgroundLayerComponent1.Name = "bg2"
            Me.ArcScaleBackgroundLayerComponent1.ScaleCenterPos = New DevExpress.XtraGauges.Core.Base.PointF2D(0.498!, 4.22!)
            Me.ArcScaleBackgroundLayerComponent1.ShapeType = DevExpress.XtraGauges.Core.Model.BackgroundLayerShapeType.DX_L_Dark
            Me.ArcScaleBackgroundLayerComponent1.Size = New System.Drawing.SizeF(250.0!, 88.0!)
            Me.ArcScaleBackgroundLayerComponent1.ZOrder = 50
            '
            'ArcScaleNeedleComponent4
            '
            Me.ArcScaleNeedleComponent4.ArcScale = Me.ArcScaleComponent6
            Me.ArcScaleNeedleComponent4.EndOffset = -15.0!
            Me.ArcScaleNeedleComponent4.Name = "needle1"
            Me.ArcScaleNeedleComponent4.ShapeType = DevExpress.XtraGauges.Core.Model.NeedleShapeType.Style15
            Me.ArcScaleNeedleComponent4.StartOffset = 326.0!
            Me.ArcScaleNeedleComponent4.ZOrder = -50
            '
            'c1fgM2MGrpWise
            '
            Me.c1fgM2MGrpWise.BorderStyle = C1.Win.C1FlexGrid.Util.BaseControls.BorderStyleEnum.None
            Me.c1fgM2MGrpWise.ColumnInfo = "2,1,0,0,0,90,Columns:"
            Me.c1fgM2MGrpWise.ExtendLastCol = True
            Me.c1fgM2MGrpWise.Location = New System.Drawing.Point(529, 357)
            Me.c1fgM2MGrpWise.Name = "c1fgM2MGrpWise"
            Me.c1fgM2MGrpWise.Rows.Count = 2
            Me.c1fgM2MGrpWise.Rows.DefaultSize = 18
            Me.c1fgM2MGrpWise.ScrollBars = System.Windows.Forms.ScrollBars.None
            Me.c1fgM2MGrpWise.Size = New System.Drawing.Size(310, 143)
            Me.c1fgM2MGrpWise.Styles = New C1.Win.C1FlexGrid.CellStyleCollection(resources.GetString("c1fgM2MGrpWise.Styles"))
            Me.c1fgM2MGrpWise.TabIndex = 124
            '
            'c1fgM2M
            '
            Me.c1fgM2M.BorderStyle = C1.Win.C1FlexGrid.Util.BaseControls.BorderStyleEnum.None
            Me.c1fgM2M.ColumnInfo = "7,1,0,0,0,90,Columns:"
            Me.c1fgM2M.ExtendLastCol = True
            Me.c1fgM2M.Location = New System.Drawing.Point(247, 357)
            Me.c1fgM2M.Name = "c1fgM2M"
            Me.c1fgM2M.Rows.Count = 2
            Me.c1fgM2M.Rows.DefaultSize = 18
            Me.c1fgM2M.ScrollBars = System.Windows.Forms.ScrollBars.None
            Me.c1fgM2M.Size = New System.Drawing.Size(238, 180)
            Me.c1fgM2M.Styles = New C1.Win.C1FlexGrid.CellStyleCollection(resources.GetString("c1fgM2M.Styles"))
            Me.c1fgM2M.TabIndex = 122
            '
            'c1fgMgn
            '
            Me.c1fgMgn.BorderStyle = C1.Win.C1FlexGrid.Util.BaseControls.BorderStyleEnum.None
            Me.c1fgMgn.ColumnInfo = "2,1,0,0,0,90,Columns:"
            Me.c1fgMgn.ExtendLastCol = True
            Me.c1fgMgn.Location = New System.Drawing.Point(879, 357)
            Me.c1fgMgn.Name = "c1fgMgn"
            Me.c1fgMgn.Rows.Count = 5
            Me.c1fgMgn.Rows.DefaultSize = 18
            Me.c1fgMgn.ScrollBars = System.Windows.Forms.ScrollBars.None
            Me.c1fgMgn.Size = New System.Drawing.Size(224, 256)
            Me.c1fgMgn.Styles = New C1.Win.C1FlexGrid.CellStyleCollection(resources.GetString("c1fgMgn.Styles"))
            Me.c1fgMgn.TabIndex = 119
            '
            'lblSpanExpMgn
            '
            Me.lblSpanExpMgn.AutoSize = True
            Me.lblSpanExpMgn.Font = New System.Drawing.Font("Tahoma", 8.0!)
            Me.lblSpanExpMgn.ForeColor = System.Drawing.Color.Aqua
            Me.lblSpanExpMgn.Location = New System.Drawing.Point(879, 344)
            Me.lblSpanExpMgn.Name = "lblSpanExpMgn"
            Me.lblSpanExpMgn.Size = New System.Drawing.Size(50, 13)
            Me.lblSpanExpMgn.TabIndex = 118
            Me.lblSpanExpMgn.Text = "NSE FNO"
            '
            'HeaderLine4
            '
            Me.HeaderLine4.LineColor = System.Drawing.Color.Azure
            Me.HeaderLine4.Location = New System.Drawing.Point(880, 331)
            Me.HeaderLine4.Name = "HeaderLine4"
            Me.HeaderLine4.Size = New System.Drawing.Size(48, 9)
            Me.HeaderLine4.SquareColor = System.Drawing.Color.FromArgb(CType(CType(192, Byte), Integer), CType(CType(192, Byte), Integer), CType(CType(0, Byte), Integer))
            Me.HeaderLine4.TabIndex = 117
            '
            'txtValueClient
            '
            Me.txtValueClient.EditValue = New Decimal(New Integer() {5, 0, 0, 0})
            Me.txtValueClient.Location = New System.Drawing.Point(802, 274)
            Me.txtValueClient.Name = "txtValueClient"
            Me.txtValueClient.Properties.Appearance.BackColor = System.Drawing.Color.FromArgb(CType(CType(42, Byte), Integer), CType(CType(52, Byte), Integer), CType(CType(67, Byte), Integer))
            Me.txtValueClient.Properties.Appearance.ForeColor = System.Drawing.Color.Cyan
            Me.txtValueClient.Properties.Appearance.Options.UseBackColor = True
            Me.txtValueClient.Properties.Appearance.Options.UseForeColor = True
            Me.txtValueClient.Properties.Buttons.AddRange(New DevExpress.XtraEditors.Controls.EditorButton() {New DevExpress.XtraEditors.Controls.EditorButton()})
            Me.txtValueClient.Size = New System.Drawing.Size(55, 20)
            Me.txtValueClient.TabIndex = 116
            '
            'CheckEditShowOthersClient
            '
            Me.CheckEditShowOthersClient.Location = New System.Drawing.Point(863, 274)
            Me.CheckEditShowOthersClient.Name = "CheckEditShowOthersClient"
            Me.CheckEditShowOthersClient.Properties.Appearance.ForeColor = System.Drawing.Color.Cyan
            Me.CheckEditShowOthersClient.Properties.Appearance.Options.UseForeColor = True
            Me.CheckEditShowOthersClient.Properties.Caption = "Show ""Others"""
            Me.CheckEditShowOthersClient.Size = New System.Drawing.Size(96, 19)
            Me.CheckEditShowOthersClient.TabIndex = 115
            '
            'HeaderLineScripBseClient
            '
            Me.HeaderLineScripBseClient.LineColor = System.Drawing.Color.Azure
            Me.HeaderLineScripBseClient.Location = New System.Drawing.Point(812, 3)
            Me.HeaderLineScripBseClient.Name = "HeaderLineScripBseClient"
            Me.HeaderLineScripBseClient.Size = New System.Drawing.Size(112, 9)
            Me.HeaderLineScripBseClient.SquareColor = System.Drawing.Color.FromArgb(CType(CType(192, Byte), Integer), CType(CType(192, Byte), Integer), CType(CType(0, Byte), Integer))
            Me.HeaderLineScripBseClient.TabIndex = 114
            '
            'lblScripClients
            '
            Me.lblScripClients.AutoSize = True
            Me.lblScripClients.Font = New System.Drawing.Font("Tahoma", 8.0!)
            Me.lblScripClients.ForeColor = System.Drawing.Color.Aqua
            Me.lblScripClients.Location = New System.Drawing.Point(812, 16)
            Me.lblScripClients.Name = "lblScripClients"
            Me.lblScripClients.Size = New System.Drawing.Size(112, 13)
            Me.lblScripClients.TabIndex = 113
            Me.lblScripClients.Text = "Scrip Wise BSE Clients"
            '
            'ChartCtrlScripClient
            '
            Me.ChartCtrlScripClient.BackColor = System.Drawing.Color.FromArgb(CType(CType(42, Byte), Integer), CType(CType(52, Byte), Integer), CType(CType(67, Byte), Integer))
            Me.ChartCtrlScripClient.BorderOptions.Visible = False
            SimpleDiagram3D1.RotationMatrixSerializable = "0.846145162344777;0.4473596556779;-0.289668263212051;0;-0.28307530222786;0.8377584" & _
        "32005347;0.466935951574261;0;0.451560336510135;-0.313097665394845;0.835501714190444" & _
        ";0;0;0;0;1"
            SimpleDiagram3D1.RuntimeRotation = True
            SimpleDiagram3D1.RuntimeScrolling = True
            SimpleDiagram3D1.RuntimeZooming = True
            SimpleDiagram3D1.ZoomPercent = 120
            Me.ChartCtrlScripClient.Diagram = SimpleDiagram3D1
            Me.ChartCtrlScripClient.Location = New System.Drawing.Point(802, 7)
            Me.ChartCtrlScripClient.Name = "ChartCtrlScripClient"
            Me.ChartCtrlScripClient.PaletteName = "Trek"
            Pie3DSeriesLabel1.LineVisible = True
            Series1.Label = Pie3DSeriesLabel1
            PiePointOptions1.PercentOptions.PercentageAccuracy = 1
            PiePointOptions1.PercentOptions.ValueAsPercent = False
            PiePointOptions1.PointView = DevExpress.XtraCharts.PointView.ArgumentAndValues
            PiePointOptions1.ValueNumericOptions.Precision = 0
            Series1.LegendPointOptions = PiePointOptions1
            Series1.Name = "Series 1"
            PiePointOptions2.PercentOptions.PercentageAccuracy = 4
            PiePointOptions2.ValueNumericOptions.Format = DevExpress.XtraCharts.NumericFormat.Number
            Series1.PointOptions = PiePointOptions2
            Series1.SynchronizePointOptions = False
            Series1.TopNOptions.Count = 12
            Series1.TopNOptions.Enabled = True
            Series1.View = Pie3DSeriesView1
            Me.ChartCtrlScripClient.SeriesSerializable = New DevExpress.XtraCharts.Series() {Series1}
            Pie3DSeriesLabel2.LineVisible = True
            Me.ChartCtrlScripClient.SeriesTemplate.Label = Pie3DSeriesLabel2
            PiePointOptions3.ValueNumericOptions.Precision = 0
            Me.ChartCtrlScripClient.SeriesTemplate.LegendPointOptions = PiePointOptions3
            Me.ChartCtrlScripClient.SeriesTemplate.SynchronizePointOptions = False
            Me.ChartCtrlScripClient.SeriesTemplate.View = Pie3DSeriesView2
            Me.ChartCtrlScripClient.Size = New System.Drawing.Size(349, 299)
            Me.ChartCtrlScripClient.TabIndex = 112
            ChartTitle1.Alignment = System.Drawing.StringAlignment.Near
            ChartTitle1.Antialiasing = False
            ChartTitle1.Font = New System.Drawing.Font("Verdana", 10.0!)
            ChartTitle1.Text = "SCRIP WISE CLIENTS"
            ChartTitle1.TextColor = System.Drawing.Color.FromArgb(CType(CType(0, Byte), Integer), CType(CType(255, Byte), Integer), CType(CType(255, Byte), Integer))
            ChartTitle1.Visible = False
            Me.ChartCtrlScripClient.Titles.AddRange(New DevExpress.XtraCharts.ChartTitle() {ChartTitle1})
            '
            'checkEditShowOthers
            '
            Me.checkEditShowOthers.Location = New System.Drawing.Point(536, 274)
            Me.checkEditShowOthers.Margin = New System.Windows.Forms.Padding(0)
            Me.checkEditShowOthers.Name = "checkEditShowOthers"
            Me.checkEditShowOthers.Properties.Appearance.BackColor = System.Drawing.Color.FromArgb(CType(CType(42, Byte), Integer), CType(CType(52, Byte), Integer), CType(CType(67, Byte), Integer))
            Me.checkEditShowOthers.Properties.Appearance.ForeColor = System.Drawing.Color.Cyan
            Me.checkEditShowOthers.Properties.Appearance.Options.UseBackColor = True
            Me.checkEditShowOthers.Properties.Appearance.Options.UseForeColor = True
            Me.checkEditShowOthers.Properties.Caption = "Show ""Others"""
            Me.checkEditShowOthers.Size = New System.Drawing.Size(92, 19)
            Me.checkEditShowOthers.TabIndex = 110
            '
            'txtValue
            '
            Me.txtValue.EditValue = New Decimal(New Integer() {5, 0, 0, 0})
            Me.txtValue.Location = New System.Drawing.Point(475, 274)
            Me.txtValue.Margin = New System.Windows.Forms.Padding(0, 0, 10, 10)
            Me.txtValue.Name = "txtValue"
            Me.txtValue.Properties.Appearance.BackColor = System.Drawing.Color.FromArgb(CType(CType(42, Byte), Integer), CType(CType(52, Byte), Integer), CType(CType(67, Byte), Integer))
            Me.txtValue.Properties.Appearance.ForeColor = System.Drawing.Color.Cyan
            Me.txtValue.Properties.Appearance.Options.UseBackColor = True
            Me.txtValue.Properties.Appearance.Options.UseForeColor = True
            Me.txtValue.Properties.Buttons.AddRange(New DevExpress.XtraEditors.Controls.EditorButton() {New DevExpress.XtraEditors.Controls.EditorButton()})
            Me.txtValue.Properties.IsFloatValue = False
            Me.txtValue.Properties.Mask.EditMask = "N00"
            Me.txtValue.Properties.Mask.UseMaskAsDisplayFormat = True
            Me.txtValue.Size = New System.Drawing.Size(55, 20)
            Me.txtValue.TabIndex = 109
            '
            'HeaderLine1
            '
            Me.HeaderLine1.LineColor = System.Drawing.Color.Azure
            Me.HeaderLine1.Location = New System.Drawing.Point(475, 3)
            Me.HeaderLine1.Name = "HeaderLine1"
            Me.HeaderLine1.Size = New System.Drawing.Size(121, 10)
            Me.HeaderLine1.SquareColor = System.Drawing.Color.FromArgb(CType(CType(192, Byte), Integer), CType(CType(192, Byte), Integer), CType(CType(0, Byte), Integer))
            Me.HeaderLine1.TabIndex = 108
            '
            'lblScripDisplay
            '
            Me.lblScripDisplay.AutoSize = True
            Me.lblScripDisplay.Font = New System.Drawing.Font("Tahoma", 8.0!)
            Me.lblScripDisplay.ForeColor = System.Drawing.Color.Aqua
            Me.lblScripDisplay.Location = New System.Drawing.Point(472, 20)
            Me.lblScripDisplay.Name = "lblScripDisplay"
            Me.lblScripDisplay.Size = New System.Drawing.Size(124, 13)
            Me.lblScripDisplay.TabIndex = 107
            Me.lblScripDisplay.Text = "Scrip Wise BSE Turnover"
            '
            'ChartCtrlScrip
            '
            Me.ChartCtrlScrip.AppearanceName = "Northern Lights"
            Me.ChartCtrlScrip.BackColor = System.Drawing.Color.FromArgb(CType(CType(42, Byte), Integer), CType(CType(52, Byte), Integer), CType(CType(67, Byte), Integer))
            Me.ChartCtrlScrip.BorderOptions.Visible = False
            SimpleDiagram3D2.RotationMatrixSerializable = "-0.341866842169772;0.860894398703439;-0.376812813616978;0;-0.76162705500811;-0.018" & _
        "9322699638326;0.647738989280178;0;0.5505009457799;0.508431316339865;0.662152780905" & _
        "111;0;0;0;0;1"
            SimpleDiagram3D2.RuntimeRotation = True
            SimpleDiagram3D2.RuntimeScrolling = True
            SimpleDiagram3D2.RuntimeZooming = True
            SimpleDiagram3D2.ZoomPercent = 150
            Me.ChartCtrlScrip.Diagram = SimpleDiagram3D2
            Me.ChartCtrlScrip.Legend.BackColor = System.Drawing.Color.FromArgb(CType(CType(255, Byte), Integer), CType(CType(255, Byte), Integer), CType(CType(192, Byte), Integer))
            Me.ChartCtrlScrip.Legend.FillStyle.FillMode = DevExpress.XtraCharts.FillMode.Hatch
            HatchFillOptions1.HatchStyle = System.Drawing.Drawing2D.HatchStyle.ForwardDiagonal
            Me.ChartCtrlScrip.Legend.FillStyle.Options = HatchFillOptions1
            Me.ChartCtrlScrip.Legend.Shadow.Size = 1
            Me.ChartCtrlScrip.Location = New System.Drawing.Point(458, 14)
            Me.ChartCtrlScrip.Name = "ChartCtrlScrip"
            Me.ChartCtrlScrip.PaletteName = "Verve"
            Me.ChartCtrlScrip.RuntimeSelection = True
            Pie3DSeriesLabel3.LineVisible = True
            Series2.Label = Pie3DSeriesLabel3
            PiePointOptions4.PercentOptions.PercentageAccuracy = 1
            PiePointOptions4.PercentOptions.ValueAsPercent = False
            PiePointOptions4.PointView = DevExpress.XtraCharts.PointView.ArgumentAndValues
            Series2.LegendPointOptions = PiePointOptions4
            Series2.Name = "Series1"
            PiePointOptions5.PercentOptions.PercentageAccuracy = 4
            PiePointOptions5.ValueNumericOptions.Format = DevExpress.XtraCharts.NumericFormat.Number
            Series2.PointOptions = PiePointOptions5
            Series2.SynchronizePointOptions = False
            Series2.TopNOptions.Enabled = True
            Pie3DSeriesView3.ExplodedDistancePercentage = 1.0R
            Pie3DSeriesView3.ExplodeMode = DevExpress.XtraCharts.PieExplodeMode.MaxValue
            Pie3DSeriesView3.PieFillStyle.FillMode = DevExpress.XtraCharts.FillMode3D.Gradient
            Series2.View = Pie3DSeriesView3
            Me.ChartCtrlScrip.SeriesSerializable = New DevExpress.XtraCharts.Series() {Series2}
            Pie3DSeriesLabel4.LineVisible = True
            Me.ChartCtrlScrip.SeriesTemplate.Label = Pie3DSeriesLabel4
            Me.ChartCtrlScrip.SeriesTemplate.View = Pie3DSeriesView4
            Me.ChartCtrlScrip.Size = New System.Drawing.Size(345, 299)
            Me.ChartCtrlScrip.TabIndex = 106
            ChartTitle2.Alignment = System.Drawing.StringAlignment.Near
            ChartTitle2.Antialiasing = False
            ChartTitle2.Font = New System.Drawing.Font("Verdana", 10.0!)
            ChartTitle2.Text = "SCRIP WISE BSE TURNOVER"
            ChartTitle2.TextColor = System.Drawing.Color.FromArgb(CType(CType(0, Byte), Integer), CType(CType(255, Byte), Integer), CType(CType(255, Byte), Integer))
            ChartTitle2.Visible = False
            Me.ChartCtrlScrip.Titles.AddRange(New DevExpress.XtraCharts.ChartTitle() {ChartTitle2})
            '
            'c1fgMktPostn
            '
            Me.c1fgMktPostn.BorderStyle = C1.Win.C1FlexGrid.Util.BaseControls.BorderStyleEnum.None
            Me.c1fgMktPostn.ColumnInfo = "3,1,0,0,0,90,Columns:"
            Me.c1fgMktPostn.ExtendLastCol = True
            Me.c1fgMktPostn.Location = New System.Drawing.Point(48, 357)
            Me.c1fgMktPostn.Name = "c1fgMktPostn"
            Me.c1fgMktPostn.Rows.Count = 2
            Me.c1fgMktPostn.Rows.DefaultSize = 18
            Me.c1fgMktPostn.ScrollBars = System.Windows.Forms.ScrollBars.None
            Me.c1fgMktPostn.Size = New System.Drawing.Size(156, 274)
            Me.c1fgMktPostn.Styles = New C1.Win.C1FlexGrid.CellStyleCollection(resources.GetString("c1fgMktPostn.Styles"))
            Me.c1fgMktPostn.TabIndex = 105
            '
            'lblMktPostn
            '
            Me.lblMktPostn.AutoSize = True
            Me.lblMktPostn.Font = New System.Drawing.Font("Tahoma", 8.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
            Me.lblMktPostn.ForeColor = System.Drawing.Color.Aqua
            Me.lblMktPostn.Location = New System.Drawing.Point(47, 343)
            Me.lblMktPostn.Name = "lblMktPostn"
            Me.lblMktPostn.Size = New System.Drawing.Size(80, 13)
            Me.lblMktPostn.TabIndex = 104
            Me.lblMktPostn.Text = "Market Position"
            '
            'HeaderLine2
            '
            Me.HeaderLine2.LineColor = System.Drawing.Color.Azure
            Me.HeaderLine2.Location = New System.Drawing.Point(48, 328)
            Me.HeaderLine2.Name = "HeaderLine2"
            Me.HeaderLine2.Size = New System.Drawing.Size(80, 9)
            Me.HeaderLine2.SquareColor = System.Drawing.Color.FromArgb(CType(CType(192, Byte), Integer), CType(CType(192, Byte), Integer), CType(CType(0, Byte), Integer))
            Me.HeaderLine2.TabIndex = 102
            '
            'lblShort
            '
            Me.lblShort.AutoSize = True
            Me.lblShort.Font = New System.Drawing.Font("Tahoma", 7.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
            Me.lblShort.ForeColor = System.Drawing.Color.Aqua
            Me.lblShort.Location = New System.Drawing.Point(158, 300)
            Me.lblShort.Name = "lblShort"
            Me.lblShort.Size = New System.Drawing.Size(38, 12)
            Me.lblShort.TabIndex = 95
            Me.lblShort.Text = "SHORT"
            '
            'lblLong
            '
            Me.lblLong.AutoSize = True
            Me.lblLong.Font = New System.Drawing.Font("Tahoma", 7.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
            Me.lblLong.ForeColor = System.Drawing.Color.Aqua
            Me.lblLong.Location = New System.Drawing.Point(42, 300)
            Me.lblLong.Name = "lblLong"
            Me.lblLong.Size = New System.Drawing.Size(32, 12)
            Me.lblLong.TabIndex = 94
            Me.lblLong.Text = "LONG"
            '
            'GaugeControl5
            '
            Me.GaugeControl5.AutoLayout = False
            Me.GaugeControl5.BackColor = System.Drawing.Color.FromArgb(CType(CType(42, Byte), Integer), CType(CType(52, Byte), Integer), CType(CType(67, Byte), Integer))
            Me.GaugeControl5.BorderStyle = DevExpress.XtraEditors.Controls.BorderStyles.NoBorder
            Me.GaugeControl5.Gauges.AddRange(New DevExpress.XtraGauges.Base.IGauge() {Me.DigitalShortDisp})
            Me.GaugeControl5.Location = New System.Drawing.Point(127, 241)
            Me.GaugeControl5.Name = "GaugeControl5"
            Me.GaugeControl5.Size = New System.Drawing.Size(99, 59)
            Me.GaugeControl5.TabIndex = 93
            '
            'DigitalShortDisp
            '
            Me.DigitalShortDisp.AppearanceOff.ContentBrush = New DevExpress.XtraGauges.Core.Drawing.SolidBrushObject("Color:Black")
            Me.DigitalShortDisp.AppearanceOn.BorderBrush = New DevExpress.XtraGauges.Core.Drawing.SolidBrushObject("Color:Gray")
            Me.DigitalShortDisp.AppearanceOn.BorderWidth = 1.0!
            Me.DigitalShortDisp.AppearanceOn.ContentBrush = New DevExpress.XtraGauges.Core.Drawing.SolidBrushObject("Color:Red")
            Me.DigitalShortDisp.BackgroundLayers.AddRange(New DevExpress.XtraGauges.Win.Gauges.Digital.DigitalBackgroundLayerComponent() {Me.DigitalBackgroundLayerComponent2})
            Me.DigitalShortDisp.Bounds = New System.Drawing.Rectangle(-1, 6, 95, 50)
            Me.DigitalShortDisp.DigitCount = 4
            Me.DigitalShortDisp.DisplayMode = DevExpress.XtraGauges.Core.Model.DigitalGaugeDisplayMode.SevenSegment
            Me.DigitalShortDisp.Name = "DigitalShortDisp"
            Me.DigitalShortDisp.Text = "000"
            '
            'DigitalBackgroundLayerComponent2
            '
            Me.DigitalBackgroundLayerComponent2.BottomRight = New DevExpress.XtraGauges.Core.Base.PointF2D(140.0!, 88.0!)
            Me.DigitalBackgroundLayerComponent2.Name = "digitalBackgroundLayerComponent13"
            Me.DigitalBackgroundLayerComponent2.ShapeType = DevExpress.XtraGauges.Core.Model.DigitalBackgroundShapeSetType.Style10
            Me.DigitalBackgroundLayerComponent2.TopLeft = New DevExpress.XtraGauges.Core.Base.PointF2D(20.0!, 0.0!)
            Me.DigitalBackgroundLayerComponent2.ZOrder = 1000
            '
            'GaugeControl4
            '
            Me.GaugeControl4.AutoLayout = False
            Me.GaugeControl4.BackColor = System.Drawing.Color.FromArgb(CType(CType(42, Byte), Integer), CType(CType(52, Byte), Integer), CType(CType(67, Byte), Integer))
            Me.GaugeControl4.BorderStyle = DevExpress.XtraEditors.Controls.BorderStyles.NoBorder
            Me.GaugeControl4.Gauges.AddRange(New DevExpress.XtraGauges.Base.IGauge() {Me.DigitalLongDisp})
            Me.GaugeControl4.Location = New System.Drawing.Point(9, 244)
            Me.GaugeControl4.Name = "GaugeControl4"
            Me.GaugeControl4.Size = New System.Drawing.Size(107, 59)
            Me.GaugeControl4.TabIndex = 92
            '
            'DigitalLongDisp
            '
            Me.DigitalLongDisp.AppearanceOff.ContentBrush = New DevExpress.XtraGauges.Core.Drawing.SolidBrushObject("Color:Black")
            Me.DigitalLongDisp.AppearanceOn.BorderBrush = New DevExpress.XtraGauges.Core.Drawing.SolidBrushObject("Color:Gray")
            Me.DigitalLongDisp.AppearanceOn.BorderWidth = 1.0!
            Me.DigitalLongDisp.AppearanceOn.ContentBrush = New DevExpress.XtraGauges.Core.Drawing.SolidBrushObject("Color:Red")
            Me.DigitalLongDisp.BackgroundLayers.AddRange(New DevExpress.XtraGauges.Win.Gauges.Digital.DigitalBackgroundLayerComponent() {Me.DigitalBackgroundLayerComponent1})
            Me.DigitalLongDisp.Bounds = New System.Drawing.Rectangle(-2, 3, 102, 50)
            Me.DigitalLongDisp.DigitCount = 4
            Me.DigitalLongDisp.DisplayMode = DevExpress.XtraGauges.Core.Model.DigitalGaugeDisplayMode.SevenSegment
            Me.DigitalLongDisp.Name = "DigitalLongDisp"
            Me.DigitalLongDisp.Text = "000"
            '
            'DigitalBackgroundLayerComponent1
            '
            Me.DigitalBackgroundLayerComponent1.BottomRight = New DevExpress.XtraGauges.Core.Base.PointF2D(140.0!, 88.0!)
            Me.DigitalBackgroundLayerComponent1.Name = "digitalBackgroundLayerComponent13"
            Me.DigitalBackgroundLayerComponent1.ShapeType = DevExpress.XtraGauges.Core.Model.DigitalBackgroundShapeSetType.Style10
            Me.DigitalBackgroundLayerComponent1.TopLeft = New DevExpress.XtraGauges.Core.Base.PointF2D(20.0!, 0.0!)
            Me.DigitalBackgroundLayerComponent1.ZOrder = 1000
            '
            'GaugeControl1
            '
            Me.GaugeControl1.BackColor = System.Drawing.Color.FromArgb(CType(CType(42, Byte), Integer), CType(CType(52, Byte), Integer), CType(CType(67, Byte), Integer))
            Me.GaugeControl1.BorderStyle = DevExpress.XtraEditors.Controls.BorderStyles.NoBorder
            Me.GaugeControl1.Controls.Add(Me.lblBaseCapVal)
            Me.GaugeControl1.Controls.Add(Me.lblBaseCap)
            Me.GaugeControl1.Controls.Add(Me.lblPercent)
            Me.GaugeControl1.Controls.Add(Me.lblInitExpo)
            Me.GaugeControl1.Controls.Add(Me.lblProvExpoVal)
            Me.GaugeControl1.Controls.Add(Me.lblInitSpan)
            Me.GaugeControl1.Controls.Add(Me.lblProvSpanVal)
            Me.GaugeControl1.Controls.Add(Me.lblCurrentSpanVal)
            Me.GaugeControl1.Controls.Add(Me.lblCurrentExpoVal)
            Me.GaugeControl1.Controls.Add(Me.lblCurrentExposure)
            Me.GaugeControl1.Controls.Add(Me.lblCurrentSpan)
            Me.GaugeControl1.Gauges.AddRange(New DevExpress.XtraGauges.Base.IGauge() {Me.CircularGauge2})
            Me.GaugeControl1.Location = New System.Drawing.Point(227, 63)
            Me.GaugeControl1.Name = "GaugeControl1"
            Me.GaugeControl1.Size = New System.Drawing.Size(214, 195)
            Me.GaugeControl1.TabIndex = 90
            '
            'lblBaseCapVal
            '
            Me.lblBaseCapVal.AutoSize = True
            Me.lblBaseCapVal.Font = New System.Drawing.Font("Tahoma", 8.25!, System.Drawing.FontStyle.Bold)
            Me.lblBaseCapVal.ForeColor = System.Drawing.Color.FromArgb(CType(CType(171, Byte), Integer), CType(CType(200, Byte), Integer), CType(CType(233, Byte), Integer))
            Me.lblBaseCapVal.Location = New System.Drawing.Point(121, 135)
            Me.lblBaseCapVal.Name = "lblBaseCapVal"
            Me.lblBaseCapVal.Size = New System.Drawing.Size(14, 13)
            Me.lblBaseCapVal.TabIndex = 126
            Me.lblBaseCapVal.Text = "0"
            '
            'lblBaseCap
            '
            Me.lblBaseCap.AutoSize = True
            Me.lblBaseCap.Font = New System.Drawing.Font("Tahoma", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
            Me.lblBaseCap.ForeColor = System.Drawing.Color.FromArgb(CType(CType(171, Byte), Integer), CType(CType(200, Byte), Integer), CType(CType(233, Byte), Integer))
            Me.lblBaseCap.Location = New System.Drawing.Point(53, 135)
            Me.lblBaseCap.Name = "lblBaseCap"
            Me.lblBaseCap.Size = New System.Drawing.Size(66, 13)
            Me.lblBaseCap.TabIndex = 126
            Me.lblBaseCap.Text = "Base Capital"
            '
            'lblPercent
            '
            Me.lblPercent.AutoSize = True
            Me.lblPercent.Font = New System.Drawing.Font("Tahoma", 8.25!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
            Me.lblPercent.ForeColor = System.Drawing.Color.FromArgb(CType(CType(253, Byte), Integer), CType(CType(206, Byte), Integer), CType(CType(0, Byte), Integer))
            Me.lblPercent.Location = New System.Drawing.Point(94, 91)
            Me.lblPercent.Name = "lblPercent"
            Me.lblPercent.Size = New System.Drawing.Size(20, 13)
            Me.lblPercent.TabIndex = 126
            Me.lblPercent.Text = "%"
            '
            'lblInitExpo
            '
            Me.lblInitExpo.AutoSize = True
            Me.lblInitExpo.ForeColor = System.Drawing.Color.FromArgb(CType(CType(156, Byte), Integer), CType(CType(165, Byte), Integer), CType(CType(173, Byte), Integer))
            Me.lblInitExpo.Location = New System.Drawing.Point(131, 176)
            Me.lblInitExpo.Name = "lblInitExpo"
            Me.lblInitExpo.Size = New System.Drawing.Size(77, 13)
            Me.lblInitExpo.TabIndex = 125
            Me.lblInitExpo.Text = "Prev Exposure"
            '
            'lblProvExpoVal
            '
            Me.lblProvExpoVal.Font = New System.Drawing.Font("Tahoma", 8.25!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
            Me.lblProvExpoVal.ForeColor = System.Drawing.Color.White
            Me.lblProvExpoVal.Location = New System.Drawing.Point(132, 164)
            Me.lblProvExpoVal.Name = "lblProvExpoVal"
            Me.lblProvExpoVal.Size = New System.Drawing.Size(72, 13)
            Me.lblProvExpoVal.TabIndex = 125
            Me.lblProvExpoVal.Text = "0"
            Me.lblProvExpoVal.TextAlign = System.Drawing.ContentAlignment.TopRight
            '
            'lblInitSpan
            '
            Me.lblInitSpan.AutoSize = True
            Me.lblInitSpan.ForeColor = System.Drawing.Color.FromArgb(CType(CType(156, Byte), Integer), CType(CType(165, Byte), Integer), CType(CType(173, Byte), Integer))
            Me.lblInitSpan.Location = New System.Drawing.Point(7, 176)
            Me.lblInitSpan.Name = "lblInitSpan"
            Me.lblInitSpan.Size = New System.Drawing.Size(58, 13)
            Me.lblInitSpan.TabIndex = 127
            Me.lblInitSpan.Text = "Prev SPAN"
            '
            'lblProvSpanVal
            '
            Me.lblProvSpanVal.AutoSize = True
            Me.lblProvSpanVal.Font = New System.Drawing.Font("Tahoma", 8.25!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
            Me.lblProvSpanVal.ForeColor = System.Drawing.Color.White
            Me.lblProvSpanVal.Location = New System.Drawing.Point(10, 164)
            Me.lblProvSpanVal.Name = "lblProvSpanVal"
            Me.lblProvSpanVal.Size = New System.Drawing.Size(14, 13)
            Me.lblProvSpanVal.TabIndex = 125
            Me.lblProvSpanVal.Text = "0"
            Me.lblProvSpanVal.TextAlign = System.Drawing.ContentAlignment.TopRight
            '
            'lblCurrentSpanVal
            '
            Me.lblCurrentSpanVal.AutoSize = True
            Me.lblCurrentSpanVal.Font = New System.Drawing.Font("Tahoma", 8.25!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
            Me.lblCurrentSpanVal.ForeColor = System.Drawing.Color.White
            Me.lblCurrentSpanVal.Location = New System.Drawing.Point(13, 24)
            Me.lblCurrentSpanVal.Name = "lblCurrentSpanVal"
            Me.lblCurrentSpanVal.RightToLeft = System.Windows.Forms.RightToLeft.Yes
            Me.lblCurrentSpanVal.Size = New System.Drawing.Size(14, 13)
            Me.lblCurrentSpanVal.TabIndex = 125
            Me.lblCurrentSpanVal.Text = "0"
            Me.lblCurrentSpanVal.TextAlign = System.Drawing.ContentAlignment.TopRight
            '
            'lblCurrentExpoVal
            '
            Me.lblCurrentExpoVal.Font = New System.Drawing.Font("Tahoma", 8.25!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
            Me.lblCurrentExpoVal.ForeColor = System.Drawing.Color.White
            Me.lblCurrentExpoVal.Location = New System.Drawing.Point(132, 23)
            Me.lblCurrentExpoVal.Name = "lblCurrentExpoVal"
            Me.lblCurrentExpoVal.Size = New System.Drawing.Size(72, 13)
            Me.lblCurrentExpoVal.TabIndex = 125
            Me.lblCurrentExpoVal.Text = "0"
            Me.lblCurrentExpoVal.TextAlign = System.Drawing.ContentAlignment.TopRight
            '
            'lblCurrentExposure
            '
            Me.lblCurrentExposure.AutoSize = True
            Me.lblCurrentExposure.ForeColor = System.Drawing.Color.FromArgb(CType(CType(156, Byte), Integer), CType(CType(165, Byte), Integer), CType(CType(173, Byte), Integer))
            Me.lblCurrentExposure.Location = New System.Drawing.Point(115, 10)
            Me.lblCurrentExposure.Name = "lblCurrentExposure"
            Me.lblCurrentExposure.Size = New System.Drawing.Size(92, 13)
            Me.lblCurrentExposure.TabIndex = 126
            Me.lblCurrentExposure.Text = "Current Exposure"
            '
            'lblCurrentSpan
            '
            Me.lblCurrentSpan.AutoSize = True
            Me.lblCurrentSpan.ForeColor = System.Drawing.Color.FromArgb(CType(CType(156, Byte), Integer), CType(CType(165, Byte), Integer), CType(CType(173, Byte), Integer))
            Me.lblCurrentSpan.Location = New System.Drawing.Point(7, 10)
            Me.lblCurrentSpan.Name = "lblCurrentSpan"
            Me.lblCurrentSpan.Size = New System.Drawing.Size(73, 13)
            Me.lblCurrentSpan.TabIndex = 125
            Me.lblCurrentSpan.Text = "Current SPAN"
            '
            'CircularGauge2
            '
            Me.CircularGauge2.BackgroundLayers.AddRange(New DevExpress.XtraGauges.Win.Gauges.Circular.ArcScaleBackgroundLayerComponent() {Me.ArcScaleBackgroundLayerComponent2})
            Me.CircularGauge2.Bounds = New System.Drawing.Rectangle(6, 6, 202, 183)
            Me.CircularGauge2.Name = "CircularGauge2"
            Me.CircularGauge2.Needles.AddRange(New DevExpress.XtraGauges.Win.Gauges.Circular.ArcScaleNeedleComponent() {Me.ArcScaleNeedleComponent2})
            Me.CircularGauge2.Scales.AddRange(New DevExpress.XtraGauges.Win.Gauges.Circular.ArcScaleComponent() {Me.ArcScaleComponent3, Me.ArcScaleComponent4})
            Me.CircularGauge2.SpindleCaps.AddRange(New DevExpress.XtraGauges.Win.Gauges.Circular.ArcScaleSpindleCapComponent() {Me.ArcScaleSpindleCapComponent1})
            '
            'ArcScaleBackgroundLayerComponent2
            '
            Me.ArcScaleBackgroundLayerComponent2.ArcScale = Me.ArcScaleComponent3
            Me.ArcScaleBackgroundLayerComponent2.Name = "bg1"
            Me.ArcScaleBackgroundLayerComponent2.ScaleCenterPos = New DevExpress.XtraGauges.Core.Base.PointF2D(0.5!, 0.71!)
            Me.ArcScaleBackgroundLayerComponent2.ShapeType = DevExpress.XtraGauges.Core.Model.BackgroundLayerShapeType.DX_L6
            Me.ArcScaleBackgroundLayerComponent2.Size = New System.Drawing.SizeF(250.0!, 176.0!)
            Me.ArcScaleBackgroundLayerComponent2.ZOrder = 1000
            '
            'ArcScaleComponent3
            '
            Me.ArcScaleComponent3.AppearanceTickmarkText.Font = New System.Drawing.Font("Tahoma", 12.0!)
            Me.ArcScaleComponent3.AppearanceTickmarkText.TextBrush = New DevExpress.XtraGauges.Core.Drawing.SolidBrushObject("Color:Black")
            Me.ArcScaleComponent3.Center = New DevExpress.XtraGauges.Core.Base.PointF2D(125.0!, 165.0!)
            Me.ArcScaleComponent3.EndAngle = 0.0!
            Me.ArcScaleComponent3.MajorTickCount = 10
            Me.ArcScaleComponent3.MajorTickmark.FormatString = "{0:F0}"
            Me.ArcScaleComponent3.MajorTickmark.ShapeOffset = -14.0!
            Me.ArcScaleComponent3.MajorTickmark.ShapeScale = New DevExpress.XtraGauges.Core.Base.FactorF2D(0.6!, 0.8!)
            Me.ArcScaleComponent3.MajorTickmark.ShapeType = DevExpress.XtraGauges.Core.Model.TickmarkShapeType.Style17
            Me.ArcScaleComponent3.MajorTickmark.TextOffset = -27.0!
            Me.ArcScaleComponent3.MajorTickmark.TextOrientation = DevExpress.XtraGauges.Core.Model.LabelOrientation.OutCenter
            Me.ArcScaleComponent3.MaxValue = 100.0!
            Me.ArcScaleComponent3.MinorTickCount = 5
            Me.ArcScaleComponent3.MinorTickmark.ShapeOffset = -7.0!
            Me.ArcScaleComponent3.MinorTickmark.ShapeScale = New DevExpress.XtraGauges.Core.Base.FactorF2D(0.6!, 1.0!)
            Me.ArcScaleComponent3.MinorTickmark.ShapeType = DevExpress.XtraGauges.Core.Model.TickmarkShapeType.Style14
            Me.ArcScaleComponent3.MinValue = 10.0!
            Me.ArcScaleComponent3.Name = "scale1"
            Me.ArcScaleComponent3.RadiusX = 123.0!
            Me.ArcScaleComponent3.RadiusY = 123.0!
            Me.ArcScaleComponent3.StartAngle = -180.0!
            Me.ArcScaleComponent3.Value = 10.0!
            '
            'ArcScaleNeedleComponent2
            '
            Me.ArcScaleNeedleComponent2.ArcScale = Me.ArcScaleComponent3
            Me.ArcScaleNeedleComponent2.EndOffset = 5.0!
            Me.ArcScaleNeedleComponent2.Name = "needle1"
            Me.ArcScaleNeedleComponent2.ShapeType = DevExpress.XtraGauges.Core.Model.NeedleShapeType.Style5
            Me.ArcScaleNeedleComponent2.StartOffset = -21.0!
            Me.ArcScaleNeedleComponent2.ZOrder = -50
            '
            'ArcScaleComponent4
            '
            Me.ArcScaleComponent4.AppearanceTickmarkText.Font = New System.Drawing.Font("Microsoft Sans Serif", 8.0!, System.Drawing.FontStyle.Bold)
            Me.ArcScaleComponent4.AppearanceTickmarkText.TextBrush = New DevExpress.XtraGauges.Core.Drawing.SolidBrushObject("Color:LightBlue")
            Me.ArcScaleComponent4.Center = New DevExpress.XtraGauges.Core.Base.PointF2D(125.0!, 165.0!)
            Me.ArcScaleComponent4.EndAngle = -30.0!
            Me.ArcScaleComponent4.MajorTickCount = 1
            Me.ArcScaleComponent4.MajorTickmark.FormatString = "{0:F0}"
            Me.ArcScaleComponent4.MajorTickmark.ShapeOffset = -6.0!
            Me.ArcScaleComponent4.MajorTickmark.ShapeType = DevExpress.XtraGauges.Core.Model.TickmarkShapeType.Style18
            Me.ArcScaleComponent4.MajorTickmark.TextOffset = -20.0!
            Me.ArcScaleComponent4.MajorTickmark.TextOrientation = DevExpress.XtraGauges.Core.Model.LabelOrientation.OutCenter
            Me.ArcScaleComponent4.MaxValue = 0.0!
            Me.ArcScaleComponent4.MinorTickCount = 4
            Me.ArcScaleComponent4.MinorTickmark.ShapeOffset = -1.5!
            Me.ArcScaleComponent4.MinorTickmark.ShapeType = DevExpress.XtraGauges.Core.Model.TickmarkShapeType.Style19
            Me.ArcScaleComponent4.Name = "scale2"
            Me.ArcScaleComponent4.RadiusX = 70.0!
            Me.ArcScaleComponent4.RadiusY = 70.0!
            Me.ArcScaleComponent4.StartAngle = -180.0!
            Me.ArcScaleComponent4.ZOrder = -1
            '
            'ArcScaleSpindleCapComponent1
            '
            Me.ArcScaleSpindleCapComponent1.ArcScale = Me.ArcScaleComponent3
            Me.ArcScaleSpindleCapComponent1.Name = "cap1"
            Me.ArcScaleSpindleCapComponent1.ShapeType = DevExpress.XtraGauges.Core.Model.SpindleCapShapeType.Style4
            Me.ArcScaleSpindleCapComponent1.Size = New System.Drawing.SizeF(16.0!, 16.0!)
            Me.ArcScaleSpindleCapComponent1.ZOrder = -100
            '
            'cmnuCDashBrd
            '
            Me.cmnuCDashBrd.Items.AddRange(New System.Windows.Forms.ToolStripItem() {Me.cmnuRefresh, Me.cmnuCBODPosn, Me.cmnuCBODCashPosn, Me.cmnuCBODFnoPosn, Me.cmnuClientPosn, Me.cmnuCPosnCash, Me.cmnuCPosnCashSegWise, Me.cmnuCPosnFNO, Me.cmnuScripClMargin, Me.cmnuScripWiseBCashQty, Me.cmnuScripWiseNCashQty, Me.cmnuScripWiseFNOQty, Me.cmnuBCashClWiseTerminal, Me.cmnuNCashClWiseTerminal, Me.cmnuNFNOClWiseTerminal, Me.mnuTBSECashTO, Me.mnuTNSECashTO, Me.mnuTNSEFNOTO, Me.cmnuMCXClPosnBOD, Me.cmnuNCDEXClPosnBOD, Me.cmnuNSECurrClPosnBOD, Me.cmnuMCXCurrClPosnBOD, Me.mnuOverallCashTO})
            Me.cmnuCDashBrd.Name = "cmnuCDashBrd"
            Me.cmnuCDashBrd.ShowItemToolTips = False
            Me.cmnuCDashBrd.Size = New System.Drawing.Size(271, 510)
            '
            'cmnuRefresh
            '
            Me.cmnuRefresh.Name = "cmnuRefresh"
            Me.cmnuRefresh.Size = New System.Drawing.Size(270, 22)
            Me.cmnuRefresh.Text = "Refresh"
            '
            'cmnuCBODPosn
            '
            Me.cmnuCBODPosn.Name = "cmnuCBODPosn"
            Me.cmnuCBODPosn.Size = New System.Drawing.Size(270, 22)
            Me.cmnuCBODPosn.Text = "Position"
            Me.cmnuCBODPosn.Visible = False
            '
            'cmnuCBODCashPosn
            '
            Me.cmnuCBODCashPosn.Name = "cmnuCBODCashPosn"
            Me.cmnuCBODCashPosn.Size = New System.Drawing.Size(270, 22)
            Me.cmnuCBODCashPosn.Text = "Cash Position"
            Me.cmnuCBODCashPosn.Visible = False
            '
            'cmnuCBODFnoPosn
            '
            Me.cmnuCBODFnoPosn.Name = "cmnuCBODFnoPosn"
            Me.cmnuCBODFnoPosn.Size = New System.Drawing.Size(270, 22)
            Me.cmnuCBODFnoPosn.Text = "FNO Position"
            Me.cmnuCBODFnoPosn.Visible = False
            '
            'cmnuClientPosn
            '
            Me.cmnuClientPosn.Name = "cmnuClientPosn"
            Me.cmnuClientPosn.Size = New System.Drawing.Size(270, 22)
            Me.cmnuClientPosn.Text = "Intra-Day Combined Posn"
            Me.cmnuClientPosn.Visible = False
            '
            'cmnuCPosnCash
            '
            Me.cmnuCPosnCash.Name = "cmnuCPosnCash"
            Me.cmnuCPosnCash.Size = New System.Drawing.Size(270, 22)
            Me.cmnuCPosnCash.Text = "Intra-Day Cash Position"
            Me.cmnuCPosnCash.Visible = False
            '
            'cmnuCPosnCashSegWise
            '
            Me.cmnuCPosnCashSegWise.Name = "cmnuCPosnCashSegWise"
            Me.cmnuCPosnCashSegWise.Size = New System.Drawing.Size(270, 22)
            Me.cmnuCPosnCashSegWise.Text = "Intra-Day Cash Segment Wise Position"
            Me.cmnuCPosnCashSegWise.Visible = False
            '
            'cmnuCPosnFNO
            '
            Me.cmnuCPosnFNO.Name = "cmnuCPosnFNO"
            Me.cmnuCPosnFNO.Size = New System.Drawing.Size(270, 22)
            Me.cmnuCPosnFNO.Text = "Intra-Day FNO Position"
            Me.cmnuCPosnFNO.Visible = False
            '
            'cmnuScripClMargin
            '
            Me.cmnuScripClMargin.Name = "cmnuScripClMargin"
            Me.cmnuScripClMargin.Size = New System.Drawing.Size(270, 22)
            Me.cmnuScripClMargin.Text = "Scrip Wise Client Margin"
            Me.cmnuScripClMargin.Visible = False
            '
            'cmnuScripWiseBCashQty
            '
            Me.cmnuScripWiseBCashQty.Name = "cmnuScripWiseBCashQty"
            Me.cmnuScripWiseBCashQty.Size = New System.Drawing.Size(270, 22)
            Me.cmnuScripWiseBCashQty.Text = "Scrip Wise BSE Cash Qty"
            Me.cmnuScripWiseBCashQty.Visible = False
            '
            'cmnuScripWiseNCashQty
            '
            Me.cmnuScripWiseNCashQty.Name = "cmnuScripWiseNCashQty"
            Me.cmnuScripWiseNCashQty.Size = New System.Drawing.Size(270, 22)
            Me.cmnuScripWiseNCashQty.Text = "Scrip Wise NSE Cash Qty "
            Me.cmnuScripWiseNCashQty.Visible = False
            '
            'cmnuScripWiseFNOQty
            '
            Me.cmnuScripWiseFNOQty.Name = "cmnuScripWiseFNOQty"
            Me.cmnuScripWiseFNOQty.Size = New System.Drawing.Size(270, 22)
            Me.cmnuScripWiseFNOQty.Text = "Scrip Wise NSE FNO Qty"
            Me.cmnuScripWiseFNOQty.Visible = False
            '
            'cmnuBCashClWiseTerminal
            '
            Me.cmnuBCashClWiseTerminal.Name = "cmnuBCashClWiseTerminal"
            Me.cmnuBCashClWiseTerminal.Size = New System.Drawing.Size(270, 22)
            Me.cmnuBCashClWiseTerminal.Text = "Client Wise BSE Cash Terminal"
            '
            'cmnuNCashClWiseTerminal
            '
            Me.cmnuNCashClWiseTerminal.Name = "cmnuNCashClWiseTerminal"
            Me.cmnuNCashClWiseTerminal.Size = New System.Drawing.Size(270, 22)
            Me.cmnuNCashClWiseTerminal.Text = "Client Wise NSE Cash Terminal"
            '
            'cmnuNFNOClWiseTerminal
            '
            Me.cmnuNFNOClWiseTerminal.Name = "cmnuNFNOClWiseTerminal"
            Me.cmnuNFNOClWiseTerminal.Size = New System.Drawing.Size(270, 22)
            Me.cmnuNFNOClWiseTerminal.Text = "Client Wise NSE FNO Terminal"
            '
            'mnuTBSECashTO
            '
            Me.mnuTBSECashTO.Name = "mnuTBSECashTO"
            Me.mnuTBSECashTO.Size = New System.Drawing.Size(270, 22)
            Me.mnuTBSECashTO.Text = "&BSE Cash Turn-Over"
            '
            'mnuTNSECashTO
            '
            Me.mnuTNSECashTO.Name = "mnuTNSECashTO"
            Me.mnuTNSECashTO.Size = New System.Drawing.Size(270, 22)
            Me.mnuTNSECashTO.Text = "&NSE Cash Turn-Over"
            '
            'mnuTNSEFNOTO
            '
            Me.mnuTNSEFNOTO.Name = "mnuTNSEFNOTO"
            Me.mnuTNSEFNOTO.Size = New System.Drawing.Size(270, 22)
            Me.mnuTNSEFNOTO.Text = "NSE &FNO Turn-Over"
            '
            'cmnuMCXClPosnBOD
            '
            Me.cmnuMCXClPosnBOD.Name = "cmnuMCXClPosnBOD"
            Me.cmnuMCXClPosnBOD.Size = New System.Drawing.Size(270, 22)
            Me.cmnuMCXClPosnBOD.Text = "MCX Client BOD Position"
            Me.cmnuMCXClPosnBOD.Visible = False
            '
            'cmnuNCDEXClPosnBOD
            '
            Me.cmnuNCDEXClPosnBOD.Name = "cmnuNCDEXClPosnBOD"
            Me.cmnuNCDEXClPosnBOD.Size = New System.Drawing.Size(270, 22)
            Me.cmnuNCDEXClPosnBOD.Text = "NCDEX Client BOD Position"
            Me.cmnuNCDEXClPosnBOD.Visible = False
            '
            'cmnuNSECurrClPosnBOD
            '
            Me.cmnuNSECurrClPosnBOD.Name = "cmnuNSECurrClPosnBOD"
            Me.cmnuNSECurrClPosnBOD.Size = New System.Drawing.Size(270, 22)
            Me.cmnuNSECurrClPosnBOD.Text = "NSE Currency Client BOD Position"
            Me.cmnuNSECurrClPosnBOD.Visible = False
            '
            'cmnuMCXCurrClPosnBOD
            '
            Me.cmnuMCXCurrClPosnBOD.Name = "cmnuMCXCurrClPosnBOD"
            Me.cmnuMCXCurrClPosnBOD.Size = New System.Drawing.Size(270, 22)
            Me.cmnuMCXCurrClPosnBOD.Text = "MCX Currency Client BOD Position"
            Me.cmnuMCXCurrClPosnBOD.Visible = False
            '
            'mnuOverallCashTO
            '
            Me.mnuOverallCashTO.Name = "mnuOverallCashTO"
            Me.mnuOverallCashTO.Size = New System.Drawing.Size(270, 22)
            Me.mnuOverallCashTO.Text = "Overall &Cash Turn-Over"
            '
            'frmDashBoardCEONew
            '
            Me.AutoScaleDimensions = New System.Drawing.SizeF(6.0!, 13.0!)
            Me.AutoScaleMode = System.Windows.Forms.AutoScaleMode.Font
            Me.AutoScroll = True
            Me.BackColor = System.Drawing.Color.FromArgb(CType(CType(42, Byte), Integer), CType(CType(52, Byte), Integer), CType(CType(67, Byte), Integer))
            Me.ClientSize = New System.Drawing.Size(1156, 688)
            Me.Controls.Add(Me.Panel1)
            Me.Controls.Add(Me.Panel2)
            Me.Font = New System.Drawing.Font("Tahoma", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
            Me.FormBorderStyle = System.Windows.Forms.FormBorderStyle.FixedDialog
            Me.KeyPreview = True
            Me.MaximizeBox = False
            Me.Name = "frmDashBoardCEONew"
            Me.SizeGripStyle = System.Windows.Forms.SizeGripStyle.Show
            Me.Text = "CEO Dash Board New"
            Me.GaugeControl3.ResumeLayout(False)
            Me.GaugeControl3.PerformLayout()
            CType(Me.CircularGauge4, System.ComponentModel.ISupportInitialize).EndInit()
            CType(Me.ArcScaleBackgroundLayerComponent9, System.ComponentModel.ISupportInitialize).EndInit()
            CType(Me.ArcScaleComponent8, System.ComponentModel.ISupportInitialize).EndInit()
            CType(Me.ArcScaleBackgroundLayerComponent10, System.ComponentModel.ISupportInitialize).EndInit()
            CType(Me.ArcScaleNeedleComponent6, System.ComponentModel.ISupportInitialize).EndInit()
            CType(Me.ArcScaleBackgroundLayerComponent6, System.ComponentModel.ISupportInitialize).EndInit()
            Me.Panel2.ResumeLayout(False)
            Me.Panel2.PerformLayout()
            Me.Panel1.ResumeLayout(False)
            Me.Panel1.PerformLayout()
            Me.GaugeControl2.ResumeLayout(False)
            Me.GaugeControl2.PerformLayout()
            CType(Me.CircularGauge3, System.ComponentModel.ISupportInitialize).EndInit()
            CType(Me.ArcScaleBackgroundLayerComponent5, System.ComponentModel.ISupportInitialize).EndInit()
            CType(Me.ArcScaleComponent6, System.ComponentModel.ISupportInitialize).EndInit()
            CType(Me.ArcScaleBackgroundLayerComponent1, System.ComponentModel.ISupportInitialize).EndInit()
            CType(Me.ArcScaleNeedleComponent4, System.ComponentModel.ISupportInitialize).EndInit()
            CType(Me.c1fgM2MGrpWise, System.ComponentModel.ISupportInitialize).EndInit()
            CType(Me.c1fgM2M, System.ComponentModel.ISupportInitialize).EndInit()
            CType(Me.c1fgMgn, System.ComponentModel.ISupportInitialize).EndInit()
            CType(Me.txtValueClient.Properties, System.ComponentModel.ISupportInitialize).EndInit()
            CType(Me.CheckEditShowOthersClient.Properties, System.ComponentModel.ISupportInitialize).EndInit()
            CType(SimpleDiagram3D1, System.ComponentModel.ISupportInitialize).EndInit()
            CType(Pie3DSeriesLabel1, System.ComponentModel.ISupportInitialize).EndInit()
            CType(Pie3DSeriesView1, System.ComponentModel.ISupportInitialize).EndInit()
            CType(Series1, System.ComponentModel.ISupportInitialize).EndInit()
            CType(Pie3DSeriesLabel2, System.ComponentModel.ISupportInitialize).EndInit()
            CType(Pie3DSeriesView2, System.ComponentModel.ISupportInitialize).EndInit()
            CType(Me.ChartCtrlScripClient, System.ComponentModel.ISupportInitialize).EndInit()
            CType(Me.checkEditShowOthers.Properties, System.ComponentModel.ISupportInitialize).EndInit()
            CType(Me.txtValue.Properties, System.ComponentModel.ISupportInitialize).EndInit()
            CType(SimpleDiagram3D2, System.ComponentModel.ISupportInitialize).EndInit()
            CType(Pie3DSeriesLabel3, System.ComponentModel.ISupportInitialize).EndInit()
            CType(Pie3DSeriesView3, System.ComponentModel.ISupportInitialize).EndInit()
            CType(Series2, System.ComponentModel.ISupportInitialize).EndInit()
            CType(Pie3DSeriesLabel4, System.ComponentModel.ISupportInitialize).EndInit()
            CType(Pie3DSeriesView4, System.ComponentModel.ISupportInitialize).EndInit()
            CType(Me.ChartCtrlScrip, System.ComponentModel.ISupportInitialize).EndInit()
            CType(Me.c1fgMktPostn, System.ComponentModel.ISupportInitialize).EndInit()
            CType(Me.DigitalShortDisp, System.ComponentModel.ISupportInitialize).EndInit()
            CType(Me.DigitalBackgroundLayerComponent2, System.ComponentModel.ISupportInitialize).EndInit()
            CType(Me.DigitalLongDisp, System.ComponentModel.ISupportInitialize).EndInit()
            CType(Me.DigitalBackgroundLayerComponent1, System.ComponentModel.ISupportInitialize).EndInit()
            Me.GaugeControl1.ResumeLayout(False)
            Me.GaugeControl1.PerformLayout()
            CType(Me.CircularGauge2, System.ComponentModel.ISupportInitialize).EndInit()
            CType(Me.ArcScaleBackgroundLayerComponent2, System.ComponentModel.ISupportInitialize).EndInit()
            CType(Me.ArcScaleComponent3, System.ComponentModel.ISupportInitialize).EndInit()
            CType(Me.ArcScaleNeedleComponent2, System.ComponentModel.ISupportInitialize).EndInit()
            CType(Me.ArcScaleComponent4, System.ComponentModel.ISupportInitialize).EndInit()
            CType(Me.ArcScaleSpindleCapComponent1, System.ComponentModel.ISupportInitialize).EndInit()
            Me.cmnuCDashBrd.ResumeLayout(False)
            Me.ResumeLayout(False)

        End Sub

    End Class
End Namespace
