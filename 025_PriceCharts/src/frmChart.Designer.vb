Partial Class frmChart
    Inherits System.Windows.Forms.Form

    'NOTE: The following procedure is required by the Windows Form Designer
    'It can be modified using the Windows Form Designer.  
    'Do not modify it using the code editor.
    <System.Diagnostics.DebuggerStepThrough()> _
    Private Sub InitializeComponent()
        Me.components = New System.ComponentModel.Container
        Dim resources As System.ComponentModel.ComponentResourceManager = New System.ComponentModel.ComponentResourceManager(GetType(frmChart))
        Me.sptChart = New System.Windows.Forms.SplitContainer
        Me.picVLineChart = New System.Windows.Forms.PictureBox
        Me.picHLineChart = New System.Windows.Forms.PictureBox
        Me.TlsRightTop_forRightMargin = New System.Windows.Forms.ToolStrip
        Me.TlStrpDrpDnBtn_RghtTop_RghtMrgn = New System.Windows.Forms.ToolStripDropDownButton
        Me.TlStrpDrpDnBtn_RghtTop_RghtMrgn_0Percent = New System.Windows.Forms.ToolStripMenuItem
        Me.TlStrpDrpDnBtn_RghtTop_RghtMrgn_10Percent = New System.Windows.Forms.ToolStripMenuItem
        Me.TlStrpDrpDnBtn_RghtTop_RghtMrgn_20Percent = New System.Windows.Forms.ToolStripMenuItem
        Me.TlStrpDrpDnBtn_RghtTop_RghtMrgn_50Percent = New System.Windows.Forms.ToolStripMenuItem
        Me.TlsRightBottom_forRightMargin = New System.Windows.Forms.ToolStrip
        Me.TlStrpDrpDnBtn_Rghtbtm_RghtMrgn = New System.Windows.Forms.ToolStripDropDownButton
        Me.TlStrpDrpDnBtn_Rghtbtm_RghtMrgn_0Percent = New System.Windows.Forms.ToolStripMenuItem
        Me.TlStrpDrpDnBtn_Rghtbtm_RghtMrgn_10Percent = New System.Windows.Forms.ToolStripMenuItem
        Me.TlStrpDrpDnBtn_Rghtbtm_RghtMrgn_20Percent = New System.Windows.Forms.ToolStripMenuItem
        Me.TlStrpDrpDnBtn_Rghtbtm_RghtMrgn_50Percent = New System.Windows.Forms.ToolStripMenuItem
        Me.TlsRightBottom_forBottomMargin = New System.Windows.Forms.ToolStrip
        Me.TlStrpDrpDnBtn_Rghtbtm_btmMrgn = New System.Windows.Forms.ToolStripDropDownButton
        Me.TlStrpDrpDnBtn_Rghtbtm_btmMrgn_0Percent = New System.Windows.Forms.ToolStripMenuItem
        Me.TlStrpDrpDnBtn_Rghtbtm_btmMrgn_10Percent = New System.Windows.Forms.ToolStripMenuItem
        Me.TlStrpDrpDnBtn_Rghtbtm_btmMrgn_20Percent = New System.Windows.Forms.ToolStripMenuItem
        Me.TlStrpDrpDnBtn_Rghtbtm_btmMrgn_50Percent = New System.Windows.Forms.ToolStripMenuItem
        Me.TlsLeftBottom_forBottomMargin = New System.Windows.Forms.ToolStrip
        Me.TlStrpDrpDnBtn_Lftbtm_btmMrgn = New System.Windows.Forms.ToolStripDropDownButton
        Me.TlStrpDrpDnBtn_Lftbtm_btmMrgn_0Percent = New System.Windows.Forms.ToolStripMenuItem
        Me.TlStrpDrpDnBtn_Lftbtm_btmMrgn_10Percent = New System.Windows.Forms.ToolStripMenuItem
        Me.TlStrpDrpDnBtn_Lftbtm_btmMrgn_20Percent = New System.Windows.Forms.ToolStripMenuItem
        Me.TlStrpDrpDnBtn_Lftbtm_btmMrgn_50Percent = New System.Windows.Forms.ToolStripMenuItem
        Me.TlsRightTop_forTopMargin = New System.Windows.Forms.ToolStrip
        Me.TlStrpDrpDnBtn_RghtTop_TopMrgn = New System.Windows.Forms.ToolStripDropDownButton
        Me.TlStrpDrpDnBtn_RghtTop_TopMrgn_0Percent = New System.Windows.Forms.ToolStripMenuItem
        Me.TlStrpDrpDnBtn_RghtTop_TopMrgn_10Percent = New System.Windows.Forms.ToolStripMenuItem
        Me.TlStrpDrpDnBtn_RghtTop_TopMrgn_20Percent = New System.Windows.Forms.ToolStripMenuItem
        Me.TlStrpDrpDnBtn_RghtTop_TopMrgn_50Percent = New System.Windows.Forms.ToolStripMenuItem
        Me.lblCrossHairLeftDetails = New System.Windows.Forms.Label
        Me.lblCrossHairTopDetails = New System.Windows.Forms.Label
        Me.lblEndPosForZoom = New System.Windows.Forms.Label
        Me.lblStartPosForZoom = New System.Windows.Forms.Label
        Me.picSaveJPG = New System.Windows.Forms.PictureBox
        Me.picchart = New System.Windows.Forms.PictureBox
        Me.PictureBox1 = New System.Windows.Forms.PictureBox
        Me.sptVolStudies = New System.Windows.Forms.SplitContainer
        Me.picVLineVol = New System.Windows.Forms.PictureBox
        Me.picVolume = New System.Windows.Forms.PictureBox
        Me.picVLineStudy = New System.Windows.Forms.PictureBox
        Me.picStudies = New System.Windows.Forms.PictureBox
        Me.dlgSaveFileAs = New System.Windows.Forms.SaveFileDialog
        Me.toolStrpTopSpace = New System.Windows.Forms.ToolStripSplitButton
        Me.csmOpt = New System.Windows.Forms.ContextMenuStrip(Me.components)
        Me.csmOpt_DispProp = New System.Windows.Forms.ToolStripMenuItem
        Me.csmOpt_SaveJPG = New System.Windows.Forms.ToolStripMenuItem
        Me.csmOpt_Sep1 = New System.Windows.Forms.ToolStripSeparator
        Me.csmOpt_TrendLines = New System.Windows.Forms.ToolStripMenuItem
        Me.csmOpt_DrawTL = New System.Windows.Forms.ToolStripMenuItem
        Me.csmOpt_DeleteTL = New System.Windows.Forms.ToolStripMenuItem
        Me.csmOpt_ClearTL = New System.Windows.Forms.ToolStripMenuItem
        Me.csmOpt_Sep2 = New System.Windows.Forms.ToolStripSeparator
        Me.csmOpt_ChartType = New System.Windows.Forms.ToolStripMenuItem
        Me.csmOpt_Line = New System.Windows.Forms.ToolStripMenuItem
        Me.csmOpt_Bar = New System.Windows.Forms.ToolStripMenuItem
        Me.csmOpt_CandleStick = New System.Windows.Forms.ToolStripMenuItem
        Me.csmOpt_Periods = New System.Windows.Forms.ToolStripMenuItem
        Me.csmOpt_Period00 = New System.Windows.Forms.ToolStripMenuItem
        Me.csmOpt_Period01 = New System.Windows.Forms.ToolStripMenuItem
        Me.csmOpt_Period02 = New System.Windows.Forms.ToolStripMenuItem
        Me.csmOpt_Period03 = New System.Windows.Forms.ToolStripMenuItem
        Me.csmOpt_Period05 = New System.Windows.Forms.ToolStripMenuItem
        Me.csmOpt_Period10 = New System.Windows.Forms.ToolStripMenuItem
        Me.csmOpt_Period15 = New System.Windows.Forms.ToolStripMenuItem
        Me.csmOpt_Period30 = New System.Windows.Forms.ToolStripMenuItem
        Me.csmOpt_Period60 = New System.Windows.Forms.ToolStripMenuItem
        Me.csmOpt_Periodnn = New System.Windows.Forms.ToolStripMenuItem
        Me.csmOpt_Sep3 = New System.Windows.Forms.ToolStripSeparator
        Me.csmOpt_ShowStudies = New System.Windows.Forms.ToolStripMenuItem
        Me.csmOpt_Studies = New System.Windows.Forms.ToolStripMenuItem
        Me.csmOpt_RemoveStudies = New System.Windows.Forms.ToolStripMenuItem
        Me.csmOpt_Sep7d = New System.Windows.Forms.ToolStripSeparator
        Me.csmOpt_MovAvg = New System.Windows.Forms.ToolStripMenuItem
        Me.csmOpt_BollBand = New System.Windows.Forms.ToolStripMenuItem
        Me.csmOpt_Sep7 = New System.Windows.Forms.ToolStripSeparator
        Me.csmOpt_ATR = New System.Windows.Forms.ToolStripMenuItem
        Me.csmOpt_WilliamsR = New System.Windows.Forms.ToolStripMenuItem
        Me.csmOpt_RSI = New System.Windows.Forms.ToolStripMenuItem
        Me.csmOpt_ROC = New System.Windows.Forms.ToolStripMenuItem
        Me.csmOpt_MFI = New System.Windows.Forms.ToolStripMenuItem
        Me.csmOpt_MACD = New System.Windows.Forms.ToolStripMenuItem
        Me.csmOpt_Stochastics = New System.Windows.Forms.ToolStripMenuItem
        Me.csmOpt_Sep7a = New System.Windows.Forms.ToolStripSeparator
        Me.csmOpt_OnBalVol = New System.Windows.Forms.ToolStripMenuItem
        Me.csmOpt_Sep7b = New System.Windows.Forms.ToolStripSeparator
        Me.csmOpt_Momentum = New System.Windows.Forms.ToolStripMenuItem
        Me.csmOpt_Sep4 = New System.Windows.Forms.ToolStripSeparator
        Me.csmOpt_ShowLines = New System.Windows.Forms.ToolStripMenuItem
        Me.csmOpt_ShowVolume = New System.Windows.Forms.ToolStripMenuItem
        Me.csmOpt_ShowBest5BO = New System.Windows.Forms.ToolStripMenuItem
        Me.csmOpt_Sep5 = New System.Windows.Forms.ToolStripSeparator
        Me.csmOpt_ShowTickList = New System.Windows.Forms.ToolStripMenuItem
        Me.csmOpt_Sep6 = New System.Windows.Forms.ToolStripSeparator
        Me.csmOpt_GridLines = New System.Windows.Forms.ToolStripMenuItem
        Me.csmOpt_ShowVGrid = New System.Windows.Forms.ToolStripMenuItem
        Me.csmOpt_ShowHGrid = New System.Windows.Forms.ToolStripMenuItem
        Me.csmOpt_Zoom = New System.Windows.Forms.ToolStripMenuItem
        Me.csmOpt_ZoomPlus = New System.Windows.Forms.ToolStripMenuItem
        Me.csmOpt_ZoomMinus = New System.Windows.Forms.ToolStripMenuItem
        Me.csmOpt_ZoomReset = New System.Windows.Forms.ToolStripMenuItem
        Me.csmOpt_Sep6a = New System.Windows.Forms.ToolStripSeparator
        Me.csmOpt_ZoomIn = New System.Windows.Forms.ToolStripMenuItem
        Me.csmOpt_Sep6b = New System.Windows.Forms.ToolStripSeparator
        Me.csmOpt_ZoomUnzoom = New System.Windows.Forms.ToolStripMenuItem
        Me.csmOpt_XAxis = New System.Windows.Forms.ToolStripMenuItem
        Me.csmOpt_LeftXAxis = New System.Windows.Forms.ToolStripMenuItem
        Me.csmOpt_RightXAxis = New System.Windows.Forms.ToolStripMenuItem
        Me.ToolStripContainer1 = New System.Windows.Forms.ToolStripContainer
        Me.picStatus = New System.Windows.Forms.PictureBox
        Me.picTime = New System.Windows.Forms.PictureBox
        Me.ToolTip1 = New System.Windows.Forms.ToolTip(Me.components)
        Me.sptChart.Panel1.SuspendLayout()
        Me.sptChart.Panel2.SuspendLayout()
        Me.sptChart.SuspendLayout()
        CType(Me.picVLineChart, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.picHLineChart, System.ComponentModel.ISupportInitialize).BeginInit()
        Me.TlsRightTop_forRightMargin.SuspendLayout()
        Me.TlsRightBottom_forRightMargin.SuspendLayout()
        Me.TlsRightBottom_forBottomMargin.SuspendLayout()
        Me.TlsLeftBottom_forBottomMargin.SuspendLayout()
        Me.TlsRightTop_forTopMargin.SuspendLayout()
        CType(Me.picSaveJPG, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.picchart, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.PictureBox1, System.ComponentModel.ISupportInitialize).BeginInit()
        Me.sptVolStudies.Panel1.SuspendLayout()
        Me.sptVolStudies.Panel2.SuspendLayout()
        Me.sptVolStudies.SuspendLayout()
        CType(Me.picVLineVol, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.picVolume, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.picVLineStudy, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.picStudies, System.ComponentModel.ISupportInitialize).BeginInit()
        Me.csmOpt.SuspendLayout()
        Me.ToolStripContainer1.ContentPanel.SuspendLayout()
        Me.ToolStripContainer1.SuspendLayout()
        CType(Me.picStatus, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.picTime, System.ComponentModel.ISupportInitialize).BeginInit()
        Me.SuspendLayout()
        '
        'sptChart
        '
        Me.sptChart.AllowDrop = True
        Me.sptChart.Anchor = CType(((System.Windows.Forms.AnchorStyles.Top Or System.Windows.Forms.AnchorStyles.Bottom) _
                    Or System.Windows.Forms.AnchorStyles.Left) _
                    Or System.Windows.Forms.AnchorStyles.Right, System.Windows.Forms.AnchorStyles)
        Me.sptChart.ForeColor = System.Drawing.Color.White
        Me.sptChart.Location = New System.Drawing.Point(0, 0)
        Me.sptChart.Name = "sptChart"
        Me.sptChart.Orientation = System.Windows.Forms.Orientation.Horizontal
        '
        'sptChart.Panel1
        '
        Me.sptChart.Panel1.Controls.Add(Me.picVLineChart)
        Me.sptChart.Panel1.Controls.Add(Me.picHLineChart)
        Me.sptChart.Panel1.Controls.Add(Me.TlsRightTop_forRightMargin)
        Me.sptChart.Panel1.Controls.Add(Me.TlsRightBottom_forRightMargin)
        Me.sptChart.Panel1.Controls.Add(Me.TlsRightBottom_forBottomMargin)
        Me.sptChart.Panel1.Controls.Add(Me.TlsLeftBottom_forBottomMargin)
        Me.sptChart.Panel1.Controls.Add(Me.TlsRightTop_forTopMargin)
        Me.sptChart.Panel1.Controls.Add(Me.lblCrossHairLeftDetails)
        Me.sptChart.Panel1.Controls.Add(Me.lblCrossHairTopDetails)
        Me.sptChart.Panel1.Controls.Add(Me.lblEndPosForZoom)
        Me.sptChart.Panel1.Controls.Add(Me.lblStartPosForZoom)
        Me.sptChart.Panel1.Controls.Add(Me.picSaveJPG)
        Me.sptChart.Panel1.Controls.Add(Me.picchart)
        Me.sptChart.Panel1.Controls.Add(Me.PictureBox1)
        Me.sptChart.Panel1MinSize = 75
        '
        'sptChart.Panel2
        '
        Me.sptChart.Panel2.Controls.Add(Me.sptVolStudies)
        Me.sptChart.Panel2MinSize = 50
        Me.sptChart.Size = New System.Drawing.Size(674, 436)
        Me.sptChart.SplitterDistance = 298
        Me.sptChart.TabIndex = 1
        '
        'picVLineChart
        '
        Me.picVLineChart.Anchor = CType((System.Windows.Forms.AnchorStyles.Top Or System.Windows.Forms.AnchorStyles.Bottom), System.Windows.Forms.AnchorStyles)
        Me.picVLineChart.BackColor = System.Drawing.Color.FromArgb(CType(CType(224, Byte), Integer), CType(CType(224, Byte), Integer), CType(CType(224, Byte), Integer))
        Me.picVLineChart.Location = New System.Drawing.Point(303, 0)
        Me.picVLineChart.Name = "picVLineChart"
        Me.picVLineChart.Size = New System.Drawing.Size(1, 436)
        Me.picVLineChart.TabIndex = 19
        Me.picVLineChart.TabStop = False
        '
        'picHLineChart
        '
        Me.picHLineChart.Anchor = CType((System.Windows.Forms.AnchorStyles.Left Or System.Windows.Forms.AnchorStyles.Right), System.Windows.Forms.AnchorStyles)
        Me.picHLineChart.BackColor = System.Drawing.Color.FromArgb(CType(CType(224, Byte), Integer), CType(CType(224, Byte), Integer), CType(CType(224, Byte), Integer))
        Me.picHLineChart.Location = New System.Drawing.Point(0, 212)
        Me.picHLineChart.Name = "picHLineChart"
        Me.picHLineChart.Size = New System.Drawing.Size(674, 1)
        Me.picHLineChart.TabIndex = 20
        Me.picHLineChart.TabStop = False
        '
        'TlsRightTop_forRightMargin
        '
        Me.TlsRightTop_forRightMargin.Dock = System.Windows.Forms.DockStyle.None
        Me.TlsRightTop_forRightMargin.Items.AddRange(New System.Windows.Forms.ToolStripItem() {Me.TlStrpDrpDnBtn_RghtTop_RghtMrgn})
        Me.TlsRightTop_forRightMargin.LayoutStyle = System.Windows.Forms.ToolStripLayoutStyle.Table
        Me.TlsRightTop_forRightMargin.Location = New System.Drawing.Point(0, 0)
        Me.TlsRightTop_forRightMargin.Name = "TlsRightTop_forRightMargin"
        Me.TlsRightTop_forRightMargin.Size = New System.Drawing.Size(21, 23)
        Me.TlsRightTop_forRightMargin.TabIndex = 16
        Me.TlsRightTop_forRightMargin.Text = "ToolStrip2"
        Me.TlsRightTop_forRightMargin.Visible = False
        '
        'TlStrpDrpDnBtn_RghtTop_RghtMrgn
        '
        Me.TlStrpDrpDnBtn_RghtTop_RghtMrgn.DisplayStyle = System.Windows.Forms.ToolStripItemDisplayStyle.Image
        Me.TlStrpDrpDnBtn_RghtTop_RghtMrgn.DropDownItems.AddRange(New System.Windows.Forms.ToolStripItem() {Me.TlStrpDrpDnBtn_RghtTop_RghtMrgn_0Percent, Me.TlStrpDrpDnBtn_RghtTop_RghtMrgn_10Percent, Me.TlStrpDrpDnBtn_RghtTop_RghtMrgn_20Percent, Me.TlStrpDrpDnBtn_RghtTop_RghtMrgn_50Percent})
        Me.TlStrpDrpDnBtn_RghtTop_RghtMrgn.Image = CType(resources.GetObject("TlStrpDrpDnBtn_RghtTop_RghtMrgn.Image"), System.Drawing.Image)
        Me.TlStrpDrpDnBtn_RghtTop_RghtMrgn.ImageTransparentColor = System.Drawing.Color.Magenta
        Me.TlStrpDrpDnBtn_RghtTop_RghtMrgn.Name = "TlStrpDrpDnBtn_RghtTop_RghtMrgn"
        Me.TlStrpDrpDnBtn_RghtTop_RghtMrgn.RightToLeft = System.Windows.Forms.RightToLeft.Yes
        Me.TlStrpDrpDnBtn_RghtTop_RghtMrgn.ShowDropDownArrow = False
        Me.TlStrpDrpDnBtn_RghtTop_RghtMrgn.Size = New System.Drawing.Size(20, 20)
        Me.TlStrpDrpDnBtn_RghtTop_RghtMrgn.Tag = "left"
        Me.TlStrpDrpDnBtn_RghtTop_RghtMrgn.Text = "ToolStripDropDownButton1"
        Me.TlStrpDrpDnBtn_RghtTop_RghtMrgn.TextDirection = System.Windows.Forms.ToolStripTextDirection.Vertical90
        '
        'TlStrpDrpDnBtn_RghtTop_RghtMrgn_0Percent
        '
        Me.TlStrpDrpDnBtn_RghtTop_RghtMrgn_0Percent.CheckOnClick = True
        Me.TlStrpDrpDnBtn_RghtTop_RghtMrgn_0Percent.Name = "TlStrpDrpDnBtn_RghtTop_RghtMrgn_0Percent"
        Me.TlStrpDrpDnBtn_RghtTop_RghtMrgn_0Percent.Size = New System.Drawing.Size(108, 22)
        Me.TlStrpDrpDnBtn_RghtTop_RghtMrgn_0Percent.Text = "0%"
        '
        'TlStrpDrpDnBtn_RghtTop_RghtMrgn_10Percent
        '
        Me.TlStrpDrpDnBtn_RghtTop_RghtMrgn_10Percent.Name = "TlStrpDrpDnBtn_RghtTop_RghtMrgn_10Percent"
        Me.TlStrpDrpDnBtn_RghtTop_RghtMrgn_10Percent.Size = New System.Drawing.Size(108, 22)
        Me.TlStrpDrpDnBtn_RghtTop_RghtMrgn_10Percent.Text = "10%"
        '
        'TlStrpDrpDnBtn_RghtTop_RghtMrgn_20Percent
        '
        Me.TlStrpDrpDnBtn_RghtTop_RghtMrgn_20Percent.Name = "TlStrpDrpDnBtn_RghtTop_RghtMrgn_20Percent"
        Me.TlStrpDrpDnBtn_RghtTop_RghtMrgn_20Percent.Size = New System.Drawing.Size(108, 22)
        Me.TlStrpDrpDnBtn_RghtTop_RghtMrgn_20Percent.Text = "20%"
        '
        'TlStrpDrpDnBtn_RghtTop_RghtMrgn_50Percent
        '
        Me.TlStrpDrpDnBtn_RghtTop_RghtMrgn_50Percent.Name = "TlStrpDrpDnBtn_RghtTop_RghtMrgn_50Percent"
        Me.TlStrpDrpDnBtn_RghtTop_RghtMrgn_50Percent.Size = New System.Drawing.Size(108, 22)
        Me.TlStrpDrpDnBtn_RghtTop_RghtMrgn_50Percent.Text = "40%"
        '
        'TlsRightBottom_forRightMargin
        '
        Me.TlsRightBottom_forRightMargin.Anchor = CType((System.Windows.Forms.AnchorStyles.Bottom Or System.Windows.Forms.AnchorStyles.Right), System.Windows.Forms.AnchorStyles)
        Me.TlsRightBottom_forRightMargin.Dock = System.Windows.Forms.DockStyle.None
        Me.TlsRightBottom_forRightMargin.Items.AddRange(New System.Windows.Forms.ToolStripItem() {Me.TlStrpDrpDnBtn_Rghtbtm_RghtMrgn})
        Me.TlsRightBottom_forRightMargin.LayoutStyle = System.Windows.Forms.ToolStripLayoutStyle.Table
        Me.TlsRightBottom_forRightMargin.Location = New System.Drawing.Point(656, 274)
        Me.TlsRightBottom_forRightMargin.Name = "TlsRightBottom_forRightMargin"
        Me.TlsRightBottom_forRightMargin.Size = New System.Drawing.Size(21, 23)
        Me.TlsRightBottom_forRightMargin.TabIndex = 15
        Me.TlsRightBottom_forRightMargin.Text = "ToolStrip2"
        Me.TlsRightBottom_forRightMargin.Visible = False
        '
        'TlStrpDrpDnBtn_Rghtbtm_RghtMrgn
        '
        Me.TlStrpDrpDnBtn_Rghtbtm_RghtMrgn.DisplayStyle = System.Windows.Forms.ToolStripItemDisplayStyle.Image
        Me.TlStrpDrpDnBtn_Rghtbtm_RghtMrgn.DropDownItems.AddRange(New System.Windows.Forms.ToolStripItem() {Me.TlStrpDrpDnBtn_Rghtbtm_RghtMrgn_0Percent, Me.TlStrpDrpDnBtn_Rghtbtm_RghtMrgn_10Percent, Me.TlStrpDrpDnBtn_Rghtbtm_RghtMrgn_20Percent, Me.TlStrpDrpDnBtn_Rghtbtm_RghtMrgn_50Percent})
        Me.TlStrpDrpDnBtn_Rghtbtm_RghtMrgn.Image = CType(resources.GetObject("TlStrpDrpDnBtn_Rghtbtm_RghtMrgn.Image"), System.Drawing.Image)
        Me.TlStrpDrpDnBtn_Rghtbtm_RghtMrgn.ImageTransparentColor = System.Drawing.Color.Magenta
        Me.TlStrpDrpDnBtn_Rghtbtm_RghtMrgn.Name = "TlStrpDrpDnBtn_Rghtbtm_RghtMrgn"
        Me.TlStrpDrpDnBtn_Rghtbtm_RghtMrgn.RightToLeft = System.Windows.Forms.RightToLeft.Yes
        Me.TlStrpDrpDnBtn_Rghtbtm_RghtMrgn.ShowDropDownArrow = False
        Me.TlStrpDrpDnBtn_Rghtbtm_RghtMrgn.Size = New System.Drawing.Size(20, 20)
        Me.TlStrpDrpDnBtn_Rghtbtm_RghtMrgn.Tag = "right"
        Me.TlStrpDrpDnBtn_Rghtbtm_RghtMrgn.Text = "ToolStripDropDownButton1"
        '
        'TlStrpDrpDnBtn_Rghtbtm_RghtMrgn_0Percent
        '
        Me.TlStrpDrpDnBtn_Rghtbtm_RghtMrgn_0Percent.CheckOnClick = True
        Me.TlStrpDrpDnBtn_Rghtbtm_RghtMrgn_0Percent.Name = "TlStrpDrpDnBtn_Rghtbtm_RghtMrgn_0Percent"
        Me.TlStrpDrpDnBtn_Rghtbtm_RghtMrgn_0Percent.Size = New System.Drawing.Size(108, 22)
        Me.TlStrpDrpDnBtn_Rghtbtm_RghtMrgn_0Percent.Text = "0%"
        '
        'TlStrpDrpDnBtn_Rghtbtm_RghtMrgn_10Percent
        '
        Me.TlStrpDrpDnBtn_Rghtbtm_RghtMrgn_10Percent.Name = "TlStrpDrpDnBtn_Rghtbtm_RghtMrgn_10Percent"
        Me.TlStrpDrpDnBtn_Rghtbtm_RghtMrgn_10Percent.Size = New System.Drawing.Size(108, 22)
        Me.TlStrpDrpDnBtn_Rghtbtm_RghtMrgn_10Percent.Text = "10%"
        '
        'TlStrpDrpDnBtn_Rghtbtm_RghtMrgn_20Percent
        '
        Me.TlStrpDrpDnBtn_Rghtbtm_RghtMrgn_20Percent.Name = "TlStrpDrpDnBtn_Rghtbtm_RghtMrgn_20Percent"
        Me.TlStrpDrpDnBtn_Rghtbtm_RghtMrgn_20Percent.Size = New System.Drawing.Size(108, 22)
        Me.TlStrpDrpDnBtn_Rghtbtm_RghtMrgn_20Percent.Text = "20%"
        '
        'TlStrpDrpDnBtn_Rghtbtm_RghtMrgn_50Percent
        '
        Me.TlStrpDrpDnBtn_Rghtbtm_RghtMrgn_50Percent.Name = "TlStrpDrpDnBtn_Rghtbtm_RghtMrgn_50Percent"
        Me.TlStrpDrpDnBtn_Rghtbtm_RghtMrgn_50Percent.Size = New System.Drawing.Size(108, 22)
        Me.TlStrpDrpDnBtn_Rghtbtm_RghtMrgn_50Percent.Text = "40%"
        '
        'TlsRightBottom_forBottomMargin
        '
        Me.TlsRightBottom_forBottomMargin.Anchor = CType((System.Windows.Forms.AnchorStyles.Bottom Or System.Windows.Forms.AnchorStyles.Right), System.Windows.Forms.AnchorStyles)
        Me.TlsRightBottom_forBottomMargin.Dock = System.Windows.Forms.DockStyle.None
        Me.TlsRightBottom_forBottomMargin.Items.AddRange(New System.Windows.Forms.ToolStripItem() {Me.TlStrpDrpDnBtn_Rghtbtm_btmMrgn})
        Me.TlsRightBottom_forBottomMargin.LayoutStyle = System.Windows.Forms.ToolStripLayoutStyle.Table
        Me.TlsRightBottom_forBottomMargin.Location = New System.Drawing.Point(656, 250)
        Me.TlsRightBottom_forBottomMargin.Name = "TlsRightBottom_forBottomMargin"
        Me.TlsRightBottom_forBottomMargin.Size = New System.Drawing.Size(21, 23)
        Me.TlsRightBottom_forBottomMargin.Stretch = True
        Me.TlsRightBottom_forBottomMargin.TabIndex = 15
        Me.TlsRightBottom_forBottomMargin.Text = "ToolStrip2"
        Me.TlsRightBottom_forBottomMargin.Visible = False
        '
        'TlStrpDrpDnBtn_Rghtbtm_btmMrgn
        '
        Me.TlStrpDrpDnBtn_Rghtbtm_btmMrgn.DisplayStyle = System.Windows.Forms.ToolStripItemDisplayStyle.Image
        Me.TlStrpDrpDnBtn_Rghtbtm_btmMrgn.DropDownItems.AddRange(New System.Windows.Forms.ToolStripItem() {Me.TlStrpDrpDnBtn_Rghtbtm_btmMrgn_0Percent, Me.TlStrpDrpDnBtn_Rghtbtm_btmMrgn_10Percent, Me.TlStrpDrpDnBtn_Rghtbtm_btmMrgn_20Percent, Me.TlStrpDrpDnBtn_Rghtbtm_btmMrgn_50Percent})
        Me.TlStrpDrpDnBtn_Rghtbtm_btmMrgn.Image = CType(resources.GetObject("TlStrpDrpDnBtn_Rghtbtm_btmMrgn.Image"), System.Drawing.Image)
        Me.TlStrpDrpDnBtn_Rghtbtm_btmMrgn.ImageTransparentColor = System.Drawing.Color.Magenta
        Me.TlStrpDrpDnBtn_Rghtbtm_btmMrgn.Name = "TlStrpDrpDnBtn_Rghtbtm_btmMrgn"
        Me.TlStrpDrpDnBtn_Rghtbtm_btmMrgn.RightToLeft = System.Windows.Forms.RightToLeft.Yes
        Me.TlStrpDrpDnBtn_Rghtbtm_btmMrgn.ShowDropDownArrow = False
        Me.TlStrpDrpDnBtn_Rghtbtm_btmMrgn.Size = New System.Drawing.Size(20, 20)
        Me.TlStrpDrpDnBtn_Rghtbtm_btmMrgn.Tag = "bottom"
        Me.TlStrpDrpDnBtn_Rghtbtm_btmMrgn.Text = "ToolStripDropDownButton1"
        '
        'TlStrpDrpDnBtn_Rghtbtm_btmMrgn_0Percent
        '
        Me.TlStrpDrpDnBtn_Rghtbtm_btmMrgn_0Percent.CheckOnClick = True
        Me.TlStrpDrpDnBtn_Rghtbtm_btmMrgn_0Percent.Name = "TlStrpDrpDnBtn_Rghtbtm_btmMrgn_0Percent"
        Me.TlStrpDrpDnBtn_Rghtbtm_btmMrgn_0Percent.Size = New System.Drawing.Size(108, 22)
        Me.TlStrpDrpDnBtn_Rghtbtm_btmMrgn_0Percent.Text = "0%"
        '
        'TlStrpDrpDnBtn_Rghtbtm_btmMrgn_10Percent
        '
        Me.TlStrpDrpDnBtn_Rghtbtm_btmMrgn_10Percent.Name = "TlStrpDrpDnBtn_Rghtbtm_btmMrgn_10Percent"
        Me.TlStrpDrpDnBtn_Rghtbtm_btmMrgn_10Percent.Size = New System.Drawing.Size(108, 22)
        Me.TlStrpDrpDnBtn_Rghtbtm_btmMrgn_10Percent.Text = "10%"
        '
        'TlStrpDrpDnBtn_Rghtbtm_btmMrgn_20Percent
        '
        Me.TlStrpDrpDnBtn_Rghtbtm_btmMrgn_20Percent.Name = "TlStrpDrpDnBtn_Rghtbtm_btmMrgn_20Percent"
        Me.TlStrpDrpDnBtn_Rghtbtm_btmMrgn_20Percent.Size = New System.Drawing.Size(108, 22)
        Me.TlStrpDrpDnBtn_Rghtbtm_btmMrgn_20Percent.Text = "20%"
        '
        'TlStrpDrpDnBtn_Rghtbtm_btmMrgn_50Percent
        '
        Me.TlStrpDrpDnBtn_Rghtbtm_btmMrgn_50Percent.Name = "TlStrpDrpDnBtn_Rghtbtm_btmMrgn_50Percent"
        Me.TlStrpDrpDnBtn_Rghtbtm_btmMrgn_50Percent.Size = New System.Drawing.Size(108, 22)
        Me.TlStrpDrpDnBtn_Rghtbtm_btmMrgn_50Percent.Text = "40%"
        '
        'TlsLeftBottom_forBottomMargin
        '
        Me.TlsLeftBottom_forBottomMargin.Dock = System.Windows.Forms.DockStyle.None
        Me.TlsLeftBottom_forBottomMargin.Items.AddRange(New System.Windows.Forms.ToolStripItem() {Me.TlStrpDrpDnBtn_Lftbtm_btmMrgn})
        Me.TlsLeftBottom_forBottomMargin.LayoutStyle = System.Windows.Forms.ToolStripLayoutStyle.Table
        Me.TlsLeftBottom_forBottomMargin.Location = New System.Drawing.Point(0, 19)
        Me.TlsLeftBottom_forBottomMargin.Name = "TlsLeftBottom_forBottomMargin"
        Me.TlsLeftBottom_forBottomMargin.Size = New System.Drawing.Size(21, 23)
        Me.TlsLeftBottom_forBottomMargin.Stretch = True
        Me.TlsLeftBottom_forBottomMargin.TabIndex = 18
        Me.TlsLeftBottom_forBottomMargin.Text = "ToolStrip2"
        Me.TlsLeftBottom_forBottomMargin.Visible = False
        '
        'TlStrpDrpDnBtn_Lftbtm_btmMrgn
        '
        Me.TlStrpDrpDnBtn_Lftbtm_btmMrgn.DisplayStyle = System.Windows.Forms.ToolStripItemDisplayStyle.Image
        Me.TlStrpDrpDnBtn_Lftbtm_btmMrgn.DropDownItems.AddRange(New System.Windows.Forms.ToolStripItem() {Me.TlStrpDrpDnBtn_Lftbtm_btmMrgn_0Percent, Me.TlStrpDrpDnBtn_Lftbtm_btmMrgn_10Percent, Me.TlStrpDrpDnBtn_Lftbtm_btmMrgn_20Percent, Me.TlStrpDrpDnBtn_Lftbtm_btmMrgn_50Percent})
        Me.TlStrpDrpDnBtn_Lftbtm_btmMrgn.Image = CType(resources.GetObject("TlStrpDrpDnBtn_Lftbtm_btmMrgn.Image"), System.Drawing.Image)
        Me.TlStrpDrpDnBtn_Lftbtm_btmMrgn.ImageTransparentColor = System.Drawing.Color.Magenta
        Me.TlStrpDrpDnBtn_Lftbtm_btmMrgn.Name = "TlStrpDrpDnBtn_Lftbtm_btmMrgn"
        Me.TlStrpDrpDnBtn_Lftbtm_btmMrgn.RightToLeft = System.Windows.Forms.RightToLeft.Yes
        Me.TlStrpDrpDnBtn_Lftbtm_btmMrgn.ShowDropDownArrow = False
        Me.TlStrpDrpDnBtn_Lftbtm_btmMrgn.Size = New System.Drawing.Size(20, 20)
        Me.TlStrpDrpDnBtn_Lftbtm_btmMrgn.Tag = "top"
        Me.TlStrpDrpDnBtn_Lftbtm_btmMrgn.Text = "ToolStripDropDownButton1"
        '
        'TlStrpDrpDnBtn_Lftbtm_btmMrgn_0Percent
        '
        Me.TlStrpDrpDnBtn_Lftbtm_btmMrgn_0Percent.CheckOnClick = True
        Me.TlStrpDrpDnBtn_Lftbtm_btmMrgn_0Percent.Name = "TlStrpDrpDnBtn_Lftbtm_btmMrgn_0Percent"
        Me.TlStrpDrpDnBtn_Lftbtm_btmMrgn_0Percent.Size = New System.Drawing.Size(108, 22)
        Me.TlStrpDrpDnBtn_Lftbtm_btmMrgn_0Percent.Tag = "bottom"
        Me.TlStrpDrpDnBtn_Lftbtm_btmMrgn_0Percent.Text = "0%"
        '
        'TlStrpDrpDnBtn_Lftbtm_btmMrgn_10Percent
        '
        Me.TlStrpDrpDnBtn_Lftbtm_btmMrgn_10Percent.Name = "TlStrpDrpDnBtn_Lftbtm_btmMrgn_10Percent"
        Me.TlStrpDrpDnBtn_Lftbtm_btmMrgn_10Percent.Size = New System.Drawing.Size(108, 22)
        Me.TlStrpDrpDnBtn_Lftbtm_btmMrgn_10Percent.Tag = "bottom"
        Me.TlStrpDrpDnBtn_Lftbtm_btmMrgn_10Percent.Text = "10%"
        '
        'TlStrpDrpDnBtn_Lftbtm_btmMrgn_20Percent
        '
        Me.TlStrpDrpDnBtn_Lftbtm_btmMrgn_20Percent.Name = "TlStrpDrpDnBtn_Lftbtm_btmMrgn_20Percent"
        Me.TlStrpDrpDnBtn_Lftbtm_btmMrgn_20Percent.Size = New System.Drawing.Size(108, 22)
        Me.TlStrpDrpDnBtn_Lftbtm_btmMrgn_20Percent.Tag = "bottom"
        Me.TlStrpDrpDnBtn_Lftbtm_btmMrgn_20Percent.Text = "20%"
        '
        'TlStrpDrpDnBtn_Lftbtm_btmMrgn_50Percent
        '
        Me.TlStrpDrpDnBtn_Lftbtm_btmMrgn_50Percent.Name = "TlStrpDrpDnBtn_Lftbtm_btmMrgn_50Percent"
        Me.TlStrpDrpDnBtn_Lftbtm_btmMrgn_50Percent.Size = New System.Drawing.Size(108, 22)
        Me.TlStrpDrpDnBtn_Lftbtm_btmMrgn_50Percent.Tag = "bottom"
        Me.TlStrpDrpDnBtn_Lftbtm_btmMrgn_50Percent.Text = "40%"
        '
        'TlsRightTop_forTopMargin
        '
        Me.TlsRightTop_forTopMargin.Anchor = CType((System.Windows.Forms.AnchorStyles.Top Or System.Windows.Forms.AnchorStyles.Right), System.Windows.Forms.AnchorStyles)
        Me.TlsRightTop_forTopMargin.Dock = System.Windows.Forms.DockStyle.None
        Me.TlsRightTop_forTopMargin.Items.AddRange(New System.Windows.Forms.ToolStripItem() {Me.TlStrpDrpDnBtn_RghtTop_TopMrgn})
        Me.TlsRightTop_forTopMargin.LayoutStyle = System.Windows.Forms.ToolStripLayoutStyle.Table
        Me.TlsRightTop_forTopMargin.Location = New System.Drawing.Point(656, 24)
        Me.TlsRightTop_forTopMargin.Name = "TlsRightTop_forTopMargin"
        Me.TlsRightTop_forTopMargin.Size = New System.Drawing.Size(21, 23)
        Me.TlsRightTop_forTopMargin.TabIndex = 14
        Me.TlsRightTop_forTopMargin.Text = "ToolStrip2"
        Me.TlsRightTop_forTopMargin.Visible = False
        '
        'TlStrpDrpDnBtn_RghtTop_TopMrgn
        '
        Me.TlStrpDrpDnBtn_RghtTop_TopMrgn.DisplayStyle = System.Windows.Forms.ToolStripItemDisplayStyle.Image
        Me.TlStrpDrpDnBtn_RghtTop_TopMrgn.DropDownItems.AddRange(New System.Windows.Forms.ToolStripItem() {Me.TlStrpDrpDnBtn_RghtTop_TopMrgn_0Percent, Me.TlStrpDrpDnBtn_RghtTop_TopMrgn_10Percent, Me.TlStrpDrpDnBtn_RghtTop_TopMrgn_20Percent, Me.TlStrpDrpDnBtn_RghtTop_TopMrgn_50Percent})
        Me.TlStrpDrpDnBtn_RghtTop_TopMrgn.Image = CType(resources.GetObject("TlStrpDrpDnBtn_RghtTop_TopMrgn.Image"), System.Drawing.Image)
        Me.TlStrpDrpDnBtn_RghtTop_TopMrgn.ImageTransparentColor = System.Drawing.Color.Magenta
        Me.TlStrpDrpDnBtn_RghtTop_TopMrgn.Name = "TlStrpDrpDnBtn_RghtTop_TopMrgn"
        Me.TlStrpDrpDnBtn_RghtTop_TopMrgn.RightToLeft = System.Windows.Forms.RightToLeft.Yes
        Me.TlStrpDrpDnBtn_RghtTop_TopMrgn.ShowDropDownArrow = False
        Me.TlStrpDrpDnBtn_RghtTop_TopMrgn.Size = New System.Drawing.Size(20, 20)
        Me.TlStrpDrpDnBtn_RghtTop_TopMrgn.Text = "ToolStripDropDownButton1"
        '
        'TlStrpDrpDnBtn_RghtTop_TopMrgn_0Percent
        '
        Me.TlStrpDrpDnBtn_RghtTop_TopMrgn_0Percent.CheckOnClick = True
        Me.TlStrpDrpDnBtn_RghtTop_TopMrgn_0Percent.Name = "TlStrpDrpDnBtn_RghtTop_TopMrgn_0Percent"
        Me.TlStrpDrpDnBtn_RghtTop_TopMrgn_0Percent.Size = New System.Drawing.Size(108, 22)
        Me.TlStrpDrpDnBtn_RghtTop_TopMrgn_0Percent.Text = "0%"
        '
        'TlStrpDrpDnBtn_RghtTop_TopMrgn_10Percent
        '
        Me.TlStrpDrpDnBtn_RghtTop_TopMrgn_10Percent.Name = "TlStrpDrpDnBtn_RghtTop_TopMrgn_10Percent"
        Me.TlStrpDrpDnBtn_RghtTop_TopMrgn_10Percent.Size = New System.Drawing.Size(108, 22)
        Me.TlStrpDrpDnBtn_RghtTop_TopMrgn_10Percent.Text = "10%"
        '
        'TlStrpDrpDnBtn_RghtTop_TopMrgn_20Percent
        '
        Me.TlStrpDrpDnBtn_RghtTop_TopMrgn_20Percent.Name = "TlStrpDrpDnBtn_RghtTop_TopMrgn_20Percent"
        Me.TlStrpDrpDnBtn_RghtTop_TopMrgn_20Percent.Size = New System.Drawing.Size(108, 22)
        Me.TlStrpDrpDnBtn_RghtTop_TopMrgn_20Percent.Text = "20%"
        '
        'TlStrpDrpDnBtn_RghtTop_TopMrgn_50Percent
        '
        Me.TlStrpDrpDnBtn_RghtTop_TopMrgn_50Percent.Name = "TlStrpDrpDnBtn_RghtTop_TopMrgn_50Percent"
        Me.TlStrpDrpDnBtn_RghtTop_TopMrgn_50Percent.Size = New System.Drawing.Size(108, 22)
        Me.TlStrpDrpDnBtn_RghtTop_TopMrgn_50Percent.Text = "50%"
        '
        'lblCrossHairLeftDetails
        '
        Me.lblCrossHairLeftDetails.AutoSize = True
        Me.lblCrossHairLeftDetails.BackColor = System.Drawing.Color.Transparent
        Me.lblCrossHairLeftDetails.FlatStyle = System.Windows.Forms.FlatStyle.Popup
        Me.lblCrossHairLeftDetails.Location = New System.Drawing.Point(244, 216)
        Me.lblCrossHairLeftDetails.Name = "lblCrossHairLeftDetails"
        Me.lblCrossHairLeftDetails.Size = New System.Drawing.Size(38, 13)
        Me.lblCrossHairLeftDetails.TabIndex = 8
        Me.lblCrossHairLeftDetails.Text = "Label1"
        Me.lblCrossHairLeftDetails.Visible = False
        '
        'lblCrossHairTopDetails
        '
        Me.lblCrossHairTopDetails.AutoSize = True
        Me.lblCrossHairTopDetails.BackColor = System.Drawing.Color.Transparent
        Me.lblCrossHairTopDetails.FlatStyle = System.Windows.Forms.FlatStyle.Popup
        Me.lblCrossHairTopDetails.Location = New System.Drawing.Point(365, 49)
        Me.lblCrossHairTopDetails.Name = "lblCrossHairTopDetails"
        Me.lblCrossHairTopDetails.Size = New System.Drawing.Size(38, 13)
        Me.lblCrossHairTopDetails.TabIndex = 7
        Me.lblCrossHairTopDetails.Text = "Label1"
        Me.lblCrossHairTopDetails.Visible = False
        '
        'lblEndPosForZoom
        '
        Me.lblEndPosForZoom.Location = New System.Drawing.Point(354, 135)
        Me.lblEndPosForZoom.Name = "lblEndPosForZoom"
        Me.lblEndPosForZoom.Size = New System.Drawing.Size(16, 23)
        Me.lblEndPosForZoom.TabIndex = 4
        Me.lblEndPosForZoom.Text = "Label1"
        Me.lblEndPosForZoom.Visible = False
        '
        'lblStartPosForZoom
        '
        Me.lblStartPosForZoom.BackColor = System.Drawing.Color.Transparent
        Me.lblStartPosForZoom.FlatStyle = System.Windows.Forms.FlatStyle.Popup
        Me.lblStartPosForZoom.Location = New System.Drawing.Point(69, 45)
        Me.lblStartPosForZoom.Name = "lblStartPosForZoom"
        Me.lblStartPosForZoom.Size = New System.Drawing.Size(10, 211)
        Me.lblStartPosForZoom.TabIndex = 2
        Me.lblStartPosForZoom.Text = "Label1"
        Me.lblStartPosForZoom.Visible = False
        '
        'picSaveJPG
        '
        Me.picSaveJPG.Location = New System.Drawing.Point(445, 98)
        Me.picSaveJPG.Name = "picSaveJPG"
        Me.picSaveJPG.Size = New System.Drawing.Size(29, 19)
        Me.picSaveJPG.TabIndex = 2
        Me.picSaveJPG.TabStop = False
        Me.picSaveJPG.Visible = False
        '
        'picchart
        '
        Me.picchart.AllowDrop = My.MySettings.Default.AllowDrop
        Me.picchart.Dock = System.Windows.Forms.DockStyle.Fill
        Me.picchart.Location = New System.Drawing.Point(0, 0)
        Me.picchart.Name = "picchart"
        Me.picchart.Size = New System.Drawing.Size(674, 298)
        Me.picchart.TabIndex = 1
        Me.picchart.TabStop = False
        '
        'PictureBox1
        '
        Me.PictureBox1.Location = New System.Drawing.Point(247, 0)
        Me.PictureBox1.Name = "PictureBox1"
        Me.PictureBox1.Size = New System.Drawing.Size(427, 46)
        Me.PictureBox1.TabIndex = 21
        Me.PictureBox1.TabStop = False
        '
        'sptVolStudies
        '
        Me.sptVolStudies.Dock = System.Windows.Forms.DockStyle.Fill
        Me.sptVolStudies.Location = New System.Drawing.Point(0, 0)
        Me.sptVolStudies.Name = "sptVolStudies"
        Me.sptVolStudies.Orientation = System.Windows.Forms.Orientation.Horizontal
        '
        'sptVolStudies.Panel1
        '
        Me.sptVolStudies.Panel1.Controls.Add(Me.picVLineVol)
        Me.sptVolStudies.Panel1.Controls.Add(Me.picVolume)
        '
        'sptVolStudies.Panel2
        '
        Me.sptVolStudies.Panel2.Controls.Add(Me.picVLineStudy)
        Me.sptVolStudies.Panel2.Controls.Add(Me.picStudies)
        Me.sptVolStudies.Size = New System.Drawing.Size(674, 134)
        Me.sptVolStudies.SplitterDistance = 67
        Me.sptVolStudies.TabIndex = 4
        '
        'picVLineVol
        '
        Me.picVLineVol.Anchor = CType((System.Windows.Forms.AnchorStyles.Top Or System.Windows.Forms.AnchorStyles.Bottom), System.Windows.Forms.AnchorStyles)
        Me.picVLineVol.BackColor = System.Drawing.Color.FromArgb(CType(CType(224, Byte), Integer), CType(CType(224, Byte), Integer), CType(CType(224, Byte), Integer))
        Me.picVLineVol.Location = New System.Drawing.Point(294, 0)
        Me.picVLineVol.Name = "picVLineVol"
        Me.picVLineVol.Size = New System.Drawing.Size(1, 64)
        Me.picVLineVol.TabIndex = 21
        Me.picVLineVol.TabStop = False
        '
        'picVolume
        '
        Me.picVolume.Dock = System.Windows.Forms.DockStyle.Fill
        Me.picVolume.Location = New System.Drawing.Point(0, 0)
        Me.picVolume.Name = "picVolume"
        Me.picVolume.Size = New System.Drawing.Size(674, 67)
        Me.picVolume.TabIndex = 2
        Me.picVolume.TabStop = False
        '
        'picVLineStudy
        '
        Me.picVLineStudy.Anchor = CType((System.Windows.Forms.AnchorStyles.Top Or System.Windows.Forms.AnchorStyles.Bottom), System.Windows.Forms.AnchorStyles)
        Me.picVLineStudy.BackColor = System.Drawing.Color.FromArgb(CType(CType(224, Byte), Integer), CType(CType(224, Byte), Integer), CType(CType(224, Byte), Integer))
        Me.picVLineStudy.Location = New System.Drawing.Point(295, -1)
        Me.picVLineStudy.Name = "picVLineStudy"
        Me.picVLineStudy.Size = New System.Drawing.Size(1, 64)
        Me.picVLineStudy.TabIndex = 23
        Me.picVLineStudy.TabStop = False
        '
        'picStudies
        '
        Me.picStudies.Dock = System.Windows.Forms.DockStyle.Fill
        Me.picStudies.Location = New System.Drawing.Point(0, 0)
        Me.picStudies.Name = "picStudies"
        Me.picStudies.Size = New System.Drawing.Size(674, 63)
        Me.picStudies.TabIndex = 6
        Me.picStudies.TabStop = False
        '
        'toolStrpTopSpace
        '
        Me.toolStrpTopSpace.DisplayStyle = System.Windows.Forms.ToolStripItemDisplayStyle.Image
        Me.toolStrpTopSpace.ImageTransparentColor = System.Drawing.Color.Magenta
        Me.toolStrpTopSpace.Name = "toolStrpTopSpace"
        Me.toolStrpTopSpace.Size = New System.Drawing.Size(29, 4)
        Me.toolStrpTopSpace.Text = "ToolStripSplitButton1"
        '
        'csmOpt
        '
        Me.csmOpt.AllowDrop = True
        Me.csmOpt.BackColor = System.Drawing.Color.Transparent
        Me.csmOpt.BackgroundImageLayout = System.Windows.Forms.ImageLayout.Stretch
        Me.csmOpt.ImeMode = System.Windows.Forms.ImeMode.NoControl
        Me.csmOpt.Items.AddRange(New System.Windows.Forms.ToolStripItem() {Me.csmOpt_DispProp, Me.csmOpt_SaveJPG, Me.csmOpt_Sep1, Me.csmOpt_TrendLines, Me.csmOpt_Sep2, Me.csmOpt_ChartType, Me.csmOpt_Periods, Me.csmOpt_Sep3, Me.csmOpt_ShowStudies, Me.csmOpt_Studies, Me.csmOpt_Sep4, Me.csmOpt_ShowLines, Me.csmOpt_ShowVolume, Me.csmOpt_ShowBest5BO, Me.csmOpt_Sep5, Me.csmOpt_ShowTickList, Me.csmOpt_Sep6, Me.csmOpt_GridLines, Me.csmOpt_Zoom, Me.csmOpt_XAxis})
        Me.csmOpt.Name = "ContextMenuStrip1"
        Me.csmOpt.RenderMode = System.Windows.Forms.ToolStripRenderMode.Professional
        Me.csmOpt.Size = New System.Drawing.Size(261, 348)
        Me.csmOpt.Text = "Chart Options"
        '
        'csmOpt_DispProp
        '
        Me.csmOpt_DispProp.Image = My.Resources.Resources.ColorSettings2
        Me.csmOpt_DispProp.ImageTransparentColor = System.Drawing.Color.FromArgb(CType(CType(255, Byte), Integer), CType(CType(192, Byte), Integer), CType(CType(192, Byte), Integer))
        Me.csmOpt_DispProp.Name = "csmOpt_DispProp"
        Me.csmOpt_DispProp.Size = New System.Drawing.Size(260, 22)
        Me.csmOpt_DispProp.Text = "Display Properties"
        '
        'csmOpt_SaveJPG
        '
        Me.csmOpt_SaveJPG.Image = My.Resources.Resources.Save
        Me.csmOpt_SaveJPG.Name = "csmOpt_SaveJPG"
        Me.csmOpt_SaveJPG.ShortcutKeys = CType((System.Windows.Forms.Keys.Control Or System.Windows.Forms.Keys.S), System.Windows.Forms.Keys)
        Me.csmOpt_SaveJPG.Size = New System.Drawing.Size(260, 22)
        Me.csmOpt_SaveJPG.Text = "Save Chart as"
        '
        'csmOpt_Sep1
        '
        Me.csmOpt_Sep1.Name = "csmOpt_Sep1"
        Me.csmOpt_Sep1.Size = New System.Drawing.Size(257, 6)
        '
        'csmOpt_TrendLines
        '
        Me.csmOpt_TrendLines.DropDownItems.AddRange(New System.Windows.Forms.ToolStripItem() {Me.csmOpt_DrawTL, Me.csmOpt_DeleteTL, Me.csmOpt_ClearTL})
        Me.csmOpt_TrendLines.Enabled = False
        Me.csmOpt_TrendLines.Name = "csmOpt_TrendLines"
        Me.csmOpt_TrendLines.Size = New System.Drawing.Size(260, 22)
        Me.csmOpt_TrendLines.Text = "TrendLines"
        '
        'csmOpt_DrawTL
        '
        Me.csmOpt_DrawTL.CheckOnClick = True
        Me.csmOpt_DrawTL.Image = My.Resources.Resources.trendline
        Me.csmOpt_DrawTL.Name = "csmOpt_DrawTL"
        Me.csmOpt_DrawTL.Size = New System.Drawing.Size(176, 22)
        Me.csmOpt_DrawTL.Text = "Draw Trend Line"
        '
        'csmOpt_DeleteTL
        '
        Me.csmOpt_DeleteTL.Enabled = False
        Me.csmOpt_DeleteTL.Name = "csmOpt_DeleteTL"
        Me.csmOpt_DeleteTL.Size = New System.Drawing.Size(176, 22)
        Me.csmOpt_DeleteTL.Text = "Delete Trendline"
        '
        'csmOpt_ClearTL
        '
        Me.csmOpt_ClearTL.Enabled = False
        Me.csmOpt_ClearTL.Name = "csmOpt_ClearTL"
        Me.csmOpt_ClearTL.Size = New System.Drawing.Size(176, 22)
        Me.csmOpt_ClearTL.Text = "Clear All Trendlines"
        '
        'csmOpt_Sep2
        '
        Me.csmOpt_Sep2.Name = "csmOpt_Sep2"
        Me.csmOpt_Sep2.Size = New System.Drawing.Size(257, 6)
        '
        'csmOpt_ChartType
        '
        Me.csmOpt_ChartType.DropDownItems.AddRange(New System.Windows.Forms.ToolStripItem() {Me.csmOpt_Line, Me.csmOpt_Bar, Me.csmOpt_CandleStick})
        Me.csmOpt_ChartType.Name = "csmOpt_ChartType"
        Me.csmOpt_ChartType.Size = New System.Drawing.Size(260, 22)
        Me.csmOpt_ChartType.Text = "Chart Type"
        '
        'csmOpt_Line
        '
        Me.csmOpt_Line.Checked = True
        Me.csmOpt_Line.CheckState = System.Windows.Forms.CheckState.Checked
        Me.csmOpt_Line.Image = My.Resources.Resources.LineChart
        Me.csmOpt_Line.Name = "csmOpt_Line"
        Me.csmOpt_Line.Size = New System.Drawing.Size(157, 22)
        Me.csmOpt_Line.Text = "Line                L"
        '
        'csmOpt_Bar
        '
        Me.csmOpt_Bar.Image = My.Resources.Resources.OHLC
        Me.csmOpt_Bar.Name = "csmOpt_Bar"
        Me.csmOpt_Bar.Size = New System.Drawing.Size(157, 22)
        Me.csmOpt_Bar.Text = "Bar (OHLC)    B"
        '
        'csmOpt_CandleStick
        '
        Me.csmOpt_CandleStick.Image = My.Resources.Resources.Candle
        Me.csmOpt_CandleStick.Name = "csmOpt_CandleStick"
        Me.csmOpt_CandleStick.Size = New System.Drawing.Size(157, 22)
        Me.csmOpt_CandleStick.Text = "Candlestick   C"
        '
        'csmOpt_Periods
        '
        Me.csmOpt_Periods.DropDownItems.AddRange(New System.Windows.Forms.ToolStripItem() {Me.csmOpt_Period00, Me.csmOpt_Period01, Me.csmOpt_Period02, Me.csmOpt_Period03, Me.csmOpt_Period05, Me.csmOpt_Period10, Me.csmOpt_Period15, Me.csmOpt_Period30, Me.csmOpt_Period60, Me.csmOpt_Periodnn})
        Me.csmOpt_Periods.Image = My.Resources.Resources.WATCH
        Me.csmOpt_Periods.Name = "csmOpt_Periods"
        Me.csmOpt_Periods.Size = New System.Drawing.Size(260, 22)
        Me.csmOpt_Periods.Text = "Periods"
        '
        'csmOpt_Period00
        '
        Me.csmOpt_Period00.Name = "csmOpt_Period00"
        Me.csmOpt_Period00.Size = New System.Drawing.Size(157, 22)
        Me.csmOpt_Period00.Text = "Tick                0"
        '
        'csmOpt_Period01
        '
        Me.csmOpt_Period01.Name = "csmOpt_Period01"
        Me.csmOpt_Period01.Size = New System.Drawing.Size(157, 22)
        Me.csmOpt_Period01.Text = "1 Minute        1"
        '
        'csmOpt_Period02
        '
        Me.csmOpt_Period02.Name = "csmOpt_Period02"
        Me.csmOpt_Period02.Size = New System.Drawing.Size(157, 22)
        Me.csmOpt_Period02.Text = "2 Minute        2"
        '
        'csmOpt_Period03
        '
        Me.csmOpt_Period03.Name = "csmOpt_Period03"
        Me.csmOpt_Period03.Size = New System.Drawing.Size(157, 22)
        Me.csmOpt_Period03.Text = "3 Minute        3"
        '
        'csmOpt_Period05
        '
        Me.csmOpt_Period05.Name = "csmOpt_Period05"
        Me.csmOpt_Period05.Size = New System.Drawing.Size(157, 22)
        Me.csmOpt_Period05.Text = "5 Minute        5"
        '
        'csmOpt_Period10
        '
        Me.csmOpt_Period10.Name = "csmOpt_Period10"
        Me.csmOpt_Period10.Size = New System.Drawing.Size(157, 22)
        Me.csmOpt_Period10.Text = "10 Minute      "
        '
        'csmOpt_Period15
        '
        Me.csmOpt_Period15.Name = "csmOpt_Period15"
        Me.csmOpt_Period15.Size = New System.Drawing.Size(157, 22)
        Me.csmOpt_Period15.Text = "15 Minute      "
        '
        'csmOpt_Period30
        '
        Me.csmOpt_Period30.Name = "csmOpt_Period30"
        Me.csmOpt_Period30.Size = New System.Drawing.Size(157, 22)
        Me.csmOpt_Period30.Text = "30 Minute  "
        '
        'csmOpt_Period60
        '
        Me.csmOpt_Period60.Name = "csmOpt_Period60"
        Me.csmOpt_Period60.Size = New System.Drawing.Size(157, 22)
        Me.csmOpt_Period60.Text = "60 Minute"
        '
        'csmOpt_Periodnn
        '
        Me.csmOpt_Periodnn.Name = "csmOpt_Periodnn"
        Me.csmOpt_Periodnn.Size = New System.Drawing.Size(157, 22)
        Me.csmOpt_Periodnn.Text = "more.."
        Me.csmOpt_Periodnn.Visible = False
        '
        'csmOpt_Sep3
        '
        Me.csmOpt_Sep3.Name = "csmOpt_Sep3"
        Me.csmOpt_Sep3.Size = New System.Drawing.Size(257, 6)
        '
        'csmOpt_ShowStudies
        '
        Me.csmOpt_ShowStudies.Name = "csmOpt_ShowStudies"
        Me.csmOpt_ShowStudies.Size = New System.Drawing.Size(260, 22)
        Me.csmOpt_ShowStudies.Text = "Show Studies"
        '
        'csmOpt_Studies
        '
        Me.csmOpt_Studies.AutoToolTip = True
        Me.csmOpt_Studies.BackgroundImageLayout = System.Windows.Forms.ImageLayout.None
        Me.csmOpt_Studies.DropDownItems.AddRange(New System.Windows.Forms.ToolStripItem() {Me.csmOpt_RemoveStudies, Me.csmOpt_Sep7d, Me.csmOpt_MovAvg, Me.csmOpt_BollBand, Me.csmOpt_Sep7, Me.csmOpt_ATR, Me.csmOpt_WilliamsR, Me.csmOpt_RSI, Me.csmOpt_ROC, Me.csmOpt_MFI, Me.csmOpt_MACD, Me.csmOpt_Stochastics, Me.csmOpt_Sep7a, Me.csmOpt_OnBalVol, Me.csmOpt_Sep7b, Me.csmOpt_Momentum})
        Me.csmOpt_Studies.Name = "csmOpt_Studies"
        Me.csmOpt_Studies.Size = New System.Drawing.Size(260, 22)
        Me.csmOpt_Studies.Text = "Studies"
        '
        'csmOpt_RemoveStudies
        '
        Me.csmOpt_RemoveStudies.Name = "csmOpt_RemoveStudies"
        Me.csmOpt_RemoveStudies.Size = New System.Drawing.Size(200, 22)
        Me.csmOpt_RemoveStudies.Text = "Remove Studies"
        '
        'csmOpt_Sep7d
        '
        Me.csmOpt_Sep7d.Name = "csmOpt_Sep7d"
        Me.csmOpt_Sep7d.Size = New System.Drawing.Size(197, 6)
        '
        'csmOpt_MovAvg
        '
        Me.csmOpt_MovAvg.CheckOnClick = True
        Me.csmOpt_MovAvg.Name = "csmOpt_MovAvg"
        Me.csmOpt_MovAvg.Size = New System.Drawing.Size(200, 22)
        Me.csmOpt_MovAvg.Text = "Moving Average"
        '
        'csmOpt_BollBand
        '
        Me.csmOpt_BollBand.CheckOnClick = True
        Me.csmOpt_BollBand.Name = "csmOpt_BollBand"
        Me.csmOpt_BollBand.Size = New System.Drawing.Size(200, 22)
        Me.csmOpt_BollBand.Text = "Bollinger Bands"
        '
        'csmOpt_Sep7
        '
        Me.csmOpt_Sep7.Name = "csmOpt_Sep7"
        Me.csmOpt_Sep7.Size = New System.Drawing.Size(197, 6)
        '
        'csmOpt_ATR
        '
        Me.csmOpt_ATR.CheckOnClick = True
        Me.csmOpt_ATR.Name = "csmOpt_ATR"
        Me.csmOpt_ATR.Size = New System.Drawing.Size(200, 22)
        Me.csmOpt_ATR.Text = "Average True Range"
        '
        'csmOpt_WilliamsR
        '
        Me.csmOpt_WilliamsR.CheckOnClick = True
        Me.csmOpt_WilliamsR.Name = "csmOpt_WilliamsR"
        Me.csmOpt_WilliamsR.Size = New System.Drawing.Size(200, 22)
        Me.csmOpt_WilliamsR.Text = "Williams %R"
        '
        'csmOpt_RSI
        '
        Me.csmOpt_RSI.CheckOnClick = True
        Me.csmOpt_RSI.Name = "csmOpt_RSI"
        Me.csmOpt_RSI.Size = New System.Drawing.Size(200, 22)
        Me.csmOpt_RSI.Text = "Relative Strength Index"
        '
        'csmOpt_ROC
        '
        Me.csmOpt_ROC.CheckOnClick = True
        Me.csmOpt_ROC.Name = "csmOpt_ROC"
        Me.csmOpt_ROC.Size = New System.Drawing.Size(200, 22)
        Me.csmOpt_ROC.Text = "Price Rate of Change"
        '
        'csmOpt_MFI
        '
        Me.csmOpt_MFI.CheckOnClick = True
        Me.csmOpt_MFI.Name = "csmOpt_MFI"
        Me.csmOpt_MFI.Size = New System.Drawing.Size(200, 22)
        Me.csmOpt_MFI.Text = "Money Flow Index"
        '
        'csmOpt_MACD
        '
        Me.csmOpt_MACD.CheckOnClick = True
        Me.csmOpt_MACD.Name = "csmOpt_MACD"
        Me.csmOpt_MACD.Size = New System.Drawing.Size(200, 22)
        Me.csmOpt_MACD.Text = "MACD"
        '
        'csmOpt_Stochastics
        '
        Me.csmOpt_Stochastics.CheckOnClick = True
        Me.csmOpt_Stochastics.Name = "csmOpt_Stochastics"
        Me.csmOpt_Stochastics.Size = New System.Drawing.Size(200, 22)
        Me.csmOpt_Stochastics.Text = "Stochastics"
        '
        'csmOpt_Sep7a
        '
        Me.csmOpt_Sep7a.Name = "csmOpt_Sep7a"
        Me.csmOpt_Sep7a.Size = New System.Drawing.Size(197, 6)
        '
        'csmOpt_OnBalVol
        '
        Me.csmOpt_OnBalVol.CheckOnClick = True
        Me.csmOpt_OnBalVol.Name = "csmOpt_OnBalVol"
        Me.csmOpt_OnBalVol.Size = New System.Drawing.Size(200, 22)
        Me.csmOpt_OnBalVol.Text = "On Balance Volume"
        '
        'csmOpt_Sep7b
        '
        Me.csmOpt_Sep7b.Name = "csmOpt_Sep7b"
        Me.csmOpt_Sep7b.Size = New System.Drawing.Size(197, 6)
        '
        'csmOpt_Momentum
        '
        Me.csmOpt_Momentum.CheckOnClick = True
        Me.csmOpt_Momentum.Enabled = False
        Me.csmOpt_Momentum.Name = "csmOpt_Momentum"
        Me.csmOpt_Momentum.Size = New System.Drawing.Size(200, 22)
        Me.csmOpt_Momentum.Text = "Momentum"
        '
        'csmOpt_Sep4
        '
        Me.csmOpt_Sep4.Name = "csmOpt_Sep4"
        Me.csmOpt_Sep4.Size = New System.Drawing.Size(257, 6)
        '
        'csmOpt_ShowLines
        '
        Me.csmOpt_ShowLines.CheckOnClick = True
        Me.csmOpt_ShowLines.Name = "csmOpt_ShowLines"
        Me.csmOpt_ShowLines.Size = New System.Drawing.Size(260, 22)
        Me.csmOpt_ShowLines.Text = "Show/Hide Lines(Open/P.Close/ATP)"
        '
        'csmOpt_ShowVolume
        '
        Me.csmOpt_ShowVolume.CheckOnClick = True
        Me.csmOpt_ShowVolume.Image = My.Resources.Resources.CrossHair
        Me.csmOpt_ShowVolume.ImageAlign = System.Drawing.ContentAlignment.MiddleLeft
        Me.csmOpt_ShowVolume.Name = "csmOpt_ShowVolume"
        Me.csmOpt_ShowVolume.Size = New System.Drawing.Size(260, 22)
        Me.csmOpt_ShowVolume.Text = "Volume Panel                    V"
        '
        'csmOpt_ShowBest5BO
        '
        Me.csmOpt_ShowBest5BO.Name = "csmOpt_ShowBest5BO"
        Me.csmOpt_ShowBest5BO.Size = New System.Drawing.Size(260, 22)
        Me.csmOpt_ShowBest5BO.Text = "Best 5 Bid/Offer Lines"
        '
        'csmOpt_Sep5
        '
        Me.csmOpt_Sep5.Name = "csmOpt_Sep5"
        Me.csmOpt_Sep5.Size = New System.Drawing.Size(257, 6)
        '
        'csmOpt_ShowTickList
        '
        Me.csmOpt_ShowTickList.Name = "csmOpt_ShowTickList"
        Me.csmOpt_ShowTickList.Size = New System.Drawing.Size(260, 22)
        Me.csmOpt_ShowTickList.Text = "Show Ticklisting"
        '
        'csmOpt_Sep6
        '
        Me.csmOpt_Sep6.Name = "csmOpt_Sep6"
        Me.csmOpt_Sep6.Size = New System.Drawing.Size(257, 6)
        '
        'csmOpt_GridLines
        '
        Me.csmOpt_GridLines.DropDownItems.AddRange(New System.Windows.Forms.ToolStripItem() {Me.csmOpt_ShowVGrid, Me.csmOpt_ShowHGrid})
        Me.csmOpt_GridLines.Name = "csmOpt_GridLines"
        Me.csmOpt_GridLines.Size = New System.Drawing.Size(260, 22)
        Me.csmOpt_GridLines.Text = "Grid Lines"
        '
        'csmOpt_ShowVGrid
        '
        Me.csmOpt_ShowVGrid.CheckOnClick = True
        Me.csmOpt_ShowVGrid.Image = My.Resources.Resources.vertical
        Me.csmOpt_ShowVGrid.Name = "csmOpt_ShowVGrid"
        Me.csmOpt_ShowVGrid.Size = New System.Drawing.Size(216, 22)
        Me.csmOpt_ShowVGrid.Text = "Vertical Grid                      T"
        '
        'csmOpt_ShowHGrid
        '
        Me.csmOpt_ShowHGrid.CheckOnClick = True
        Me.csmOpt_ShowHGrid.Image = My.Resources.Resources.horizontal
        Me.csmOpt_ShowHGrid.Name = "csmOpt_ShowHGrid"
        Me.csmOpt_ShowHGrid.Size = New System.Drawing.Size(216, 22)
        Me.csmOpt_ShowHGrid.Text = "Horizontal Grid                  H"
        '
        'csmOpt_Zoom
        '
        Me.csmOpt_Zoom.DropDownItems.AddRange(New System.Windows.Forms.ToolStripItem() {Me.csmOpt_ZoomPlus, Me.csmOpt_ZoomMinus, Me.csmOpt_ZoomReset, Me.csmOpt_Sep6a, Me.csmOpt_ZoomIn, Me.csmOpt_Sep6b, Me.csmOpt_ZoomUnzoom})
        Me.csmOpt_Zoom.Name = "csmOpt_Zoom"
        Me.csmOpt_Zoom.Size = New System.Drawing.Size(260, 22)
        Me.csmOpt_Zoom.Text = "Zoom Options"
        '
        'csmOpt_ZoomPlus
        '
        Me.csmOpt_ZoomPlus.Image = My.Resources.Resources.zoomplus
        Me.csmOpt_ZoomPlus.Name = "csmOpt_ZoomPlus"
        Me.csmOpt_ZoomPlus.Size = New System.Drawing.Size(222, 22)
        Me.csmOpt_ZoomPlus.Text = "ZOOM +                             +"
        '
        'csmOpt_ZoomMinus
        '
        Me.csmOpt_ZoomMinus.Image = My.Resources.Resources.zoomminus
        Me.csmOpt_ZoomMinus.Name = "csmOpt_ZoomMinus"
        Me.csmOpt_ZoomMinus.Size = New System.Drawing.Size(222, 22)
        Me.csmOpt_ZoomMinus.Text = "ZOOM -                               -"
        '
        'csmOpt_ZoomReset
        '
        Me.csmOpt_ZoomReset.Image = My.Resources.Resources.Candle
        Me.csmOpt_ZoomReset.Name = "csmOpt_ZoomReset"
        Me.csmOpt_ZoomReset.ShortcutKeyDisplayString = "A"
        Me.csmOpt_ZoomReset.ShortcutKeys = CType((System.Windows.Forms.Keys.Control Or System.Windows.Forms.Keys.A), System.Windows.Forms.Keys)
        Me.csmOpt_ZoomReset.ShowShortcutKeys = False
        Me.csmOpt_ZoomReset.Size = New System.Drawing.Size(222, 22)
        Me.csmOpt_ZoomReset.Text = "Reset Zoom                        A"
        '
        'csmOpt_Sep6a
        '
        Me.csmOpt_Sep6a.Name = "csmOpt_Sep6a"
        Me.csmOpt_Sep6a.Size = New System.Drawing.Size(219, 6)
        '
        'csmOpt_ZoomIn
        '
        Me.csmOpt_ZoomIn.CheckOnClick = True
        Me.csmOpt_ZoomIn.Image = My.Resources.Resources.zoom
        Me.csmOpt_ZoomIn.Name = "csmOpt_ZoomIn"
        Me.csmOpt_ZoomIn.Size = New System.Drawing.Size(222, 22)
        Me.csmOpt_ZoomIn.Text = "Zoomin"
        '
        'csmOpt_Sep6b
        '
        Me.csmOpt_Sep6b.Name = "csmOpt_Sep6b"
        Me.csmOpt_Sep6b.Size = New System.Drawing.Size(219, 6)
        '
        'csmOpt_ZoomUnzoom
        '
        Me.csmOpt_ZoomUnzoom.Name = "csmOpt_ZoomUnzoom"
        Me.csmOpt_ZoomUnzoom.Size = New System.Drawing.Size(222, 22)
        Me.csmOpt_ZoomUnzoom.Text = "Maximize/Minimize               Z"
        '
        'csmOpt_XAxis
        '
        Me.csmOpt_XAxis.DropDownItems.AddRange(New System.Windows.Forms.ToolStripItem() {Me.csmOpt_LeftXAxis, Me.csmOpt_RightXAxis})
        Me.csmOpt_XAxis.Image = My.Resources.Resources.xaxis
        Me.csmOpt_XAxis.Name = "csmOpt_XAxis"
        Me.csmOpt_XAxis.Size = New System.Drawing.Size(260, 22)
        Me.csmOpt_XAxis.Text = "X Axis"
        '
        'csmOpt_LeftXAxis
        '
        Me.csmOpt_LeftXAxis.CheckOnClick = True
        Me.csmOpt_LeftXAxis.Name = "csmOpt_LeftXAxis"
        Me.csmOpt_LeftXAxis.Size = New System.Drawing.Size(115, 22)
        Me.csmOpt_LeftXAxis.Text = "Left"
        '
        'csmOpt_RightXAxis
        '
        Me.csmOpt_RightXAxis.Checked = True
        Me.csmOpt_RightXAxis.CheckOnClick = True
        Me.csmOpt_RightXAxis.CheckState = System.Windows.Forms.CheckState.Checked
        Me.csmOpt_RightXAxis.Name = "csmOpt_RightXAxis"
        Me.csmOpt_RightXAxis.Size = New System.Drawing.Size(115, 22)
        Me.csmOpt_RightXAxis.Text = "RIght "
        '
        'ToolStripContainer1
        '
        Me.ToolStripContainer1.ContentPanel.AutoScroll = True
        Me.ToolStripContainer1.ContentPanel.Controls.Add(Me.sptChart)
        Me.ToolStripContainer1.ContentPanel.Size = New System.Drawing.Size(674, 460)
        Me.ToolStripContainer1.Dock = System.Windows.Forms.DockStyle.Fill
        Me.ToolStripContainer1.LeftToolStripPanelVisible = False
        Me.ToolStripContainer1.Location = New System.Drawing.Point(0, 0)
        Me.ToolStripContainer1.Name = "ToolStripContainer1"
        Me.ToolStripContainer1.RightToolStripPanelVisible = False
        Me.ToolStripContainer1.Size = New System.Drawing.Size(674, 460)
        Me.ToolStripContainer1.TabIndex = 2
        Me.ToolStripContainer1.Text = "ToolStripContainer1"
        Me.ToolStripContainer1.TopToolStripPanelVisible = False
        '
        'picStatus
        '
        Me.picStatus.BackColor = System.Drawing.Color.Black
        Me.picStatus.BackgroundImageLayout = System.Windows.Forms.ImageLayout.None
        Me.picStatus.Dock = System.Windows.Forms.DockStyle.Bottom
        Me.picStatus.Location = New System.Drawing.Point(0, 448)
        Me.picStatus.Name = "picStatus"
        Me.picStatus.Size = New System.Drawing.Size(674, 12)
        Me.picStatus.TabIndex = 3
        Me.picStatus.TabStop = False
        '
        'picTime
        '
        Me.picTime.BackColor = System.Drawing.Color.White
        Me.picTime.BackgroundImageLayout = System.Windows.Forms.ImageLayout.None
        Me.picTime.Dock = System.Windows.Forms.DockStyle.Bottom
        Me.picTime.Location = New System.Drawing.Point(0, 436)
        Me.picTime.Name = "picTime"
        Me.picTime.Size = New System.Drawing.Size(674, 12)
        Me.picTime.TabIndex = 5
        Me.picTime.TabStop = False
        '
        'frmChart
        '
        Me.AutoScaleDimensions = New System.Drawing.SizeF(6.0!, 13.0!)
        Me.AutoScaleMode = System.Windows.Forms.AutoScaleMode.Font
        Me.ClientSize = New System.Drawing.Size(674, 460)
        Me.ContextMenuStrip = Me.csmOpt
        Me.Controls.Add(Me.picTime)
        Me.Controls.Add(Me.picStatus)
        Me.Controls.Add(Me.ToolStripContainer1)
        Me.Font = New System.Drawing.Font("Tahoma", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.KeyPreview = True
        Me.MinimumSize = New System.Drawing.Size(316, 222)
        Me.Name = "frmChart"
        Me.StartPosition = System.Windows.Forms.FormStartPosition.Manual
        Me.Text = "Chart"
        Me.sptChart.Panel1.ResumeLayout(False)
        Me.sptChart.Panel1.PerformLayout()
        Me.sptChart.Panel2.ResumeLayout(False)
        Me.sptChart.ResumeLayout(False)
        CType(Me.picVLineChart, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.picHLineChart, System.ComponentModel.ISupportInitialize).EndInit()
        Me.TlsRightTop_forRightMargin.ResumeLayout(False)
        Me.TlsRightTop_forRightMargin.PerformLayout()
        Me.TlsRightBottom_forRightMargin.ResumeLayout(False)
        Me.TlsRightBottom_forRightMargin.PerformLayout()
        Me.TlsRightBottom_forBottomMargin.ResumeLayout(False)
        Me.TlsRightBottom_forBottomMargin.PerformLayout()
        Me.TlsLeftBottom_forBottomMargin.ResumeLayout(False)
        Me.TlsLeftBottom_forBottomMargin.PerformLayout()
        Me.TlsRightTop_forTopMargin.ResumeLayout(False)
        Me.TlsRightTop_forTopMargin.PerformLayout()
        CType(Me.picSaveJPG, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.picchart, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.PictureBox1, System.ComponentModel.ISupportInitialize).EndInit()
        Me.sptVolStudies.Panel1.ResumeLayout(False)
        Me.sptVolStudies.Panel2.ResumeLayout(False)
        Me.sptVolStudies.ResumeLayout(False)
        CType(Me.picVLineVol, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.picVolume, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.picVLineStudy, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.picStudies, System.ComponentModel.ISupportInitialize).EndInit()
        Me.csmOpt.ResumeLayout(False)
        Me.ToolStripContainer1.ContentPanel.ResumeLayout(False)
        Me.ToolStripContainer1.ResumeLayout(False)
        Me.ToolStripContainer1.PerformLayout()
        CType(Me.picStatus, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.picTime, System.ComponentModel.ISupportInitialize).EndInit()
        Me.ResumeLayout(False)

    End Sub

End Class
