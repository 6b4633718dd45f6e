Namespace xHawkEyeClient
Partial Class frmRMDashBoard
    Inherits System.Windows.Forms.Form

    'NOTE: The following procedure is required by the Windows Form Designer
    'It can be modified using the Windows Form Designer.  
    'Do not modify it using the code editor.
    <System.Diagnostics.DebuggerStepThrough()> _
    Private Sub InitializeComponent()
        Me.components = New System.ComponentModel.Container
        Dim resources As System.ComponentModel.ComponentResourceManager = New System.ComponentModel.ComponentResourceManager(GetType(frmRMDashBoard))
        Dim SimpleDiagram3D7 As DevExpress.XtraCharts.SimpleDiagram3D = New DevExpress.XtraCharts.SimpleDiagram3D
        Dim HatchFillOptions13 As DevExpress.XtraCharts.HatchFillOptions = New DevExpress.XtraCharts.HatchFillOptions
        Dim Series7 As DevExpress.XtraCharts.Series = New DevExpress.XtraCharts.Series
        Dim Doughnut3DSeriesLabel9 As DevExpress.XtraCharts.Doughnut3DSeriesLabel = New DevExpress.XtraCharts.Doughnut3DSeriesLabel
        Dim PiePointOptions13 As DevExpress.XtraCharts.PiePointOptions = New DevExpress.XtraCharts.PiePointOptions
        Dim PiePointOptions14 As DevExpress.XtraCharts.PiePointOptions = New DevExpress.XtraCharts.PiePointOptions
        Dim Doughnut3DSeriesView5 As DevExpress.XtraCharts.Doughnut3DSeriesView = New DevExpress.XtraCharts.Doughnut3DSeriesView
        Dim Doughnut3DSeriesLabel10 As DevExpress.XtraCharts.Doughnut3DSeriesLabel = New DevExpress.XtraCharts.Doughnut3DSeriesLabel
        Dim Doughnut3DSeriesView6 As DevExpress.XtraCharts.Doughnut3DSeriesView = New DevExpress.XtraCharts.Doughnut3DSeriesView
        Dim ChartTitle2 As DevExpress.XtraCharts.ChartTitle = New DevExpress.XtraCharts.ChartTitle
        Dim SimpleDiagram3D8 As DevExpress.XtraCharts.SimpleDiagram3D = New DevExpress.XtraCharts.SimpleDiagram3D
        Dim Series8 As DevExpress.XtraCharts.Series = New DevExpress.XtraCharts.Series
        Dim Doughnut3DSeriesLabel11 As DevExpress.XtraCharts.Doughnut3DSeriesLabel = New DevExpress.XtraCharts.Doughnut3DSeriesLabel
        Dim PiePointOptions11 As DevExpress.XtraCharts.PiePointOptions = New DevExpress.XtraCharts.PiePointOptions
        Dim PiePointOptions12 As DevExpress.XtraCharts.PiePointOptions = New DevExpress.XtraCharts.PiePointOptions
        Dim Doughnut3DSeriesView7 As DevExpress.XtraCharts.Doughnut3DSeriesView = New DevExpress.XtraCharts.Doughnut3DSeriesView
        Dim Doughnut3DSeriesLabel12 As DevExpress.XtraCharts.Doughnut3DSeriesLabel = New DevExpress.XtraCharts.Doughnut3DSeriesLabel
        Dim PiePointOptions15 As DevExpress.XtraCharts.PiePointOptions = New DevExpress.XtraCharts.PiePointOptions
        Dim Doughnut3DSeriesView8 As DevExpress.XtraCharts.Doughnut3DSeriesView = New DevExpress.XtraCharts.Doughnut3DSeriesView
        Dim ChartTitle3 As DevExpress.XtraCharts.ChartTitle = New DevExpress.XtraCharts.ChartTitle
        Dim ScaleLabel33 As DevExpress.XtraGauges.Core.Model.ScaleLabel = New DevExpress.XtraGauges.Core.Model.ScaleLabel
        Dim ScaleIndicatorState50 As DevExpress.XtraGauges.Core.Model.ScaleIndicatorState = New DevExpress.XtraGauges.Core.Model.ScaleIndicatorState
        Dim ScaleIndicatorState51 As DevExpress.XtraGauges.Core.Model.ScaleIndicatorState = New DevExpress.XtraGauges.Core.Model.ScaleIndicatorState
        Dim ScaleIndicatorState52 As DevExpress.XtraGauges.Core.Model.ScaleIndicatorState = New DevExpress.XtraGauges.Core.Model.ScaleIndicatorState
        Dim ScaleIndicatorState53 As DevExpress.XtraGauges.Core.Model.ScaleIndicatorState = New DevExpress.XtraGauges.Core.Model.ScaleIndicatorState
        Dim ScaleIndicatorState54 As DevExpress.XtraGauges.Core.Model.ScaleIndicatorState = New DevExpress.XtraGauges.Core.Model.ScaleIndicatorState
        Dim ScaleIndicatorState55 As DevExpress.XtraGauges.Core.Model.ScaleIndicatorState = New DevExpress.XtraGauges.Core.Model.ScaleIndicatorState
        Dim ScaleIndicatorState56 As DevExpress.XtraGauges.Core.Model.ScaleIndicatorState = New DevExpress.XtraGauges.Core.Model.ScaleIndicatorState
        Dim ScaleIndicatorState57 As DevExpress.XtraGauges.Core.Model.ScaleIndicatorState = New DevExpress.XtraGauges.Core.Model.ScaleIndicatorState
        Dim ScaleIndicatorState58 As DevExpress.XtraGauges.Core.Model.ScaleIndicatorState = New DevExpress.XtraGauges.Core.Model.ScaleIndicatorState
        Dim ScaleIndicatorState59 As DevExpress.XtraGauges.Core.Model.ScaleIndicatorState = New DevExpress.XtraGauges.Core.Model.ScaleIndicatorState
        Dim ScaleIndicatorState60 As DevExpress.XtraGauges.Core.Model.ScaleIndicatorState = New DevExpress.XtraGauges.Core.Model.ScaleIndicatorState
        Dim ScaleIndicatorState61 As DevExpress.XtraGauges.Core.Model.ScaleIndicatorState = New DevExpress.XtraGauges.Core.Model.ScaleIndicatorState
        Dim ScaleIndicatorState62 As DevExpress.XtraGauges.Core.Model.ScaleIndicatorState = New DevExpress.XtraGauges.Core.Model.ScaleIndicatorState
        Dim ScaleIndicatorState63 As DevExpress.XtraGauges.Core.Model.ScaleIndicatorState = New DevExpress.XtraGauges.Core.Model.ScaleIndicatorState
        Dim ScaleIndicatorState64 As DevExpress.XtraGauges.Core.Model.ScaleIndicatorState = New DevExpress.XtraGauges.Core.Model.ScaleIndicatorState
        Dim ScaleIndicatorState65 As DevExpress.XtraGauges.Core.Model.ScaleIndicatorState = New DevExpress.XtraGauges.Core.Model.ScaleIndicatorState
        Dim ScaleIndicatorState66 As DevExpress.XtraGauges.Core.Model.ScaleIndicatorState = New DevExpress.XtraGauges.Core.Model.ScaleIndicatorState
        Dim ScaleIndicatorState67 As DevExpress.XtraGauges.Core.Model.ScaleIndicatorState = New DevExpress.XtraGauges.Core.Model.ScaleIndicatorState
        Dim ScaleIndicatorState68 As DevExpress.XtraGauges.Core.Model.ScaleIndicatorState = New DevExpress.XtraGauges.Core.Model.ScaleIndicatorState
        Dim ScaleIndicatorState69 As DevExpress.XtraGauges.Core.Model.ScaleIndicatorState = New DevExpress.XtraGauges.Core.Model.ScaleIndicatorState
        Dim ScaleIndicatorState70 As DevExpress.XtraGauges.Core.Model.ScaleIndicatorState = New DevExpress.XtraGauges.Core.Model.ScaleIndicatorState
        Dim ScaleIndicatorState71 As DevExpress.XtraGauges.Core.Model.ScaleIndicatorState = New DevExpress.XtraGauges.Core.Model.ScaleIndicatorState
        Dim ScaleIndicatorState72 As DevExpress.XtraGauges.Core.Model.ScaleIndicatorState = New DevExpress.XtraGauges.Core.Model.ScaleIndicatorState
        Dim ScaleIndicatorState73 As DevExpress.XtraGauges.Core.Model.ScaleIndicatorState = New DevExpress.XtraGauges.Core.Model.ScaleIndicatorState
        Dim ScaleIndicatorState74 As DevExpress.XtraGauges.Core.Model.ScaleIndicatorState = New DevExpress.XtraGauges.Core.Model.ScaleIndicatorState
        Dim ScaleIndicatorState75 As DevExpress.XtraGauges.Core.Model.ScaleIndicatorState = New DevExpress.XtraGauges.Core.Model.ScaleIndicatorState
        Dim ScaleIndicatorState76 As DevExpress.XtraGauges.Core.Model.ScaleIndicatorState = New DevExpress.XtraGauges.Core.Model.ScaleIndicatorState
        Dim ScaleIndicatorState77 As DevExpress.XtraGauges.Core.Model.ScaleIndicatorState = New DevExpress.XtraGauges.Core.Model.ScaleIndicatorState
        Dim ScaleIndicatorState78 As DevExpress.XtraGauges.Core.Model.ScaleIndicatorState = New DevExpress.XtraGauges.Core.Model.ScaleIndicatorState
        Dim ScaleIndicatorState79 As DevExpress.XtraGauges.Core.Model.ScaleIndicatorState = New DevExpress.XtraGauges.Core.Model.ScaleIndicatorState
        Dim ScaleIndicatorState80 As DevExpress.XtraGauges.Core.Model.ScaleIndicatorState = New DevExpress.XtraGauges.Core.Model.ScaleIndicatorState
        Dim ScaleIndicatorState81 As DevExpress.XtraGauges.Core.Model.ScaleIndicatorState = New DevExpress.XtraGauges.Core.Model.ScaleIndicatorState
        Dim ScaleIndicatorState82 As DevExpress.XtraGauges.Core.Model.ScaleIndicatorState = New DevExpress.XtraGauges.Core.Model.ScaleIndicatorState
        Dim ScaleIndicatorState83 As DevExpress.XtraGauges.Core.Model.ScaleIndicatorState = New DevExpress.XtraGauges.Core.Model.ScaleIndicatorState
        Dim ScaleIndicatorState84 As DevExpress.XtraGauges.Core.Model.ScaleIndicatorState = New DevExpress.XtraGauges.Core.Model.ScaleIndicatorState
        Dim ScaleIndicatorState85 As DevExpress.XtraGauges.Core.Model.ScaleIndicatorState = New DevExpress.XtraGauges.Core.Model.ScaleIndicatorState
        Dim ScaleIndicatorState86 As DevExpress.XtraGauges.Core.Model.ScaleIndicatorState = New DevExpress.XtraGauges.Core.Model.ScaleIndicatorState
        Dim ScaleIndicatorState87 As DevExpress.XtraGauges.Core.Model.ScaleIndicatorState = New DevExpress.XtraGauges.Core.Model.ScaleIndicatorState
        Dim ScaleIndicatorState88 As DevExpress.XtraGauges.Core.Model.ScaleIndicatorState = New DevExpress.XtraGauges.Core.Model.ScaleIndicatorState
        Dim ScaleIndicatorState89 As DevExpress.XtraGauges.Core.Model.ScaleIndicatorState = New DevExpress.XtraGauges.Core.Model.ScaleIndicatorState
        Dim ScaleIndicatorState90 As DevExpress.XtraGauges.Core.Model.ScaleIndicatorState = New DevExpress.XtraGauges.Core.Model.ScaleIndicatorState
        Dim ScaleIndicatorState91 As DevExpress.XtraGauges.Core.Model.ScaleIndicatorState = New DevExpress.XtraGauges.Core.Model.ScaleIndicatorState
        Dim ScaleIndicatorState92 As DevExpress.XtraGauges.Core.Model.ScaleIndicatorState = New DevExpress.XtraGauges.Core.Model.ScaleIndicatorState
        Dim ScaleIndicatorState93 As DevExpress.XtraGauges.Core.Model.ScaleIndicatorState = New DevExpress.XtraGauges.Core.Model.ScaleIndicatorState
        Dim ScaleIndicatorState94 As DevExpress.XtraGauges.Core.Model.ScaleIndicatorState = New DevExpress.XtraGauges.Core.Model.ScaleIndicatorState
        Dim ScaleIndicatorState95 As DevExpress.XtraGauges.Core.Model.ScaleIndicatorState = New DevExpress.XtraGauges.Core.Model.ScaleIndicatorState
        Dim ScaleIndicatorState96 As DevExpress.XtraGauges.Core.Model.ScaleIndicatorState = New DevExpress.XtraGauges.Core.Model.ScaleIndicatorState
        Dim ScaleIndicatorState97 As DevExpress.XtraGauges.Core.Model.ScaleIndicatorState = New DevExpress.XtraGauges.Core.Model.ScaleIndicatorState
        Dim ScaleIndicatorState98 As DevExpress.XtraGauges.Core.Model.ScaleIndicatorState = New DevExpress.XtraGauges.Core.Model.ScaleIndicatorState
        Dim ScaleIndicatorState99 As DevExpress.XtraGauges.Core.Model.ScaleIndicatorState = New DevExpress.XtraGauges.Core.Model.ScaleIndicatorState
        Me.TreeView1 = New System.Windows.Forms.TreeView
        Me.c1fgTO = New C1.Win.C1FlexGrid.C1FlexGrid
        Me.Panel1 = New System.Windows.Forms.Panel
        Me.Label6 = New System.Windows.Forms.Label
        Me.Label5 = New System.Windows.Forms.Label
        Me.Label2 = New System.Windows.Forms.Label
        Me.searchbtn = New System.Windows.Forms.Button
        Me.TextBox1 = New System.Windows.Forms.TextBox
        Me.Label1 = New System.Windows.Forms.Label
        Me.HoldinPosnGrid = New C1.Win.C1FlexGrid.C1FlexGrid
        Me.ChartCtrlScrip = New DevExpress.XtraCharts.ChartControl
        Me.ChartCtrlScripClient = New DevExpress.XtraCharts.ChartControl
        Me.c1fgMgn = New C1.Win.C1FlexGrid.C1FlexGrid
        Me.lblRefresh = New System.Windows.Forms.Label
        Me.Label3 = New System.Windows.Forms.Label
        Me.Timer1 = New System.Windows.Forms.Timer(Me.components)
        Me.ToolTip1 = New System.Windows.Forms.ToolTip(Me.components)
        Me.BranchSummGrid = New C1.Win.C1FlexGrid.C1FlexGrid
        Me.TopCrClientsGrid = New C1.Win.C1FlexGrid.C1FlexGrid
        Me.Label4 = New System.Windows.Forms.Label
        Me.Panel2 = New System.Windows.Forms.Panel
        Me.Label19 = New System.Windows.Forms.Label
        Me.Label18 = New System.Windows.Forms.Label
        Me.GaugeControl1 = New DevExpress.XtraGauges.Win.GaugeControl
        Me.LinearGauge1 = New DevExpress.XtraGauges.Win.Gauges.Linear.LinearGauge
        Me.LinearScaleBackgroundLayerComponent1 = New DevExpress.XtraGauges.Win.Gauges.Linear.LinearScaleBackgroundLayerComponent
        Me.LinearScaleComponent1 = New DevExpress.XtraGauges.Win.Gauges.Linear.LinearScaleComponent
        Me.LinearScaleStateIndicatorComponent1 = New DevExpress.XtraGauges.Win.Gauges.Linear.LinearScaleStateIndicatorComponent
        Me.LinearScaleStateIndicatorComponent2 = New DevExpress.XtraGauges.Win.Gauges.Linear.LinearScaleStateIndicatorComponent
        Me.LinearScaleStateIndicatorComponent3 = New DevExpress.XtraGauges.Win.Gauges.Linear.LinearScaleStateIndicatorComponent
        Me.LinearScaleStateIndicatorComponent4 = New DevExpress.XtraGauges.Win.Gauges.Linear.LinearScaleStateIndicatorComponent
        Me.LinearScaleStateIndicatorComponent5 = New DevExpress.XtraGauges.Win.Gauges.Linear.LinearScaleStateIndicatorComponent
        Me.LinearScaleStateIndicatorComponent6 = New DevExpress.XtraGauges.Win.Gauges.Linear.LinearScaleStateIndicatorComponent
        Me.LinearScaleStateIndicatorComponent7 = New DevExpress.XtraGauges.Win.Gauges.Linear.LinearScaleStateIndicatorComponent
        Me.LinearScaleStateIndicatorComponent8 = New DevExpress.XtraGauges.Win.Gauges.Linear.LinearScaleStateIndicatorComponent
        Me.LinearScaleStateIndicatorComponent9 = New DevExpress.XtraGauges.Win.Gauges.Linear.LinearScaleStateIndicatorComponent
        Me.LinearScaleStateIndicatorComponent10 = New DevExpress.XtraGauges.Win.Gauges.Linear.LinearScaleStateIndicatorComponent
        Me.LinearScaleStateIndicatorComponent11 = New DevExpress.XtraGauges.Win.Gauges.Linear.LinearScaleStateIndicatorComponent
        Me.LinearScaleStateIndicatorComponent12 = New DevExpress.XtraGauges.Win.Gauges.Linear.LinearScaleStateIndicatorComponent
        Me.LinearScaleStateIndicatorComponent13 = New DevExpress.XtraGauges.Win.Gauges.Linear.LinearScaleStateIndicatorComponent
        Me.LinearScaleStateIndicatorComponent14 = New DevExpress.XtraGauges.Win.Gauges.Linear.LinearScaleStateIndicatorComponent
        Me.LinearScaleStateIndicatorComponent15 = New DevExpress.XtraGauges.Win.Gauges.Linear.LinearScaleStateIndicatorComponent
        Me.LinearScaleStateIndicatorComponent16 = New DevExpress.XtraGauges.Win.Gauges.Linear.LinearScaleStateIndicatorComponent
        Me.LinearScaleStateIndicatorComponent17 = New DevExpress.XtraGauges.Win.Gauges.Linear.LinearScaleStateIndicatorComponent
        Me.LinearScaleStateIndicatorComponent18 = New DevExpress.XtraGauges.Win.Gauges.Linear.LinearScaleStateIndicatorComponent
        Me.LinearScaleStateIndicatorComponent19 = New DevExpress.XtraGauges.Win.Gauges.Linear.LinearScaleStateIndicatorComponent
        Me.LinearScaleStateIndicatorComponent20 = New DevExpress.XtraGauges.Win.Gauges.Linear.LinearScaleStateIndicatorComponent
        Me.LinearScaleStateIndicatorComponent21 = New DevExpress.XtraGauges.Win.Gauges.Linear.LinearScaleStateIndicatorComponent
        Me.LinearScaleStateIndicatorComponent22 = New DevExpress.XtraGauges.Win.Gauges.Linear.LinearScaleStateIndicatorComponent
        Me.LinearScaleStateIndicatorComponent23 = New DevExpress.XtraGauges.Win.Gauges.Linear.LinearScaleStateIndicatorComponent
        Me.LinearScaleStateIndicatorComponent24 = New DevExpress.XtraGauges.Win.Gauges.Linear.LinearScaleStateIndicatorComponent
        Me.LinearScaleStateIndicatorComponent25 = New DevExpress.XtraGauges.Win.Gauges.Linear.LinearScaleStateIndicatorComponent
        Me.Label17 = New System.Windows.Forms.Label
        Me.Label16 = New System.Windows.Forms.Label
        Me.Label15 = New System.Windows.Forms.Label
        Me.Label14 = New System.Windows.Forms.Label
        Me.Panel3 = New System.Windows.Forms.Panel
        Me.Label13 = New System.Windows.Forms.Label
        Me.Label12 = New System.Windows.Forms.Label
        Me.HeaderLine3 = New HeaderLine.HeaderLine
        Me.Label7 = New System.Windows.Forms.Label
        Me.HeaderLine1 = New HeaderLine.HeaderLine
        Me.Label8 = New System.Windows.Forms.Label
        Me.HeaderLine2 = New HeaderLine.HeaderLine
        Me.HeaderLine4 = New HeaderLine.HeaderLine
        Me.HeaderLine5 = New HeaderLine.HeaderLine
        Me.HeaderLine6 = New HeaderLine.HeaderLine
        Me.Label9 = New System.Windows.Forms.Label
        Me.Label10 = New System.Windows.Forms.Label
        Me.HeaderLine7 = New HeaderLine.HeaderLine
        Me.Label11 = New System.Windows.Forms.Label
        Me.Label20 = New System.Windows.Forms.Label
        Me.BanScripGrid = New C1.Win.C1FlexGrid.C1FlexGrid
        Me.HeaderLine8 = New HeaderLine.HeaderLine
        Me.Label21 = New System.Windows.Forms.Label
        Me.Button1 = New System.Windows.Forms.Button
        Me.Label22 = New System.Windows.Forms.Label
        Me.cmnuEntityDashboard = New System.Windows.Forms.ContextMenuStrip(Me.components)
        Me.cmnuSaveAs = New System.Windows.Forms.ToolStripMenuItem
        Me.mnuSaveExcel = New System.Windows.Forms.ToolStripMenuItem
        Me.mnuSaveCSV = New System.Windows.Forms.ToolStripMenuItem
        Me.PictureBox3 = New System.Windows.Forms.PictureBox
        Me.PictureBox2 = New System.Windows.Forms.PictureBox
        CType(Me.c1fgTO, System.ComponentModel.ISupportInitialize).BeginInit()
        Me.Panel1.SuspendLayout()
        CType(Me.HoldinPosnGrid, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.ChartCtrlScrip, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(SimpleDiagram3D7, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Series7, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Doughnut3DSeriesLabel9, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Doughnut3DSeriesView5, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Doughnut3DSeriesLabel10, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Doughnut3DSeriesView6, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.ChartCtrlScripClient, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(SimpleDiagram3D8, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Series8, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Doughnut3DSeriesLabel11, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Doughnut3DSeriesView7, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Doughnut3DSeriesLabel12, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Doughnut3DSeriesView8, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.c1fgMgn, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.BranchSummGrid, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.TopCrClientsGrid, System.ComponentModel.ISupportInitialize).BeginInit()
        Me.Panel2.SuspendLayout()
        CType(Me.LinearGauge1, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.LinearScaleBackgroundLayerComponent1, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.LinearScaleComponent1, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.LinearScaleStateIndicatorComponent1, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.LinearScaleStateIndicatorComponent2, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.LinearScaleStateIndicatorComponent3, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.LinearScaleStateIndicatorComponent4, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.LinearScaleStateIndicatorComponent5, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.LinearScaleStateIndicatorComponent6, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.LinearScaleStateIndicatorComponent7, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.LinearScaleStateIndicatorComponent8, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.LinearScaleStateIndicatorComponent9, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.LinearScaleStateIndicatorComponent10, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.LinearScaleStateIndicatorComponent11, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.LinearScaleStateIndicatorComponent12, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.LinearScaleStateIndicatorComponent13, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.LinearScaleStateIndicatorComponent14, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.LinearScaleStateIndicatorComponent15, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.LinearScaleStateIndicatorComponent16, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.LinearScaleStateIndicatorComponent17, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.LinearScaleStateIndicatorComponent18, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.LinearScaleStateIndicatorComponent19, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.LinearScaleStateIndicatorComponent20, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.LinearScaleStateIndicatorComponent21, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.LinearScaleStateIndicatorComponent22, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.LinearScaleStateIndicatorComponent23, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.LinearScaleStateIndicatorComponent24, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.LinearScaleStateIndicatorComponent25, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.BanScripGrid, System.ComponentModel.ISupportInitialize).BeginInit()
        Me.cmnuEntityDashboard.SuspendLayout()
        CType(Me.PictureBox3, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.PictureBox2, System.ComponentModel.ISupportInitialize).BeginInit()
        Me.SuspendLayout()
        '
        'TreeView1
        '
        Me.TreeView1.Anchor = CType(((System.Windows.Forms.AnchorStyles.Top Or System.Windows.Forms.AnchorStyles.Bottom) _
                    Or System.Windows.Forms.AnchorStyles.Left) _
                    Or System.Windows.Forms.AnchorStyles.Right, System.Windows.Forms.AnchorStyles)
        Me.TreeView1.BackColor = System.Drawing.Color.FromArgb(CType(CType(64, Byte), Integer), CType(CType(64, Byte), Integer), CType(CType(64, Byte), Integer))
        Me.TreeView1.ForeColor = System.Drawing.SystemColors.MenuBar
        Me.TreeView1.LineColor = System.Drawing.Color.White
        Me.TreeView1.Location = New System.Drawing.Point(0, 112)
        Me.TreeView1.Name = "TreeView1"
        Me.TreeView1.Size = New System.Drawing.Size(481, 0)
        Me.TreeView1.TabIndex = 1
        '
        'c1fgTO
        '
        Me.c1fgTO.BackColor = System.Drawing.Color.FromArgb(CType(CType(64, Byte), Integer), CType(CType(64, Byte), Integer), CType(CType(64, Byte), Integer))
        Me.c1fgTO.BorderStyle = C1.Win.C1FlexGrid.Util.BaseControls.BorderStyleEnum.None
        Me.c1fgTO.ColumnInfo = "10,0,0,0,0,90,Columns:"
        Me.c1fgTO.ExtendLastCol = True
        Me.c1fgTO.Location = New System.Drawing.Point(40, 149)
        Me.c1fgTO.Name = "c1fgTO"
        Me.c1fgTO.Rows.DefaultSize = 18
        Me.c1fgTO.ScrollBars = System.Windows.Forms.ScrollBars.None
        Me.c1fgTO.Size = New System.Drawing.Size(535, 200)
        Me.c1fgTO.Styles = New C1.Win.C1FlexGrid.CellStyleCollection(resources.GetString("c1fgTO.Styles"))
        Me.c1fgTO.TabIndex = 90
        '
        'Panel1
        '
        Me.Panel1.BackColor = System.Drawing.Color.FromArgb(CType(CType(254, Byte), Integer), CType(CType(220, Byte), Integer), CType(CType(120, Byte), Integer))
        Me.Panel1.BorderStyle = System.Windows.Forms.BorderStyle.FixedSingle
        Me.Panel1.Controls.Add(Me.Label6)
        Me.Panel1.Controls.Add(Me.Label5)
        Me.Panel1.Dock = System.Windows.Forms.DockStyle.Top
        Me.Panel1.Location = New System.Drawing.Point(0, 0)
        Me.Panel1.Name = "Panel1"
        Me.Panel1.Size = New System.Drawing.Size(1288, 43)
        Me.Panel1.TabIndex = 91
        '
        'Label6
        '
        Me.Label6.AutoSize = True
        Me.Label6.Font = New System.Drawing.Font("Tahoma", 39.75!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Label6.ForeColor = System.Drawing.SystemColors.ActiveCaptionText
        Me.Label6.Location = New System.Drawing.Point(3, -13)
        Me.Label6.Name = "Label6"
        Me.Label6.Size = New System.Drawing.Size(162, 64)
        Me.Label6.TabIndex = 138
        Me.Label6.Text = "Entity"
        '
        'Label5
        '
        Me.Label5.AutoSize = True
        Me.Label5.Font = New System.Drawing.Font("Tahoma", 39.75!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Label5.ForeColor = System.Drawing.Color.Gray
        Me.Label5.Location = New System.Drawing.Point(156, -11)
        Me.Label5.Name = "Label5"
        Me.Label5.Size = New System.Drawing.Size(273, 64)
        Me.Label5.TabIndex = 137
        Me.Label5.Text = "dashboard"
        '
        'Label2
        '
        Me.Label2.AutoSize = True
        Me.Label2.Font = New System.Drawing.Font("Microsoft Sans Serif", 8.25!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Label2.ForeColor = System.Drawing.Color.PaleGoldenrod
        Me.Label2.Location = New System.Drawing.Point(313, 17)
        Me.Label2.Name = "Label2"
        Me.Label2.Size = New System.Drawing.Size(25, 13)
        Me.Label2.TabIndex = 94
        Me.Label2.Text = "HO"
        '
        'searchbtn
        '
        Me.searchbtn.Font = New System.Drawing.Font("Microsoft Sans Serif", 8.25!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.searchbtn.Location = New System.Drawing.Point(217, 12)
        Me.searchbtn.Name = "searchbtn"
        Me.searchbtn.Size = New System.Drawing.Size(75, 20)
        Me.searchbtn.TabIndex = 93
        Me.searchbtn.Text = "Search"
        Me.searchbtn.UseVisualStyleBackColor = True
        '
        'TextBox1
        '
        Me.TextBox1.ForeColor = System.Drawing.Color.Black
        Me.TextBox1.Location = New System.Drawing.Point(84, 12)
        Me.TextBox1.Name = "TextBox1"
        Me.TextBox1.Size = New System.Drawing.Size(110, 20)
        Me.TextBox1.TabIndex = 92
        '
        'Label1
        '
        Me.Label1.AutoSize = True
        Me.Label1.Font = New System.Drawing.Font("Microsoft Sans Serif", 8.25!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Label1.ForeColor = System.Drawing.Color.PaleGoldenrod
        Me.Label1.Location = New System.Drawing.Point(10, 15)
        Me.Label1.Name = "Label1"
        Me.Label1.Size = New System.Drawing.Size(68, 13)
        Me.Label1.TabIndex = 92
        Me.Label1.Text = "EntityCode"
        '
        'HoldinPosnGrid
        '
        Me.HoldinPosnGrid.BackColor = System.Drawing.Color.FromArgb(CType(CType(64, Byte), Integer), CType(CType(64, Byte), Integer), CType(CType(64, Byte), Integer))
        Me.HoldinPosnGrid.BorderStyle = C1.Win.C1FlexGrid.Util.BaseControls.BorderStyleEnum.None
        Me.HoldinPosnGrid.ColumnInfo = "10,1,0,0,0,90,Columns:"
        Me.HoldinPosnGrid.ExtendLastCol = True
        Me.HoldinPosnGrid.Location = New System.Drawing.Point(40, 611)
        Me.HoldinPosnGrid.Name = "HoldinPosnGrid"
        Me.HoldinPosnGrid.Rows.DefaultSize = 18
        Me.HoldinPosnGrid.ScrollBars = System.Windows.Forms.ScrollBars.None
        Me.HoldinPosnGrid.Size = New System.Drawing.Size(778, 134)
        Me.HoldinPosnGrid.Styles = New C1.Win.C1FlexGrid.CellStyleCollection(resources.GetString("HoldinPosnGrid.Styles"))
        Me.HoldinPosnGrid.TabIndex = 92
        '
        'ChartCtrlScrip
        '
        Me.ChartCtrlScrip.AppearanceName = "Northern Lights"
        Me.ChartCtrlScrip.BackColor = System.Drawing.Color.FromArgb(CType(CType(64, Byte), Integer), CType(CType(64, Byte), Integer), CType(CType(64, Byte), Integer))
        Me.ChartCtrlScrip.BorderOptions.Visible = False
        SimpleDiagram3D7.RotationMatrixSerializable = "-0.341866842169772;0.860894398703439;-0.376812813616978;0;-0.76162705500811;-0.018" & _
            "9322699638326;0.647738989280178;0;0.5505009457799;0.508431316339865;0.662152780905" & _
            "111;0;0;0;0;1"
        SimpleDiagram3D7.RuntimeRotation = True
        SimpleDiagram3D7.RuntimeScrolling = True
        SimpleDiagram3D7.RuntimeZooming = True
        SimpleDiagram3D7.ZoomPercent = 150
        Me.ChartCtrlScrip.Diagram = SimpleDiagram3D7
        Me.ChartCtrlScrip.Legend.BackColor = System.Drawing.Color.FromArgb(CType(CType(255, Byte), Integer), CType(CType(255, Byte), Integer), CType(CType(192, Byte), Integer))
        Me.ChartCtrlScrip.Legend.FillStyle.FillMode = DevExpress.XtraCharts.FillMode.Hatch
        HatchFillOptions13.HatchStyle = System.Drawing.Drawing2D.HatchStyle.ForwardDiagonal
        Me.ChartCtrlScrip.Legend.FillStyle.Options = HatchFillOptions13
        Me.ChartCtrlScrip.Legend.Font = New System.Drawing.Font("Tahoma", 6.0!)
        Me.ChartCtrlScrip.Legend.Shadow.Size = 1
        Me.ChartCtrlScrip.Legend.Visible = False
        Me.ChartCtrlScrip.Location = New System.Drawing.Point(591, 149)
        Me.ChartCtrlScrip.LookAndFeel.Style = DevExpress.LookAndFeel.LookAndFeelStyle.Style3D
        Me.ChartCtrlScrip.Name = "ChartCtrlScrip"
        Me.ChartCtrlScrip.PaletteName = "Pastel Kit"
        Me.ChartCtrlScrip.RuntimeSelection = True
        Doughnut3DSeriesLabel9.Font = New System.Drawing.Font("Tahoma", 6.0!)
        Doughnut3DSeriesLabel9.LineVisible = True
        Series7.Label = Doughnut3DSeriesLabel9
        PiePointOptions13.PercentOptions.PercentageAccuracy = 1
        PiePointOptions13.PercentOptions.ValueAsPercent = False
        PiePointOptions13.PointView = DevExpress.XtraCharts.PointView.ArgumentAndValues
        Series7.LegendPointOptions = PiePointOptions13
        Series7.Name = "Series1"
        PiePointOptions14.PercentOptions.PercentageAccuracy = 4
        PiePointOptions14.PointView = DevExpress.XtraCharts.PointView.ArgumentAndValues
        PiePointOptions14.ValueNumericOptions.Format = DevExpress.XtraCharts.NumericFormat.Percent
        Series7.PointOptions = PiePointOptions14
        Series7.SynchronizePointOptions = False
        Series7.TopNOptions.Enabled = True
        Doughnut3DSeriesView5.ExplodedDistancePercentage = 1.0R
        Doughnut3DSeriesView5.ExplodeMode = DevExpress.XtraCharts.PieExplodeMode.All
        Doughnut3DSeriesView5.PieFillStyle.FillMode = DevExpress.XtraCharts.FillMode3D.Gradient
        Series7.View = Doughnut3DSeriesView5
        Me.ChartCtrlScrip.SeriesSerializable = New DevExpress.XtraCharts.Series() {Series7}
        Doughnut3DSeriesLabel10.LineVisible = True
        Doughnut3DSeriesLabel10.MaxLineCount = 1
        Doughnut3DSeriesLabel10.Position = DevExpress.XtraCharts.PieSeriesLabelPosition.Inside
        Me.ChartCtrlScrip.SeriesTemplate.Label = Doughnut3DSeriesLabel10
        Me.ChartCtrlScrip.SeriesTemplate.View = Doughnut3DSeriesView6
        Me.ChartCtrlScrip.Size = New System.Drawing.Size(294, 200)
        Me.ChartCtrlScrip.SmallChartText.Font = New System.Drawing.Font("Tahoma", 8.0!)
        Me.ChartCtrlScrip.TabIndex = 107
        ChartTitle2.Alignment = System.Drawing.StringAlignment.Near
        ChartTitle2.Antialiasing = False
        ChartTitle2.Font = New System.Drawing.Font("Verdana", 10.0!)
        ChartTitle2.Text = "SCRIP WISE BSE TURNOVER"
        ChartTitle2.TextColor = System.Drawing.Color.FromArgb(CType(CType(0, Byte), Integer), CType(CType(255, Byte), Integer), CType(CType(255, Byte), Integer))
        ChartTitle2.Visible = False
        Me.ChartCtrlScrip.Titles.AddRange(New DevExpress.XtraCharts.ChartTitle() {ChartTitle2})
        '
        'ChartCtrlScripClient
        '
        Me.ChartCtrlScripClient.BackColor = System.Drawing.Color.FromArgb(CType(CType(64, Byte), Integer), CType(CType(64, Byte), Integer), CType(CType(64, Byte), Integer))
        Me.ChartCtrlScripClient.BorderOptions.Visible = False
        SimpleDiagram3D8.RotationMatrixSerializable = "0.846145162344777;0.4473596556779;-0.289668263212051;0;-0.28307530222786;0.8377584320" & _
            "05347;0.466935951574261;0;0.451560336510135;-0.313097665394845;0.835501714190444;0" & _
            ";0;0;0;1"
        SimpleDiagram3D8.RuntimeRotation = True
        SimpleDiagram3D8.RuntimeScrolling = True
        SimpleDiagram3D8.RuntimeZooming = True
        SimpleDiagram3D8.ZoomPercent = 120
        Me.ChartCtrlScripClient.Diagram = SimpleDiagram3D8
        Me.ChartCtrlScripClient.Legend.FillStyle.FillMode = DevExpress.XtraCharts.FillMode.Hatch
        Me.ChartCtrlScripClient.Legend.Shadow.Size = 1
        Me.ChartCtrlScripClient.Legend.Visible = False
        Me.ChartCtrlScripClient.Location = New System.Drawing.Point(898, 149)
        Me.ChartCtrlScripClient.LookAndFeel.Style = DevExpress.LookAndFeel.LookAndFeelStyle.Style3D
        Me.ChartCtrlScripClient.Name = "ChartCtrlScripClient"
        Me.ChartCtrlScripClient.PaletteName = "Urban"
        Doughnut3DSeriesLabel11.Font = New System.Drawing.Font("Tahoma", 6.0!)
        Doughnut3DSeriesLabel11.LineVisible = True
        Series8.Label = Doughnut3DSeriesLabel11
        PiePointOptions11.PercentOptions.PercentageAccuracy = 1
        PiePointOptions11.PercentOptions.ValueAsPercent = False
        PiePointOptions11.PointView = DevExpress.XtraCharts.PointView.ArgumentAndValues
        PiePointOptions11.ValueNumericOptions.Precision = 0
        Series8.LegendPointOptions = PiePointOptions11
        Series8.Name = "Series 1"
        PiePointOptions12.PercentOptions.PercentageAccuracy = 4
        PiePointOptions12.PointView = DevExpress.XtraCharts.PointView.ArgumentAndValues
        PiePointOptions12.ValueNumericOptions.Format = DevExpress.XtraCharts.NumericFormat.Percent
        Series8.PointOptions = PiePointOptions12
        Series8.SynchronizePointOptions = False
        Series8.TopNOptions.Count = 12
        Series8.TopNOptions.Enabled = True
        Series8.View = Doughnut3DSeriesView7
        Me.ChartCtrlScripClient.SeriesSerializable = New DevExpress.XtraCharts.Series() {Series8}
        Doughnut3DSeriesLabel12.FillStyle.FillMode = DevExpress.XtraCharts.FillMode.Hatch
        Doughnut3DSeriesLabel12.Font = New System.Drawing.Font("Tahoma", 4.0!)
        Doughnut3DSeriesLabel12.LineVisible = True
        Me.ChartCtrlScripClient.SeriesTemplate.Label = Doughnut3DSeriesLabel12
        PiePointOptions15.ValueNumericOptions.Precision = 0
        Me.ChartCtrlScripClient.SeriesTemplate.LegendPointOptions = PiePointOptions15
        Me.ChartCtrlScripClient.SeriesTemplate.SynchronizePointOptions = False
        Doughnut3DSeriesView8.ExplodeMode = DevExpress.XtraCharts.PieExplodeMode.UseFilters
        Me.ChartCtrlScripClient.SeriesTemplate.View = Doughnut3DSeriesView8
        Me.ChartCtrlScripClient.Size = New System.Drawing.Size(306, 200)
        Me.ChartCtrlScripClient.SmallChartText.Font = New System.Drawing.Font("Tahoma", 8.0!)
        Me.ChartCtrlScripClient.TabIndex = 113
        ChartTitle3.Alignment = System.Drawing.StringAlignment.Near
        ChartTitle3.Antialiasing = False
        ChartTitle3.Font = New System.Drawing.Font("Verdana", 10.0!)
        ChartTitle3.Text = "SCRIP WISE CLIENTS"
        ChartTitle3.TextColor = System.Drawing.Color.FromArgb(CType(CType(0, Byte), Integer), CType(CType(255, Byte), Integer), CType(CType(255, Byte), Integer))
        ChartTitle3.Visible = False
        Me.ChartCtrlScripClient.Titles.AddRange(New DevExpress.XtraCharts.ChartTitle() {ChartTitle3})
        '
        'c1fgMgn
        '
        Me.c1fgMgn.BackColor = System.Drawing.Color.FromArgb(CType(CType(64, Byte), Integer), CType(CType(64, Byte), Integer), CType(CType(64, Byte), Integer))
        Me.c1fgMgn.BorderStyle = C1.Win.C1FlexGrid.Util.BaseControls.BorderStyleEnum.None
        Me.c1fgMgn.ColumnInfo = "2,1,0,0,0,90,Columns:"
        Me.c1fgMgn.ExtendLastCol = True
        Me.c1fgMgn.Location = New System.Drawing.Point(838, 612)
        Me.c1fgMgn.Name = "c1fgMgn"
        Me.c1fgMgn.Rows.Count = 5
        Me.c1fgMgn.Rows.DefaultSize = 18
        Me.c1fgMgn.ScrollBars = System.Windows.Forms.ScrollBars.None
        Me.c1fgMgn.Size = New System.Drawing.Size(223, 133)
        Me.c1fgMgn.Styles = New C1.Win.C1FlexGrid.CellStyleCollection(resources.GetString("c1fgMgn.Styles"))
        Me.c1fgMgn.TabIndex = 120
        '
        'lblRefresh
        '
        Me.lblRefresh.AutoSize = True
        Me.lblRefresh.Font = New System.Drawing.Font("Tahoma", 6.5!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.lblRefresh.ForeColor = System.Drawing.Color.Red
        Me.lblRefresh.Location = New System.Drawing.Point(183, 355)
        Me.lblRefresh.Name = "lblRefresh"
        Me.lblRefresh.Size = New System.Drawing.Size(36, 11)
        Me.lblRefresh.TabIndex = 131
        Me.lblRefresh.Text = "Refresh"
        '
        'Label3
        '
        Me.Label3.AutoSize = True
        Me.Label3.Font = New System.Drawing.Font("Tahoma", 6.5!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Label3.ForeColor = System.Drawing.SystemColors.ActiveCaptionText
        Me.Label3.Location = New System.Drawing.Point(290, 357)
        Me.Label3.Name = "Label3"
        Me.Label3.Size = New System.Drawing.Size(102, 11)
        Me.Label3.TabIndex = 132
        Me.Label3.Text = "Turnover in Rs (Crores)"
        '
        'BranchSummGrid
        '
        Me.BranchSummGrid.BackColor = System.Drawing.Color.FromArgb(CType(CType(64, Byte), Integer), CType(CType(64, Byte), Integer), CType(CType(64, Byte), Integer))
        Me.BranchSummGrid.BorderStyle = C1.Win.C1FlexGrid.Util.BaseControls.BorderStyleEnum.None
        Me.BranchSummGrid.ColumnInfo = "10,1,0,0,0,90,Columns:"
        Me.BranchSummGrid.ExtendLastCol = True
        Me.BranchSummGrid.Location = New System.Drawing.Point(40, 398)
        Me.BranchSummGrid.Name = "BranchSummGrid"
        Me.BranchSummGrid.Rows.DefaultSize = 18
        Me.BranchSummGrid.ScrollBars = System.Windows.Forms.ScrollBars.None
        Me.BranchSummGrid.Size = New System.Drawing.Size(778, 177)
        Me.BranchSummGrid.Styles = New C1.Win.C1FlexGrid.CellStyleCollection(resources.GetString("BranchSummGrid.Styles"))
        Me.BranchSummGrid.TabIndex = 133
        '
        'TopCrClientsGrid
        '
        Me.TopCrClientsGrid.BackColor = System.Drawing.Color.FromArgb(CType(CType(64, Byte), Integer), CType(CType(64, Byte), Integer), CType(CType(64, Byte), Integer))
        Me.TopCrClientsGrid.BorderStyle = C1.Win.C1FlexGrid.Util.BaseControls.BorderStyleEnum.None
        Me.TopCrClientsGrid.ColumnInfo = "10,1,0,0,0,90,Columns:"
        Me.TopCrClientsGrid.ExtendLastCol = True
        Me.TopCrClientsGrid.Location = New System.Drawing.Point(838, 398)
        Me.TopCrClientsGrid.Name = "TopCrClientsGrid"
        Me.TopCrClientsGrid.Rows.DefaultSize = 18
        Me.TopCrClientsGrid.ScrollBars = System.Windows.Forms.ScrollBars.None
        Me.TopCrClientsGrid.Size = New System.Drawing.Size(141, 178)
        Me.TopCrClientsGrid.Styles = New C1.Win.C1FlexGrid.CellStyleCollection(resources.GetString("TopCrClientsGrid.Styles"))
        Me.TopCrClientsGrid.TabIndex = 134
        '
        'Label4
        '
        Me.Label4.AutoSize = True
        Me.Label4.Font = New System.Drawing.Font("Microsoft Sans Serif", 6.5!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Label4.ForeColor = System.Drawing.SystemColors.ActiveCaptionText
        Me.Label4.Location = New System.Drawing.Point(309, 382)
        Me.Label4.Name = "Label4"
        Me.Label4.Size = New System.Drawing.Size(83, 12)
        Me.Label4.TabIndex = 136
        Me.Label4.Text = "Values in Rs(Lacs)"
        '
        'Panel2
        '
        Me.Panel2.BackColor = System.Drawing.Color.DimGray
        Me.Panel2.Controls.Add(Me.Label19)
        Me.Panel2.Controls.Add(Me.Label18)
        Me.Panel2.Controls.Add(Me.GaugeControl1)
        Me.Panel2.Controls.Add(Me.Label17)
        Me.Panel2.Controls.Add(Me.Label16)
        Me.Panel2.Controls.Add(Me.Label15)
        Me.Panel2.Controls.Add(Me.Label14)
        Me.Panel2.Controls.Add(Me.Panel3)
        Me.Panel2.Controls.Add(Me.Label13)
        Me.Panel2.Controls.Add(Me.Label12)
        Me.Panel2.Controls.Add(Me.Label1)
        Me.Panel2.Controls.Add(Me.Label2)
        Me.Panel2.Controls.Add(Me.TextBox1)
        Me.Panel2.Controls.Add(Me.searchbtn)
        Me.Panel2.Location = New System.Drawing.Point(0, 43)
        Me.Panel2.Name = "Panel2"
        Me.Panel2.Size = New System.Drawing.Size(1288, 68)
        Me.Panel2.TabIndex = 137
        '
        'Label19
        '
        Me.Label19.AutoSize = True
        Me.Label19.Font = New System.Drawing.Font("Microsoft Sans Serif", 8.25!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Label19.ForeColor = System.Drawing.Color.PaleGoldenrod
        Me.Label19.Location = New System.Drawing.Point(405, 17)
        Me.Label19.Name = "Label19"
        Me.Label19.Size = New System.Drawing.Size(39, 13)
        Me.Label19.TabIndex = 102
        Me.Label19.Text = "Client"
        '
        'Label18
        '
        Me.Label18.AutoSize = True
        Me.Label18.Font = New System.Drawing.Font("Microsoft Sans Serif", 8.25!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Label18.ForeColor = System.Drawing.Color.PaleGoldenrod
        Me.Label18.Location = New System.Drawing.Point(393, 17)
        Me.Label18.Name = "Label18"
        Me.Label18.Size = New System.Drawing.Size(15, 13)
        Me.Label18.TabIndex = 101
        Me.Label18.Text = "--"
        '
        'GaugeControl1
        '
        Me.GaugeControl1.BackColor = System.Drawing.Color.DimGray
        Me.GaugeControl1.BorderStyle = DevExpress.XtraEditors.Controls.BorderStyles.NoBorder
        Me.GaugeControl1.Gauges.AddRange(New DevExpress.XtraGauges.Base.IGauge() {Me.LinearGauge1})
        Me.GaugeControl1.LayoutPadding = New DevExpress.XtraGauges.Core.Base.Thickness(0)
        Me.GaugeControl1.Location = New System.Drawing.Point(1124, 0)
        Me.GaugeControl1.Name = "GaugeControl1"
        Me.GaugeControl1.Size = New System.Drawing.Size(129, 68)
        Me.GaugeControl1.TabIndex = 159
        '
        'LinearGauge1
        '
        Me.LinearGauge1.BackgroundLayers.AddRange(New DevExpress.XtraGauges.Win.Gauges.Linear.LinearScaleBackgroundLayerComponent() {Me.LinearScaleBackgroundLayerComponent1})
        Me.LinearGauge1.Bounds = New System.Drawing.Rectangle(0, 0, 129, 68)
        Me.LinearGauge1.Indicators.AddRange(New DevExpress.XtraGauges.Win.Gauges.Linear.LinearScaleStateIndicatorComponent() {Me.LinearScaleStateIndicatorComponent1, Me.LinearScaleStateIndicatorComponent2, Me.LinearScaleStateIndicatorComponent3, Me.LinearScaleStateIndicatorComponent4, Me.LinearScaleStateIndicatorComponent5, Me.LinearScaleStateIndicatorComponent6, Me.LinearScaleStateIndicatorComponent7, Me.LinearScaleStateIndicatorComponent8, Me.LinearScaleStateIndicatorComponent9, Me.LinearScaleStateIndicatorComponent10, Me.LinearScaleStateIndicatorComponent11, Me.LinearScaleStateIndicatorComponent12, Me.LinearScaleStateIndicatorComponent13, Me.LinearScaleStateIndicatorComponent14, Me.LinearScaleStateIndicatorComponent15, Me.LinearScaleStateIndicatorComponent16, Me.LinearScaleStateIndicatorComponent17, Me.LinearScaleStateIndicatorComponent18, Me.LinearScaleStateIndicatorComponent19, Me.LinearScaleStateIndicatorComponent20, Me.LinearScaleStateIndicatorComponent21, Me.LinearScaleStateIndicatorComponent22, Me.LinearScaleStateIndicatorComponent23, Me.LinearScaleStateIndicatorComponent24, Me.LinearScaleStateIndicatorComponent25})
        Me.LinearGauge1.Name = "LinearGauge1"
        Me.LinearGauge1.Orientation = DevExpress.XtraGauges.Core.Model.ScaleOrientation.Horizontal
        Me.LinearGauge1.Scales.AddRange(New DevExpress.XtraGauges.Win.Gauges.Linear.LinearScaleComponent() {Me.LinearScaleComponent1})
        '
        'LinearScaleBackgroundLayerComponent1
        '
        Me.LinearScaleBackgroundLayerComponent1.LinearScale = Me.LinearScaleComponent1
        Me.LinearScaleBackgroundLayerComponent1.Name = "bg1"
        Me.LinearScaleBackgroundLayerComponent1.ScaleEndPos = New DevExpress.XtraGauges.Core.Base.PointF2D(0.5!, 0.1!)
        Me.LinearScaleBackgroundLayerComponent1.ScaleStartPos = New DevExpress.XtraGauges.Core.Base.PointF2D(0.5!, 0.9!)
        Me.LinearScaleBackgroundLayerComponent1.ShapeType = CType(10, DevExpress.XtraGauges.Core.Model.BackgroundLayerShapeType)
        Me.LinearScaleBackgroundLayerComponent1.ZOrder = 1000
        '
        'LinearScaleComponent1
        '
        Me.LinearScaleComponent1.AppearanceTickmarkText.TextBrush = New DevExpress.XtraGauges.Core.Drawing.SolidBrushObject("Color:Black")
        Me.LinearScaleComponent1.EndPoint = New DevExpress.XtraGauges.Core.Base.PointF2D(62.5!, 225.0!)
        ScaleLabel33.AppearanceText.Font = New System.Drawing.Font("Tahoma", 8.25!, System.Drawing.FontStyle.Bold)
        ScaleLabel33.FormatString = "{0} {2:P0}"
        ScaleLabel33.Name = "Label0"
        ScaleLabel33.Position = New DevExpress.XtraGauges.Core.Base.PointF2D(25.0!, 60.0!)
        ScaleLabel33.Size = New System.Drawing.SizeF(150.0!, 30.0!)
        ScaleLabel33.Text = "Level:"
        ScaleLabel33.TextOrientation = CType(4, DevExpress.XtraGauges.Core.Model.LabelOrientation)
        Me.LinearScaleComponent1.Labels.AddRange(New DevExpress.XtraGauges.Core.Model.ILabel() {ScaleLabel33})
        Me.LinearScaleComponent1.MajorTickCount = 2
        Me.LinearScaleComponent1.MajorTickmark.FormatString = "{0:F0}"
        Me.LinearScaleComponent1.MajorTickmark.ShapeOffset = -20.0!
        Me.LinearScaleComponent1.MajorTickmark.ShapeType = CType(69, DevExpress.XtraGauges.Core.Model.TickmarkShapeType)
        Me.LinearScaleComponent1.MajorTickmark.ShowText = False
        Me.LinearScaleComponent1.MajorTickmark.ShowTick = False
        Me.LinearScaleComponent1.MajorTickmark.TextOffset = -32.0!
        Me.LinearScaleComponent1.MaxValue = 100.0!
        Me.LinearScaleComponent1.MinorTickCount = 0
        Me.LinearScaleComponent1.MinorTickmark.ShapeOffset = -14.0!
        Me.LinearScaleComponent1.MinorTickmark.ShapeType = CType(70, DevExpress.XtraGauges.Core.Model.TickmarkShapeType)
        Me.LinearScaleComponent1.MinorTickmark.ShowTick = False
        Me.LinearScaleComponent1.Name = "scale1"
        Me.LinearScaleComponent1.StartPoint = New DevExpress.XtraGauges.Core.Base.PointF2D(62.5!, 25.0!)
        Me.LinearScaleComponent1.Value = 95.0!
        '
        'LinearScaleStateIndicatorComponent1
        '
        Me.LinearScaleStateIndicatorComponent1.Center = New DevExpress.XtraGauges.Core.Base.PointF2D(98.5!, 225.0!)
        Me.LinearScaleStateIndicatorComponent1.IndicatorScale = Me.LinearScaleComponent1
        Me.LinearScaleStateIndicatorComponent1.Name = "Indicator0"
        Me.LinearScaleStateIndicatorComponent1.Size = New System.Drawing.SizeF(12.0!, 5.865103!)
        ScaleIndicatorState50.IntervalLength = 100.0!
        ScaleIndicatorState50.Name = "Colored"
        ScaleIndicatorState50.ShapeType = CType(65, DevExpress.XtraGauges.Core.Model.StateIndicatorShapeType)
        ScaleIndicatorState50.StartValue = 0.01!
        ScaleIndicatorState51.IntervalLength = 0.0!
        ScaleIndicatorState51.Name = "Empty"
        ScaleIndicatorState51.ShapeType = CType(63, DevExpress.XtraGauges.Core.Model.StateIndicatorShapeType)
        Me.LinearScaleStateIndicatorComponent1.States.AddRange(New DevExpress.XtraGauges.Core.Model.IIndicatorState() {ScaleIndicatorState50, ScaleIndicatorState51})
        Me.LinearScaleStateIndicatorComponent1.ZOrder = 100
        '
        'LinearScaleStateIndicatorComponent2
        '
        Me.LinearScaleStateIndicatorComponent2.Center = New DevExpress.XtraGauges.Core.Base.PointF2D(96.70569!, 216.6667!)
        Me.LinearScaleStateIndicatorComponent2.IndicatorScale = Me.LinearScaleComponent1
        Me.LinearScaleStateIndicatorComponent2.Name = "Indicator1"
        Me.LinearScaleStateIndicatorComponent2.Size = New System.Drawing.SizeF(14.36786!, 5.865103!)
        ScaleIndicatorState52.IntervalLength = 96.0!
        ScaleIndicatorState52.Name = "Colored"
        ScaleIndicatorState52.ShapeType = CType(65, DevExpress.XtraGauges.Core.Model.StateIndicatorShapeType)
        ScaleIndicatorState52.StartValue = 4.0!
        ScaleIndicatorState53.IntervalLength = 4.0!
        ScaleIndicatorState53.Name = "Empty"
        ScaleIndicatorState53.ShapeType = CType(63, DevExpress.XtraGauges.Core.Model.StateIndicatorShapeType)
        Me.LinearScaleStateIndicatorComponent2.States.AddRange(New DevExpress.XtraGauges.Core.Model.IIndicatorState() {ScaleIndicatorState52, ScaleIndicatorState53})
        Me.LinearScaleStateIndicatorComponent2.ZOrder = 99
        '
        'LinearScaleStateIndicatorComponent3
        '
        Me.LinearScaleStateIndicatorComponent3.Center = New DevExpress.XtraGauges.Core.Base.PointF2D(93.85922!, 208.3333!)
        Me.LinearScaleStateIndicatorComponent3.IndicatorScale = Me.LinearScaleComponent1
        Me.LinearScaleStateIndicatorComponent3.Name = "Indicator2"
        Me.LinearScaleStateIndicatorComponent3.Size = New System.Drawing.SizeF(18.09888!, 5.865103!)
        ScaleIndicatorState54.IntervalLength = 92.0!
        ScaleIndicatorState54.Name = "Colored"
        ScaleIndicatorState54.ShapeType = CType(65, DevExpress.XtraGauges.Core.Model.StateIndicatorShapeType)
        ScaleIndicatorState54.StartValue = 8.0!
        ScaleIndicatorState55.IntervalLength = 8.0!
        ScaleIndicatorState55.Name = "Empty"
        ScaleIndicatorState55.ShapeType = CType(63, DevExpress.XtraGauges.Core.Model.StateIndicatorShapeType)
        Me.LinearScaleStateIndicatorComponent3.States.AddRange(New DevExpress.XtraGauges.Core.Model.IIndicatorState() {ScaleIndicatorState54, ScaleIndicatorState55})
        Me.LinearScaleStateIndicatorComponent3.ZOrder = 98
        '
        'LinearScaleStateIndicatorComponent4
        '
        Me.LinearScaleStateIndicatorComponent4.Center = New DevExpress.XtraGauges.Core.Base.PointF2D(90.21272!, 200.0!)
        Me.LinearScaleStateIndicatorComponent4.IndicatorScale = Me.LinearScaleComponent1
        Me.LinearScaleStateIndicatorComponent4.Name = "Indicator3"
        Me.LinearScaleStateIndicatorComponent4.Size = New System.Drawing.SizeF(22.87111!, 5.865103!)
        ScaleIndicatorState56.IntervalLength = 88.0!
        ScaleIndicatorState56.Name = "Colored"
        ScaleIndicatorState56.ShapeType = CType(65, DevExpress.XtraGauges.Core.Model.StateIndicatorShapeType)
        ScaleIndicatorState56.StartValue = 12.0!
        ScaleIndicatorState57.IntervalLength = 12.0!
        ScaleIndicatorState57.Name = "Empty"
        ScaleIndicatorState57.ShapeType = CType(63, DevExpress.XtraGauges.Core.Model.StateIndicatorShapeType)
        Me.LinearScaleStateIndicatorComponent4.States.AddRange(New DevExpress.XtraGauges.Core.Model.IIndicatorState() {ScaleIndicatorState56, ScaleIndicatorState57})
        Me.LinearScaleStateIndicatorComponent4.ZOrder = 97
        '
        'LinearScaleStateIndicatorComponent5
        '
        Me.LinearScaleStateIndicatorComponent5.Center = New DevExpress.XtraGauges.Core.Base.PointF2D(86.01827!, 191.6667!)
        Me.LinearScaleStateIndicatorComponent5.IndicatorScale = Me.LinearScaleComponent1
        Me.LinearScaleStateIndicatorComponent5.Name = "Indicator4"
        Me.LinearScaleStateIndicatorComponent5.Size = New System.Drawing.SizeF(28.36261!, 5.865103!)
        ScaleIndicatorState58.IntervalLength = 84.0!
        ScaleIndicatorState58.Name = "Colored"
        ScaleIndicatorState58.ShapeType = CType(65, DevExpress.XtraGauges.Core.Model.StateIndicatorShapeType)
        ScaleIndicatorState58.StartValue = 16.0!
        ScaleIndicatorState59.IntervalLength = 16.0!
        ScaleIndicatorState59.Name = "Empty"
        ScaleIndicatorState59.ShapeType = CType(63, DevExpress.XtraGauges.Core.Model.StateIndicatorShapeType)
        Me.LinearScaleStateIndicatorComponent5.States.AddRange(New DevExpress.XtraGauges.Core.Model.IIndicatorState() {ScaleIndicatorState58, ScaleIndicatorState59})
        Me.LinearScaleStateIndicatorComponent5.ZOrder = 96
        '
        'LinearScaleStateIndicatorComponent6
        '
        Me.LinearScaleStateIndicatorComponent6.Center = New DevExpress.XtraGauges.Core.Base.PointF2D(81.52798!, 183.3333!)
        Me.LinearScaleStateIndicatorComponent6.IndicatorScale = Me.LinearScaleComponent1
        Me.LinearScaleStateIndicatorComponent6.Name = "Indicator5"
        Me.LinearScaleStateIndicatorComponent6.Size = New System.Drawing.SizeF(34.25138!, 5.865103!)
        ScaleIndicatorState60.IntervalLength = 80.0!
        ScaleIndicatorState60.Name = "Colored"
        ScaleIndicatorState60.ShapeType = CType(65, DevExpress.XtraGauges.Core.Model.StateIndicatorShapeType)
        ScaleIndicatorState60.StartValue = 20.0!
        ScaleIndicatorState61.IntervalLength = 20.0!
        ScaleIndicatorState61.Name = "Empty"
        ScaleIndicatorState61.ShapeType = CType(63, DevExpress.XtraGauges.Core.Model.StateIndicatorShapeType)
        Me.LinearScaleStateIndicatorComponent6.States.AddRange(New DevExpress.XtraGauges.Core.Model.IIndicatorState() {ScaleIndicatorState60, ScaleIndicatorState61})
        Me.LinearScaleStateIndicatorComponent6.ZOrder = 95
        '
        'LinearScaleStateIndicatorComponent7
        '
        Me.LinearScaleStateIndicatorComponent7.Center = New DevExpress.XtraGauges.Core.Base.PointF2D(76.99394!, 175.0!)
        Me.LinearScaleStateIndicatorComponent7.IndicatorScale = Me.LinearScaleComponent1
        Me.LinearScaleStateIndicatorComponent7.Name = "Indicator6"
        Me.LinearScaleStateIndicatorComponent7.Size = New System.Drawing.SizeF(40.21549!, 5.865103!)
        ScaleIndicatorState62.IntervalLength = 76.0!
        ScaleIndicatorState62.Name = "Colored"
        ScaleIndicatorState62.ShapeType = CType(65, DevExpress.XtraGauges.Core.Model.StateIndicatorShapeType)
        ScaleIndicatorState62.StartValue = 24.0!
        ScaleIndicatorState63.IntervalLength = 24.0!
        ScaleIndicatorState63.Name = "Empty"
        ScaleIndicatorState63.ShapeType = CType(63, DevExpress.XtraGauges.Core.Model.StateIndicatorShapeType)
        Me.LinearScaleStateIndicatorComponent7.States.AddRange(New DevExpress.XtraGauges.Core.Model.IIndicatorState() {ScaleIndicatorState62, ScaleIndicatorState63})
        Me.LinearScaleStateIndicatorComponent7.ZOrder = 94
        '
        'LinearScaleStateIndicatorComponent8
        '
        Me.LinearScaleStateIndicatorComponent8.Center = New DevExpress.XtraGauges.Core.Base.PointF2D(72.66829!, 166.6667!)
        Me.LinearScaleStateIndicatorComponent8.IndicatorScale = Me.LinearScaleComponent1
        Me.LinearScaleStateIndicatorComponent8.Name = "Indicator7"
        Me.LinearScaleStateIndicatorComponent8.Size = New System.Drawing.SizeF(45.93295!, 5.865103!)
        ScaleIndicatorState64.IntervalLength = 72.0!
        ScaleIndicatorState64.Name = "Colored"
        ScaleIndicatorState64.ShapeType = CType(66, DevExpress.XtraGauges.Core.Model.StateIndicatorShapeType)
        ScaleIndicatorState64.StartValue = 28.0!
        ScaleIndicatorState65.IntervalLength = 28.0!
        ScaleIndicatorState65.Name = "Empty"
        ScaleIndicatorState65.ShapeType = CType(63, DevExpress.XtraGauges.Core.Model.StateIndicatorShapeType)
        Me.LinearScaleStateIndicatorComponent8.States.AddRange(New DevExpress.XtraGauges.Core.Model.IIndicatorState() {ScaleIndicatorState64, ScaleIndicatorState65})
        Me.LinearScaleStateIndicatorComponent8.ZOrder = 93
        '
        'LinearScaleStateIndicatorComponent9
        '
        Me.LinearScaleStateIndicatorComponent9.Center = New DevExpress.XtraGauges.Core.Base.PointF2D(68.80309!, 158.3333!)
        Me.LinearScaleStateIndicatorComponent9.IndicatorScale = Me.LinearScaleComponent1
        Me.LinearScaleStateIndicatorComponent9.Name = "Indicator8"
        Me.LinearScaleStateIndicatorComponent9.Size = New System.Drawing.SizeF(51.08183!, 5.865103!)
        ScaleIndicatorState66.IntervalLength = 68.0!
        ScaleIndicatorState66.Name = "Colored"
        ScaleIndicatorState66.ShapeType = CType(66, DevExpress.XtraGauges.Core.Model.StateIndicatorShapeType)
        ScaleIndicatorState66.StartValue = 32.0!
        ScaleIndicatorState67.IntervalLength = 32.0!
        ScaleIndicatorState67.Name = "Empty"
        ScaleIndicatorState67.ShapeType = CType(63, DevExpress.XtraGauges.Core.Model.StateIndicatorShapeType)
        Me.LinearScaleStateIndicatorComponent9.States.AddRange(New DevExpress.XtraGauges.Core.Model.IIndicatorState() {ScaleIndicatorState66, ScaleIndicatorState67})
        Me.LinearScaleStateIndicatorComponent9.ZOrder = 92
        '
        'LinearScaleStateIndicatorComponent10
        '
        Me.LinearScaleStateIndicatorComponent10.Center = New DevExpress.XtraGauges.Core.Base.PointF2D(65.65045!, 150.0!)
        Me.LinearScaleStateIndicatorComponent10.IndicatorScale = Me.LinearScaleComponent1
        Me.LinearScaleStateIndicatorComponent10.Name = "Indicator9"
        Me.LinearScaleStateIndicatorComponent10.Size = New System.Drawing.SizeF(55.34014!, 5.865103!)
        ScaleIndicatorState68.IntervalLength = 64.0!
        ScaleIndicatorState68.Name = "Colored"
        ScaleIndicatorState68.ShapeType = CType(66, DevExpress.XtraGauges.Core.Model.StateIndicatorShapeType)
        ScaleIndicatorState68.StartValue = 36.0!
        ScaleIndicatorState69.IntervalLength = 36.0!
        ScaleIndicatorState69.Name = "Empty"
        ScaleIndicatorState69.ShapeType = CType(63, DevExpress.XtraGauges.Core.Model.StateIndicatorShapeType)
        Me.LinearScaleStateIndicatorComponent10.States.AddRange(New DevExpress.XtraGauges.Core.Model.IIndicatorState() {ScaleIndicatorState68, ScaleIndicatorState69})
        Me.LinearScaleStateIndicatorComponent10.ZOrder = 91
        '
        'LinearScaleStateIndicatorComponent11
        '
        Me.LinearScaleStateIndicatorComponent11.Center = New DevExpress.XtraGauges.Core.Base.PointF2D(63.46249!, 141.6667!)
        Me.LinearScaleStateIndicatorComponent11.IndicatorScale = Me.LinearScaleComponent1
        Me.LinearScaleStateIndicatorComponent11.Name = "Indicator10"
        Me.LinearScaleStateIndicatorComponent11.Size = New System.Drawing.SizeF(58.38594!, 5.865103!)
        ScaleIndicatorState70.IntervalLength = 60.0!
        ScaleIndicatorState70.Name = "Colored"
        ScaleIndicatorState70.ShapeType = CType(66, DevExpress.XtraGauges.Core.Model.StateIndicatorShapeType)
        ScaleIndicatorState70.StartValue = 40.0!
        ScaleIndicatorState71.IntervalLength = 40.0!
        ScaleIndicatorState71.Name = "Empty"
        ScaleIndicatorState71.ShapeType = CType(63, DevExpress.XtraGauges.Core.Model.StateIndicatorShapeType)
        Me.LinearScaleStateIndicatorComponent11.States.AddRange(New DevExpress.XtraGauges.Core.Model.IIndicatorState() {ScaleIndicatorState70, ScaleIndicatorState71})
        Me.LinearScaleStateIndicatorComponent11.ZOrder = 90
        '
        'LinearScaleStateIndicatorComponent12
        '
        Me.LinearScaleStateIndicatorComponent12.Center = New DevExpress.XtraGauges.Core.Base.PointF2D(62.49131!, 133.3333!)
        Me.LinearScaleStateIndicatorComponent12.IndicatorScale = Me.LinearScaleComponent1
        Me.LinearScaleStateIndicatorComponent12.Name = "Indicator11"
        Me.LinearScaleStateIndicatorComponent12.Size = New System.Drawing.SizeF(59.89725!, 5.865103!)
        ScaleIndicatorState72.IntervalLength = 56.0!
        ScaleIndicatorState72.Name = "Colored"
        ScaleIndicatorState72.ShapeType = CType(66, DevExpress.XtraGauges.Core.Model.StateIndicatorShapeType)
        ScaleIndicatorState72.StartValue = 44.0!
        ScaleIndicatorState73.IntervalLength = 44.0!
        ScaleIndicatorState73.Name = "Empty"
        ScaleIndicatorState73.ShapeType = CType(63, DevExpress.XtraGauges.Core.Model.StateIndicatorShapeType)
        Me.LinearScaleStateIndicatorComponent12.States.AddRange(New DevExpress.XtraGauges.Core.Model.IIndicatorState() {ScaleIndicatorState72, ScaleIndicatorState73})
        Me.LinearScaleStateIndicatorComponent12.ZOrder = 89
        '
        'LinearScaleStateIndicatorComponent13
        '
        Me.LinearScaleStateIndicatorComponent13.Center = New DevExpress.XtraGauges.Core.Base.PointF2D(62.9277!, 125.0!)
        Me.LinearScaleStateIndicatorComponent13.IndicatorScale = Me.LinearScaleComponent1
        Me.LinearScaleStateIndicatorComponent13.Name = "Indicator12"
        Me.LinearScaleStateIndicatorComponent13.Size = New System.Drawing.SizeF(59.63482!, 5.865103!)
        ScaleIndicatorState74.IntervalLength = 52.0!
        ScaleIndicatorState74.Name = "Colored"
        ScaleIndicatorState74.ShapeType = CType(66, DevExpress.XtraGauges.Core.Model.StateIndicatorShapeType)
        ScaleIndicatorState74.StartValue = 48.0!
        ScaleIndicatorState75.IntervalLength = 48.0!
        ScaleIndicatorState75.Name = "Empty"
        ScaleIndicatorState75.ShapeType = CType(63, DevExpress.XtraGauges.Core.Model.StateIndicatorShapeType)
        Me.LinearScaleStateIndicatorComponent13.States.AddRange(New DevExpress.XtraGauges.Core.Model.IIndicatorState() {ScaleIndicatorState74, ScaleIndicatorState75})
        Me.LinearScaleStateIndicatorComponent13.ZOrder = 88
        '
        'LinearScaleStateIndicatorComponent14
        '
        Me.LinearScaleStateIndicatorComponent14.Center = New DevExpress.XtraGauges.Core.Base.PointF2D(64.65696!, 116.6667!)
        Me.LinearScaleStateIndicatorComponent14.IndicatorScale = Me.LinearScaleComponent1
        Me.LinearScaleStateIndicatorComponent14.Name = "Indicator13"
        Me.LinearScaleStateIndicatorComponent14.Size = New System.Drawing.SizeF(57.82679!, 5.865103!)
        ScaleIndicatorState76.IntervalLength = 48.0!
        ScaleIndicatorState76.Name = "Colored"
        ScaleIndicatorState76.ShapeType = CType(66, DevExpress.XtraGauges.Core.Model.StateIndicatorShapeType)
        ScaleIndicatorState76.StartValue = 52.0!
        ScaleIndicatorState77.IntervalLength = 52.0!
        ScaleIndicatorState77.Name = "Empty"
        ScaleIndicatorState77.ShapeType = CType(63, DevExpress.XtraGauges.Core.Model.StateIndicatorShapeType)
        Me.LinearScaleStateIndicatorComponent14.States.AddRange(New DevExpress.XtraGauges.Core.Model.IIndicatorState() {ScaleIndicatorState76, ScaleIndicatorState77})
        Me.LinearScaleStateIndicatorComponent14.ZOrder = 87
        '
        'LinearScaleStateIndicatorComponent15
        '
        Me.LinearScaleStateIndicatorComponent15.Center = New DevExpress.XtraGauges.Core.Base.PointF2D(67.47216!, 108.3333!)
        Me.LinearScaleStateIndicatorComponent15.IndicatorScale = Me.LinearScaleComponent1
        Me.LinearScaleStateIndicatorComponent15.Name = "Indicator14"
        Me.LinearScaleStateIndicatorComponent15.Size = New System.Drawing.SizeF(54.73531!, 5.865103!)
        ScaleIndicatorState78.IntervalLength = 44.0!
        ScaleIndicatorState78.Name = "Colored"
        ScaleIndicatorState78.ShapeType = CType(67, DevExpress.XtraGauges.Core.Model.StateIndicatorShapeType)
        ScaleIndicatorState78.StartValue = 56.0!
        ScaleIndicatorState79.IntervalLength = 56.0!
        ScaleIndicatorState79.Name = "Empty"
        ScaleIndicatorState79.ShapeType = CType(63, DevExpress.XtraGauges.Core.Model.StateIndicatorShapeType)
        Me.LinearScaleStateIndicatorComponent15.States.AddRange(New DevExpress.XtraGauges.Core.Model.IIndicatorState() {ScaleIndicatorState78, ScaleIndicatorState79})
        Me.LinearScaleStateIndicatorComponent15.ZOrder = 86
        '
        'LinearScaleStateIndicatorComponent16
        '
        Me.LinearScaleStateIndicatorComponent16.Center = New DevExpress.XtraGauges.Core.Base.PointF2D(71.16035!, 100.0!)
        Me.LinearScaleStateIndicatorComponent16.IndicatorScale = Me.LinearScaleComponent1
        Me.LinearScaleStateIndicatorComponent16.Name = "Indicator15"
        Me.LinearScaleStateIndicatorComponent16.Size = New System.Drawing.SizeF(50.60934!, 5.865103!)
        ScaleIndicatorState80.IntervalLength = 40.0!
        ScaleIndicatorState80.Name = "Colored"
        ScaleIndicatorState80.ShapeType = CType(67, DevExpress.XtraGauges.Core.Model.StateIndicatorShapeType)
        ScaleIndicatorState80.StartValue = 60.0!
        ScaleIndicatorState81.IntervalLength = 60.0!
        ScaleIndicatorState81.Name = "Empty"
        ScaleIndicatorState81.ShapeType = CType(63, DevExpress.XtraGauges.Core.Model.StateIndicatorShapeType)
        Me.LinearScaleStateIndicatorComponent16.States.AddRange(New DevExpress.XtraGauges.Core.Model.IIndicatorState() {ScaleIndicatorState80, ScaleIndicatorState81})
        Me.LinearScaleStateIndicatorComponent16.ZOrder = 85
        '
        'LinearScaleStateIndicatorComponent17
        '
        Me.LinearScaleStateIndicatorComponent17.Center = New DevExpress.XtraGauges.Core.Base.PointF2D(75.50856!, 91.66667!)
        Me.LinearScaleStateIndicatorComponent17.IndicatorScale = Me.LinearScaleComponent1
        Me.LinearScaleStateIndicatorComponent17.Name = "Indicator16"
        Me.LinearScaleStateIndicatorComponent17.Size = New System.Drawing.SizeF(45.69779!, 5.865103!)
        ScaleIndicatorState82.IntervalLength = 36.0!
        ScaleIndicatorState82.Name = "Colored"
        ScaleIndicatorState82.ShapeType = CType(67, DevExpress.XtraGauges.Core.Model.StateIndicatorShapeType)
        ScaleIndicatorState82.StartValue = 64.0!
        ScaleIndicatorState83.IntervalLength = 64.0!
        ScaleIndicatorState83.Name = "Empty"
        ScaleIndicatorState83.ShapeType = CType(63, DevExpress.XtraGauges.Core.Model.StateIndicatorShapeType)
        Me.LinearScaleStateIndicatorComponent17.States.AddRange(New DevExpress.XtraGauges.Core.Model.IIndicatorState() {ScaleIndicatorState82, ScaleIndicatorState83})
        Me.LinearScaleStateIndicatorComponent17.ZOrder = 84
        '
        'LinearScaleStateIndicatorComponent18
        '
        Me.LinearScaleStateIndicatorComponent18.Center = New DevExpress.XtraGauges.Core.Base.PointF2D(80.30384!, 83.33333!)
        Me.LinearScaleStateIndicatorComponent18.IndicatorScale = Me.LinearScaleComponent1
        Me.LinearScaleStateIndicatorComponent18.Name = "Indicator17"
        Me.LinearScaleStateIndicatorComponent18.Size = New System.Drawing.SizeF(40.24965!, 5.865103!)
        ScaleIndicatorState84.IntervalLength = 32.0!
        ScaleIndicatorState84.Name = "Colored"
        ScaleIndicatorState84.ShapeType = CType(67, DevExpress.XtraGauges.Core.Model.StateIndicatorShapeType)
        ScaleIndicatorState84.StartValue = 68.0!
        ScaleIndicatorState85.IntervalLength = 68.0!
        ScaleIndicatorState85.Name = "Empty"
        ScaleIndicatorState85.ShapeType = CType(63, DevExpress.XtraGauges.Core.Model.StateIndicatorShapeType)
        Me.LinearScaleStateIndicatorComponent18.States.AddRange(New DevExpress.XtraGauges.Core.Model.IIndicatorState() {ScaleIndicatorState84, ScaleIndicatorState85})
        Me.LinearScaleStateIndicatorComponent18.ZOrder = 83
        '
        'LinearScaleStateIndicatorComponent19
        '
        Me.LinearScaleStateIndicatorComponent19.Center = New DevExpress.XtraGauges.Core.Base.PointF2D(85.33323!, 75.0!)
        Me.LinearScaleStateIndicatorComponent19.IndicatorScale = Me.LinearScaleComponent1
        Me.LinearScaleStateIndicatorComponent19.Name = "Indicator18"
        Me.LinearScaleStateIndicatorComponent19.Size = New System.Drawing.SizeF(34.51389!, 5.865103!)
        ScaleIndicatorState86.IntervalLength = 28.0!
        ScaleIndicatorState86.Name = "Colored"
        ScaleIndicatorState86.ShapeType = CType(67, DevExpress.XtraGauges.Core.Model.StateIndicatorShapeType)
        ScaleIndicatorState86.StartValue = 72.0!
        ScaleIndicatorState87.IntervalLength = 72.0!
        ScaleIndicatorState87.Name = "Empty"
        ScaleIndicatorState87.ShapeType = CType(63, DevExpress.XtraGauges.Core.Model.StateIndicatorShapeType)
        Me.LinearScaleStateIndicatorComponent19.States.AddRange(New DevExpress.XtraGauges.Core.Model.IIndicatorState() {ScaleIndicatorState86, ScaleIndicatorState87})
        Me.LinearScaleStateIndicatorComponent19.ZOrder = 82
        '
        'LinearScaleStateIndicatorComponent20
        '
        Me.LinearScaleStateIndicatorComponent20.Center = New DevExpress.XtraGauges.Core.Base.PointF2D(90.38376!, 66.66666!)
        Me.LinearScaleStateIndicatorComponent20.IndicatorScale = Me.LinearScaleComponent1
        Me.LinearScaleStateIndicatorComponent20.Name = "Indicator19"
        Me.LinearScaleStateIndicatorComponent20.Size = New System.Drawing.SizeF(28.73941!, 5.865103!)
        ScaleIndicatorState88.IntervalLength = 24.0!
        ScaleIndicatorState88.Name = "Colored"
        ScaleIndicatorState88.ShapeType = CType(67, DevExpress.XtraGauges.Core.Model.StateIndicatorShapeType)
        ScaleIndicatorState88.StartValue = 76.0!
        ScaleIndicatorState89.IntervalLength = 76.0!
        ScaleIndicatorState89.Name = "Empty"
        ScaleIndicatorState89.ShapeType = CType(63, DevExpress.XtraGauges.Core.Model.StateIndicatorShapeType)
        Me.LinearScaleStateIndicatorComponent20.States.AddRange(New DevExpress.XtraGauges.Core.Model.IIndicatorState() {ScaleIndicatorState88, ScaleIndicatorState89})
        Me.LinearScaleStateIndicatorComponent20.ZOrder = 81
        '
        'LinearScaleStateIndicatorComponent21
        '
        Me.LinearScaleStateIndicatorComponent21.Center = New DevExpress.XtraGauges.Core.Base.PointF2D(95.24248!, 58.33334!)
        Me.LinearScaleStateIndicatorComponent21.IndicatorScale = Me.LinearScaleComponent1
        Me.LinearScaleStateIndicatorComponent21.Name = "Indicator20"
        Me.LinearScaleStateIndicatorComponent21.Size = New System.Drawing.SizeF(23.17519!, 5.865103!)
        ScaleIndicatorState90.IntervalLength = 20.0!
        ScaleIndicatorState90.Name = "Colored"
        ScaleIndicatorState90.ShapeType = CType(67, DevExpress.XtraGauges.Core.Model.StateIndicatorShapeType)
        ScaleIndicatorState90.StartValue = 80.0!
        ScaleIndicatorState91.IntervalLength = 80.0!
        ScaleIndicatorState91.Name = "Empty"
        ScaleIndicatorState91.ShapeType = CType(63, DevExpress.XtraGauges.Core.Model.StateIndicatorShapeType)
        Me.LinearScaleStateIndicatorComponent21.States.AddRange(New DevExpress.XtraGauges.Core.Model.IIndicatorState() {ScaleIndicatorState90, ScaleIndicatorState91})
        Me.LinearScaleStateIndicatorComponent21.ZOrder = 80
        '
        'LinearScaleStateIndicatorComponent22
        '
        Me.LinearScaleStateIndicatorComponent22.Center = New DevExpress.XtraGauges.Core.Base.PointF2D(99.69641!, 50.0!)
        Me.LinearScaleStateIndicatorComponent22.IndicatorScale = Me.LinearScaleComponent1
        Me.LinearScaleStateIndicatorComponent22.Name = "Indicator21"
        Me.LinearScaleStateIndicatorComponent22.Size = New System.Drawing.SizeF(18.07019!, 5.865103!)
        ScaleIndicatorState92.IntervalLength = 16.0!
        ScaleIndicatorState92.Name = "Colored"
        ScaleIndicatorState92.ShapeType = CType(67, DevExpress.XtraGauges.Core.Model.StateIndicatorShapeType)
        ScaleIndicatorState92.StartValue = 84.0!
        ScaleIndicatorState93.IntervalLength = 84.0!
        ScaleIndicatorState93.Name = "Empty"
        ScaleIndicatorState93.ShapeType = CType(63, DevExpress.XtraGauges.Core.Model.StateIndicatorShapeType)
        Me.LinearScaleStateIndicatorComponent22.States.AddRange(New DevExpress.XtraGauges.Core.Model.IIndicatorState() {ScaleIndicatorState92, ScaleIndicatorState93})
        Me.LinearScaleStateIndicatorComponent22.ZOrder = 79
        '
        'LinearScaleStateIndicatorComponent23
        '
        Me.LinearScaleStateIndicatorComponent23.Center = New DevExpress.XtraGauges.Core.Base.PointF2D(103.5326!, 41.66667!)
        Me.LinearScaleStateIndicatorComponent23.IndicatorScale = Me.LinearScaleComponent1
        Me.LinearScaleStateIndicatorComponent23.Name = "Indicator22"
        Me.LinearScaleStateIndicatorComponent23.Size = New System.Drawing.SizeF(13.67336!, 5.865103!)
        ScaleIndicatorState94.IntervalLength = 12.0!
        ScaleIndicatorState94.Name = "Colored"
        ScaleIndicatorState94.ShapeType = CType(67, DevExpress.XtraGauges.Core.Model.StateIndicatorShapeType)
        ScaleIndicatorState94.StartValue = 88.0!
        ScaleIndicatorState95.IntervalLength = 88.0!
        ScaleIndicatorState95.Name = "Empty"
        ScaleIndicatorState95.ShapeType = CType(63, DevExpress.XtraGauges.Core.Model.StateIndicatorShapeType)
        Me.LinearScaleStateIndicatorComponent23.States.AddRange(New DevExpress.XtraGauges.Core.Model.IIndicatorState() {ScaleIndicatorState94, ScaleIndicatorState95})
        Me.LinearScaleStateIndicatorComponent23.ZOrder = 78
        '
        'LinearScaleStateIndicatorComponent24
        '
        Me.LinearScaleStateIndicatorComponent24.Center = New DevExpress.XtraGauges.Core.Base.PointF2D(106.5381!, 33.33334!)
        Me.LinearScaleStateIndicatorComponent24.IndicatorScale = Me.LinearScaleComponent1
        Me.LinearScaleStateIndicatorComponent24.Name = "Indicator23"
        Me.LinearScaleStateIndicatorComponent24.Size = New System.Drawing.SizeF(10.23363!, 5.865103!)
        ScaleIndicatorState96.IntervalLength = 7.999998!
        ScaleIndicatorState96.Name = "Colored"
        ScaleIndicatorState96.ShapeType = CType(67, DevExpress.XtraGauges.Core.Model.StateIndicatorShapeType)
        ScaleIndicatorState96.StartValue = 92.0!
        ScaleIndicatorState97.IntervalLength = 92.0!
        ScaleIndicatorState97.Name = "Empty"
        ScaleIndicatorState97.ShapeType = CType(63, DevExpress.XtraGauges.Core.Model.StateIndicatorShapeType)
        Me.LinearScaleStateIndicatorComponent24.States.AddRange(New DevExpress.XtraGauges.Core.Model.IIndicatorState() {ScaleIndicatorState96, ScaleIndicatorState97})
        Me.LinearScaleStateIndicatorComponent24.ZOrder = 77
        '
        'LinearScaleStateIndicatorComponent25
        '
        Me.LinearScaleStateIndicatorComponent25.Center = New DevExpress.XtraGauges.Core.Base.PointF2D(108.5!, 25.0!)
        Me.LinearScaleStateIndicatorComponent25.IndicatorScale = Me.LinearScaleComponent1
        Me.LinearScaleStateIndicatorComponent25.Name = "Indicator24"
        Me.LinearScaleStateIndicatorComponent25.Size = New System.Drawing.SizeF(7.999997!, 5.865103!)
        ScaleIndicatorState98.IntervalLength = 4.000002!
        ScaleIndicatorState98.Name = "Colored"
        ScaleIndicatorState98.ShapeType = CType(67, DevExpress.XtraGauges.Core.Model.StateIndicatorShapeType)
        ScaleIndicatorState98.StartValue = 96.0!
        ScaleIndicatorState99.IntervalLength = 96.0!
        ScaleIndicatorState99.Name = "Empty"
        ScaleIndicatorState99.ShapeType = CType(63, DevExpress.XtraGauges.Core.Model.StateIndicatorShapeType)
        Me.LinearScaleStateIndicatorComponent25.States.AddRange(New DevExpress.XtraGauges.Core.Model.IIndicatorState() {ScaleIndicatorState98, ScaleIndicatorState99})
        Me.LinearScaleStateIndicatorComponent25.ZOrder = 76
        '
        'Label17
        '
        Me.Label17.AutoSize = True
        Me.Label17.Font = New System.Drawing.Font("Microsoft Sans Serif", 8.25!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Label17.ForeColor = System.Drawing.Color.PaleGoldenrod
        Me.Label17.Location = New System.Drawing.Point(347, 17)
        Me.Label17.Name = "Label17"
        Me.Label17.Size = New System.Drawing.Size(47, 13)
        Me.Label17.TabIndex = 100
        Me.Label17.Text = "Branch"
        '
        'Label16
        '
        Me.Label16.AutoSize = True
        Me.Label16.Font = New System.Drawing.Font("Microsoft Sans Serif", 8.25!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Label16.ForeColor = System.Drawing.Color.PaleGoldenrod
        Me.Label16.Location = New System.Drawing.Point(334, 17)
        Me.Label16.Name = "Label16"
        Me.Label16.Size = New System.Drawing.Size(15, 13)
        Me.Label16.TabIndex = 99
        Me.Label16.Text = "--"
        '
        'Label15
        '
        Me.Label15.AutoSize = True
        Me.Label15.Font = New System.Drawing.Font("Microsoft Sans Serif", 15.0!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Label15.ForeColor = System.Drawing.SystemColors.ActiveCaptionText
        Me.Label15.Location = New System.Drawing.Point(673, 15)
        Me.Label15.Name = "Label15"
        Me.Label15.Size = New System.Drawing.Size(89, 25)
        Me.Label15.TabIndex = 98
        Me.Label15.Text = "Label15"
        '
        'Label14
        '
        Me.Label14.AutoSize = True
        Me.Label14.Font = New System.Drawing.Font("Microsoft Sans Serif", 15.0!, CType((System.Drawing.FontStyle.Bold Or System.Drawing.FontStyle.Italic), System.Drawing.FontStyle), System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Label14.ForeColor = System.Drawing.Color.MediumTurquoise
        Me.Label14.Location = New System.Drawing.Point(543, 15)
        Me.Label14.Name = "Label14"
        Me.Label14.Size = New System.Drawing.Size(115, 25)
        Me.Label14.TabIndex = 97
        Me.Label14.Text = "Total M2M"
        '
        'Panel3
        '
        Me.Panel3.Location = New System.Drawing.Point(28, 69)
        Me.Panel3.Name = "Panel3"
        Me.Panel3.Size = New System.Drawing.Size(83, 633)
        Me.Panel3.TabIndex = 159
        '
        'Label13
        '
        Me.Label13.AutoSize = True
        Me.Label13.Font = New System.Drawing.Font("Microsoft Sans Serif", 15.0!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Label13.ForeColor = System.Drawing.SystemColors.ActiveCaptionText
        Me.Label13.Location = New System.Drawing.Point(996, 15)
        Me.Label13.Name = "Label13"
        Me.Label13.Size = New System.Drawing.Size(89, 25)
        Me.Label13.TabIndex = 96
        Me.Label13.Text = "Label13"
        '
        'Label12
        '
        Me.Label12.AutoSize = True
        Me.Label12.Font = New System.Drawing.Font("Microsoft Sans Serif", 15.0!, CType((System.Drawing.FontStyle.Bold Or System.Drawing.FontStyle.Italic), System.Drawing.FontStyle), System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Label12.ForeColor = System.Drawing.Color.MediumTurquoise
        Me.Label12.Location = New System.Drawing.Point(833, 15)
        Me.Label12.Name = "Label12"
        Me.Label12.Size = New System.Drawing.Size(159, 25)
        Me.Label12.TabIndex = 95
        Me.Label12.Text = "Total TurnOver"
        '
        'HeaderLine3
        '
        Me.HeaderLine3.LineColor = System.Drawing.Color.Azure
        Me.HeaderLine3.Location = New System.Drawing.Point(40, 120)
        Me.HeaderLine3.Name = "HeaderLine3"
        Me.HeaderLine3.Size = New System.Drawing.Size(121, 10)
        Me.HeaderLine3.SquareColor = System.Drawing.Color.FromArgb(CType(CType(192, Byte), Integer), CType(CType(192, Byte), Integer), CType(CType(0, Byte), Integer))
        Me.HeaderLine3.TabIndex = 138
        '
        'Label7
        '
        Me.Label7.AutoSize = True
        Me.Label7.ForeColor = System.Drawing.Color.LawnGreen
        Me.Label7.Location = New System.Drawing.Point(37, 133)
        Me.Label7.Name = "Label7"
        Me.Label7.Size = New System.Drawing.Size(127, 13)
        Me.Label7.TabIndex = 139
        Me.Label7.Text = "Segment Wise Turn-Over"
        '
        'HeaderLine1
        '
        Me.HeaderLine1.LineColor = System.Drawing.Color.Azure
        Me.HeaderLine1.Location = New System.Drawing.Point(43, 369)
        Me.HeaderLine1.Name = "HeaderLine1"
        Me.HeaderLine1.Size = New System.Drawing.Size(121, 10)
        Me.HeaderLine1.SquareColor = System.Drawing.Color.FromArgb(CType(CType(192, Byte), Integer), CType(CType(192, Byte), Integer), CType(CType(0, Byte), Integer))
        Me.HeaderLine1.TabIndex = 140
        '
        'Label8
        '
        Me.Label8.AutoSize = True
        Me.Label8.ForeColor = System.Drawing.Color.LawnGreen
        Me.Label8.Location = New System.Drawing.Point(40, 382)
        Me.Label8.Name = "Label8"
        Me.Label8.Size = New System.Drawing.Size(50, 13)
        Me.Label8.TabIndex = 141
        Me.Label8.Text = "Summary"
        '
        'HeaderLine2
        '
        Me.HeaderLine2.LineColor = System.Drawing.Color.Azure
        Me.HeaderLine2.Location = New System.Drawing.Point(591, 120)
        Me.HeaderLine2.Name = "HeaderLine2"
        Me.HeaderLine2.Size = New System.Drawing.Size(121, 10)
        Me.HeaderLine2.SquareColor = System.Drawing.Color.FromArgb(CType(CType(192, Byte), Integer), CType(CType(192, Byte), Integer), CType(CType(0, Byte), Integer))
        Me.HeaderLine2.TabIndex = 142
        '
        'HeaderLine4
        '
        Me.HeaderLine4.LineColor = System.Drawing.Color.Azure
        Me.HeaderLine4.Location = New System.Drawing.Point(898, 120)
        Me.HeaderLine4.Name = "HeaderLine4"
        Me.HeaderLine4.Size = New System.Drawing.Size(121, 10)
        Me.HeaderLine4.SquareColor = System.Drawing.Color.FromArgb(CType(CType(192, Byte), Integer), CType(CType(192, Byte), Integer), CType(CType(0, Byte), Integer))
        Me.HeaderLine4.TabIndex = 143
        '
        'HeaderLine5
        '
        Me.HeaderLine5.LineColor = System.Drawing.Color.Azure
        Me.HeaderLine5.Location = New System.Drawing.Point(838, 369)
        Me.HeaderLine5.Name = "HeaderLine5"
        Me.HeaderLine5.Size = New System.Drawing.Size(121, 10)
        Me.HeaderLine5.SquareColor = System.Drawing.Color.FromArgb(CType(CType(192, Byte), Integer), CType(CType(192, Byte), Integer), CType(CType(0, Byte), Integer))
        Me.HeaderLine5.TabIndex = 144
        '
        'HeaderLine6
        '
        Me.HeaderLine6.LineColor = System.Drawing.Color.Azure
        Me.HeaderLine6.Location = New System.Drawing.Point(35, 582)
        Me.HeaderLine6.Name = "HeaderLine6"
        Me.HeaderLine6.Size = New System.Drawing.Size(121, 10)
        Me.HeaderLine6.SquareColor = System.Drawing.Color.FromArgb(CType(CType(192, Byte), Integer), CType(CType(192, Byte), Integer), CType(CType(0, Byte), Integer))
        Me.HeaderLine6.TabIndex = 145
        '
        'Label9
        '
        Me.Label9.AutoSize = True
        Me.Label9.ForeColor = System.Drawing.Color.LawnGreen
        Me.Label9.Location = New System.Drawing.Point(835, 382)
        Me.Label9.Name = "Label9"
        Me.Label9.Size = New System.Drawing.Size(88, 13)
        Me.Label9.TabIndex = 146
        Me.Label9.Text = "Top Debit Clients"
        '
        'Label10
        '
        Me.Label10.AutoSize = True
        Me.Label10.ForeColor = System.Drawing.Color.LawnGreen
        Me.Label10.Location = New System.Drawing.Point(32, 595)
        Me.Label10.Name = "Label10"
        Me.Label10.Size = New System.Drawing.Size(79, 13)
        Me.Label10.TabIndex = 147
        Me.Label10.Text = "Entity Summary"
        '
        'HeaderLine7
        '
        Me.HeaderLine7.LineColor = System.Drawing.Color.Azure
        Me.HeaderLine7.Location = New System.Drawing.Point(838, 582)
        Me.HeaderLine7.Name = "HeaderLine7"
        Me.HeaderLine7.Size = New System.Drawing.Size(121, 10)
        Me.HeaderLine7.SquareColor = System.Drawing.Color.FromArgb(CType(CType(192, Byte), Integer), CType(CType(192, Byte), Integer), CType(CType(0, Byte), Integer))
        Me.HeaderLine7.TabIndex = 148
        '
        'Label11
        '
        Me.Label11.AutoSize = True
        Me.Label11.ForeColor = System.Drawing.Color.LawnGreen
        Me.Label11.Location = New System.Drawing.Point(835, 595)
        Me.Label11.Name = "Label11"
        Me.Label11.Size = New System.Drawing.Size(77, 13)
        Me.Label11.TabIndex = 149
        Me.Label11.Text = "M2M Summary"
        '
        'Label20
        '
        Me.Label20.AutoSize = True
        Me.Label20.ForeColor = System.Drawing.Color.LawnGreen
        Me.Label20.Location = New System.Drawing.Point(588, 133)
        Me.Label20.Name = "Label20"
        Me.Label20.Size = New System.Drawing.Size(100, 13)
        Me.Label20.TabIndex = 152
        Me.Label20.Text = "Scrip Concentration"
        '
        'BanScripGrid
        '
        Me.BanScripGrid.BackColor = System.Drawing.Color.FromArgb(CType(CType(64, Byte), Integer), CType(CType(64, Byte), Integer), CType(CType(64, Byte), Integer))
        Me.BanScripGrid.BorderStyle = C1.Win.C1FlexGrid.Util.BaseControls.BorderStyleEnum.None
        Me.BanScripGrid.ColumnInfo = "10,1,0,0,0,90,Columns:"
        Me.BanScripGrid.ExtendLastCol = True
        Me.BanScripGrid.Location = New System.Drawing.Point(1001, 398)
        Me.BanScripGrid.Name = "BanScripGrid"
        Me.BanScripGrid.Rows.DefaultSize = 18
        Me.BanScripGrid.ScrollBars = System.Windows.Forms.ScrollBars.None
        Me.BanScripGrid.Size = New System.Drawing.Size(141, 178)
        Me.BanScripGrid.Styles = New C1.Win.C1FlexGrid.CellStyleCollection(resources.GetString("BanScripGrid.Styles"))
        Me.BanScripGrid.TabIndex = 153
        '
        'HeaderLine8
        '
        Me.HeaderLine8.LineColor = System.Drawing.Color.Azure
        Me.HeaderLine8.Location = New System.Drawing.Point(1001, 369)
        Me.HeaderLine8.Name = "HeaderLine8"
        Me.HeaderLine8.Size = New System.Drawing.Size(121, 10)
        Me.HeaderLine8.SquareColor = System.Drawing.Color.FromArgb(CType(CType(192, Byte), Integer), CType(CType(192, Byte), Integer), CType(CType(0, Byte), Integer))
        Me.HeaderLine8.TabIndex = 154
        '
        'Label21
        '
        Me.Label21.AutoSize = True
        Me.Label21.ForeColor = System.Drawing.Color.LawnGreen
        Me.Label21.Location = New System.Drawing.Point(998, 382)
        Me.Label21.Name = "Label21"
        Me.Label21.Size = New System.Drawing.Size(84, 13)
        Me.Label21.TabIndex = 155
        Me.Label21.Text = "BanScrip/Illiquid"
        '
        'Button1
        '
        Me.Button1.Location = New System.Drawing.Point(0, 112)
        Me.Button1.Name = "Button1"
        Me.Button1.Size = New System.Drawing.Size(18, 98)
        Me.Button1.TabIndex = 156
        Me.Button1.Text = ">"
        Me.Button1.UseVisualStyleBackColor = True
        '
        'Label22
        '
        Me.Label22.AutoSize = True
        Me.Label22.ForeColor = System.Drawing.Color.LawnGreen
        Me.Label22.Location = New System.Drawing.Point(895, 133)
        Me.Label22.Name = "Label22"
        Me.Label22.Size = New System.Drawing.Size(100, 13)
        Me.Label22.TabIndex = 158
        Me.Label22.Text = "Scrip Concentration"
        '
        'cmnuEntityDashboard
        '
        Me.cmnuEntityDashboard.BackColor = System.Drawing.Color.DarkTurquoise
        Me.cmnuEntityDashboard.Items.AddRange(New System.Windows.Forms.ToolStripItem() {Me.cmnuSaveAs})
        Me.cmnuEntityDashboard.Name = "ContextMenuEntityDashboard"
        Me.cmnuEntityDashboard.Size = New System.Drawing.Size(126, 26)
        '
        'cmnuSaveAs
        '
        Me.cmnuSaveAs.BackColor = System.Drawing.Color.FromArgb(CType(CType(64, Byte), Integer), CType(CType(64, Byte), Integer), CType(CType(64, Byte), Integer))
        Me.cmnuSaveAs.DropDownItems.AddRange(New System.Windows.Forms.ToolStripItem() {Me.mnuSaveExcel, Me.mnuSaveCSV})
        Me.cmnuSaveAs.ForeColor = System.Drawing.Color.DarkTurquoise
        Me.cmnuSaveAs.Name = "cmnuSaveAs"
        Me.cmnuSaveAs.Size = New System.Drawing.Size(125, 22)
        Me.cmnuSaveAs.Text = "Save AS"
        '
        'mnuSaveExcel
        '
        Me.mnuSaveExcel.BackColor = System.Drawing.Color.FromArgb(CType(CType(64, Byte), Integer), CType(CType(64, Byte), Integer), CType(CType(64, Byte), Integer))
        Me.mnuSaveExcel.ForeColor = System.Drawing.Color.DarkTurquoise
        Me.mnuSaveExcel.Name = "mnuSaveExcel"
        Me.mnuSaveExcel.Size = New System.Drawing.Size(110, 22)
        Me.mnuSaveExcel.Text = "Excel"
        '
        'mnuSaveCSV
        '
        Me.mnuSaveCSV.BackColor = System.Drawing.Color.FromArgb(CType(CType(64, Byte), Integer), CType(CType(64, Byte), Integer), CType(CType(64, Byte), Integer))
        Me.mnuSaveCSV.ForeColor = System.Drawing.Color.DarkTurquoise
        Me.mnuSaveCSV.Name = "mnuSaveCSV"
        Me.mnuSaveCSV.Size = New System.Drawing.Size(110, 22)
        Me.mnuSaveCSV.Text = "CSV"
        '
        'PictureBox3
        '
        Me.PictureBox3.Image = My.Resources.Resources.arrowup
        Me.PictureBox3.Location = New System.Drawing.Point(396, 355)
        Me.PictureBox3.Name = "PictureBox3"
        Me.PictureBox3.Size = New System.Drawing.Size(15, 17)
        Me.PictureBox3.TabIndex = 151
        Me.PictureBox3.TabStop = False
        '
        'PictureBox2
        '
        Me.PictureBox2.Image = My.Resources.Resources.arrow
        Me.PictureBox2.Location = New System.Drawing.Point(398, 378)
        Me.PictureBox2.Name = "PictureBox2"
        Me.PictureBox2.Size = New System.Drawing.Size(15, 17)
        Me.PictureBox2.TabIndex = 150
        Me.PictureBox2.TabStop = False
        '
        'frmRMDashBoard
        '
        Me.AutoScaleDimensions = New System.Drawing.SizeF(6.0!, 13.0!)
        Me.AutoScaleMode = System.Windows.Forms.AutoScaleMode.Font
        Me.AutoScroll = True
        Me.BackColor = System.Drawing.Color.FromArgb(CType(CType(64, Byte), Integer), CType(CType(64, Byte), Integer), CType(CType(64, Byte), Integer))
        Me.ClientSize = New System.Drawing.Size(1158, 781)
        Me.Controls.Add(Me.Label22)
        Me.Controls.Add(Me.Button1)
        Me.Controls.Add(Me.TreeView1)
        Me.Controls.Add(Me.PictureBox3)
        Me.Controls.Add(Me.Label21)
        Me.Controls.Add(Me.HeaderLine8)
        Me.Controls.Add(Me.Label20)
        Me.Controls.Add(Me.BanScripGrid)
        Me.Controls.Add(Me.PictureBox2)
        Me.Controls.Add(Me.Label9)
        Me.Controls.Add(Me.HeaderLine7)
        Me.Controls.Add(Me.Label10)
        Me.Controls.Add(Me.Label11)
        Me.Controls.Add(Me.HeaderLine6)
        Me.Controls.Add(Me.HeaderLine5)
        Me.Controls.Add(Me.HeaderLine4)
        Me.Controls.Add(Me.HeaderLine3)
        Me.Controls.Add(Me.Panel2)
        Me.Controls.Add(Me.HeaderLine2)
        Me.Controls.Add(Me.Label7)
        Me.Controls.Add(Me.Label8)
        Me.Controls.Add(Me.Label4)
        Me.Controls.Add(Me.Label3)
        Me.Controls.Add(Me.HeaderLine1)
        Me.Controls.Add(Me.lblRefresh)
        Me.Controls.Add(Me.TopCrClientsGrid)
        Me.Controls.Add(Me.Panel1)
        Me.Controls.Add(Me.BranchSummGrid)
        Me.Controls.Add(Me.ChartCtrlScripClient)
        Me.Controls.Add(Me.c1fgMgn)
        Me.Controls.Add(Me.HoldinPosnGrid)
        Me.Controls.Add(Me.ChartCtrlScrip)
        Me.Controls.Add(Me.c1fgTO)
        Me.ForeColor = System.Drawing.SystemColors.ControlText
        Me.FormBorderStyle = System.Windows.Forms.FormBorderStyle.FixedDialog
        Me.MaximizeBox = False
        Me.Name = "frmRMDashBoard"
        Me.Text = "Entity DashBoard"
        CType(Me.c1fgTO, System.ComponentModel.ISupportInitialize).EndInit()
        Me.Panel1.ResumeLayout(False)
        Me.Panel1.PerformLayout()
        CType(Me.HoldinPosnGrid, System.ComponentModel.ISupportInitialize).EndInit()
        CType(SimpleDiagram3D7, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Doughnut3DSeriesLabel9, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Doughnut3DSeriesView5, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Series7, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Doughnut3DSeriesLabel10, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Doughnut3DSeriesView6, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.ChartCtrlScrip, System.ComponentModel.ISupportInitialize).EndInit()
        CType(SimpleDiagram3D8, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Doughnut3DSeriesLabel11, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Doughnut3DSeriesView7, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Series8, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Doughnut3DSeriesLabel12, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Doughnut3DSeriesView8, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.ChartCtrlScripClient, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.c1fgMgn, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.BranchSummGrid, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.TopCrClientsGrid, System.ComponentModel.ISupportInitialize).EndInit()
        Me.Panel2.ResumeLayout(False)
        Me.Panel2.PerformLayout()
        CType(Me.LinearGauge1, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.LinearScaleBackgroundLayerComponent1, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.LinearScaleComponent1, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.LinearScaleStateIndicatorComponent1, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.LinearScaleStateIndicatorComponent2, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.LinearScaleStateIndicatorComponent3, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.LinearScaleStateIndicatorComponent4, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.LinearScaleStateIndicatorComponent5, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.LinearScaleStateIndicatorComponent6, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.LinearScaleStateIndicatorComponent7, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.LinearScaleStateIndicatorComponent8, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.LinearScaleStateIndicatorComponent9, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.LinearScaleStateIndicatorComponent10, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.LinearScaleStateIndicatorComponent11, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.LinearScaleStateIndicatorComponent12, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.LinearScaleStateIndicatorComponent13, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.LinearScaleStateIndicatorComponent14, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.LinearScaleStateIndicatorComponent15, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.LinearScaleStateIndicatorComponent16, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.LinearScaleStateIndicatorComponent17, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.LinearScaleStateIndicatorComponent18, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.LinearScaleStateIndicatorComponent19, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.LinearScaleStateIndicatorComponent20, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.LinearScaleStateIndicatorComponent21, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.LinearScaleStateIndicatorComponent22, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.LinearScaleStateIndicatorComponent23, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.LinearScaleStateIndicatorComponent24, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.LinearScaleStateIndicatorComponent25, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.BanScripGrid, System.ComponentModel.ISupportInitialize).EndInit()
        Me.cmnuEntityDashboard.ResumeLayout(False)
        CType(Me.PictureBox3, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.PictureBox2, System.ComponentModel.ISupportInitialize).EndInit()
        Me.ResumeLayout(False)
        Me.PerformLayout()

    End Sub
End Class
End Namespace
