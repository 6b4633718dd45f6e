Namespace xHawkEyeClient
Partial Class frmRMDashBoardNew
    Inherits System.Windows.Forms.Form

    Friend WithEvents PerfAnaLysis As C1.Win.C1FlexGrid.C1FlexGrid
    Friend WithEvents MIS As C1.Win.C1FlexGrid.C1FlexGrid
    Friend WithEvents SegWisePerf As C1.Win.C1FlexGrid.C1FlexGrid
    Friend WithEvents BranchSummGrid1 As C1.Win.C1FlexGrid.C1FlexGrid

    Friend WithEvents Label3 As System.Windows.Forms.Label

    Friend WithEvents Label7 As System.Windows.Forms.Label
    Friend WithEvents Label11 As System.Windows.Forms.Label
    Friend WithEvents Label20 As System.Windows.Forms.Label

    Friend WithEvents BranchSummGrid As C1.Win.C1FlexGrid.C1FlexGrid

    Friend WithEvents Label1 As System.Windows.Forms.Label

    Friend WithEvents lblFrom As System.Windows.Forms.Label
    Friend WithEvents lblDateTo As System.Windows.Forms.Label
    Friend WithEvents lblTurFrom As System.Windows.Forms.Label
    Friend WithEvents lblTurTo As System.Windows.Forms.Label
    Friend WithEvents Label2 As System.Windows.Forms.Label
    Friend WithEvents Label13 As System.Windows.Forms.Label

    Friend WithEvents RMPerAnalysis As C1.Win.C1FlexGrid.C1FlexGrid
    Friend WithEvents Label14 As System.Windows.Forms.Label
    Friend WithEvents BMPerfAnalysis As C1.Win.C1FlexGrid.C1FlexGrid

    Friend WithEvents Label19 As System.Windows.Forms.Label

    Friend WithEvents chkOpen As System.Windows.Forms.CheckBox
    Friend WithEvents chkClose As System.Windows.Forms.CheckBox
    Friend WithEvents chktoday As System.Windows.Forms.CheckBox
    Friend WithEvents Splitter1 As System.Windows.Forms.Splitter
    Friend WithEvents TabCtrlDashBoard As System.Windows.Forms.TabControl
    Friend WithEvents TabWebLink As System.Windows.Forms.TabPage
    Friend WithEvents PanelWebLink As System.Windows.Forms.Panel
    Friend WithEvents WBWebLink As System.Windows.Forms.WebBrowser
    Friend WithEvents TabCommentry As System.Windows.Forms.TabPage
    Friend WithEvents Commentary As C1.Win.C1FlexGrid.C1FlexGrid
    Friend WithEvents WebLink As C1.Win.C1FlexGrid.C1FlexGrid
    Friend WithEvents Label4 As System.Windows.Forms.Label
    Friend WithEvents Label9 As System.Windows.Forms.Label
    Friend WithEvents cmnuRefreshAll As System.Windows.Forms.ToolStripMenuItem
    Friend WithEvents cmnuCombinedScripWiseCashQty As System.Windows.Forms.ToolStripMenuItem
    Friend WithEvents cmuClientPosnDetails As System.Windows.Forms.ToolStripMenuItem
    Friend WithEvents cmnuRefresh As System.Windows.Forms.ContextMenuStrip
    Friend WithEvents cmnuClientTradesDetails As System.Windows.Forms.ToolStripMenuItem

    Friend WithEvents c1fgTO As C1.Win.C1FlexGrid.C1FlexGrid
    Friend WithEvents Panel1 As System.Windows.Forms.Panel
    Friend WithEvents Label6 As System.Windows.Forms.Label
    Friend WithEvents Label5 As System.Windows.Forms.Label
    Friend WithEvents RangeFrom As System.Windows.Forms.Label
    Friend WithEvents btnGetData As System.Windows.Forms.Button
    Friend WithEvents TextBox1 As System.Windows.Forms.TextBox
    Friend WithEvents lblScripMovPer As System.Windows.Forms.Label
    Friend WithEvents HoldinPosnGrid As C1.Win.C1FlexGrid.C1FlexGrid
    Friend WithEvents Timer1 As System.Windows.Forms.Timer
    Friend WithEvents ToolTip1 As System.Windows.Forms.ToolTip
    Friend WithEvents Turnover As C1.Win.C1FlexGrid.C1FlexGrid
    Friend WithEvents Panel2 As System.Windows.Forms.Panel
    Friend WithEvents xtbSegmentName As System.Windows.Forms.TextBox
    Friend WithEvents Label17 As System.Windows.Forms.Label
    Friend WithEvents Label15 As System.Windows.Forms.Label
    Friend WithEvents lblDateRangeTo As System.Windows.Forms.Label
    Friend WithEvents lblDateRangeFrom As System.Windows.Forms.Label
    Friend WithEvents lblGetData As System.Windows.Forms.Label
    Friend WithEvents dtpTO As System.Windows.Forms.DateTimePicker
    Friend WithEvents xtbScripPerc As xtb.xtb
    Friend WithEvents Label18 As System.Windows.Forms.Label
    Friend WithEvents dtpFrom As System.Windows.Forms.DateTimePicker
    Friend WithEvents Label16 As System.Windows.Forms.Label
    Friend WithEvents Label12 As System.Windows.Forms.Label
    Friend WithEvents lblScripPer As System.Windows.Forms.Label
    Friend WithEvents lblRangeTo As System.Windows.Forms.Label
    Friend WithEvents lblRangeFrom As System.Windows.Forms.Label
    Friend WithEvents lblTo As System.Windows.Forms.Label
    Friend WithEvents Label8 As System.Windows.Forms.Label
    Friend WithEvents Label10 As System.Windows.Forms.Label

    <System.Diagnostics.DebuggerStepThrough()> _
    Private Sub InitializeComponent()
        Me.components = New System.ComponentModel.Container()
        Dim resources As System.ComponentModel.ComponentResourceManager = New System.ComponentModel.ComponentResourceManager(GetType(frmRMDashBoardNew))
        Me.c1fgTO = New C1.Win.C1FlexGrid.C1FlexGrid()
        Me.Panel1 = New System.Windows.Forms.Panel()
        Me.Label6 = New System.Windows.Forms.Label()
        Me.Label5 = New System.Windows.Forms.Label()
        Me.RangeFrom = New System.Windows.Forms.Label()
        Me.btnGetData = New System.Windows.Forms.Button()
        Me.TextBox1 = New System.Windows.Forms.TextBox()
        Me.lblScripMovPer = New System.Windows.Forms.Label()
        Me.HoldinPosnGrid = New C1.Win.C1FlexGrid.C1FlexGrid()
        Me.Timer1 = New System.Windows.Forms.Timer(Me.components)
        Me.ToolTip1 = New System.Windows.Forms.ToolTip(Me.components)
        Me.Turnover = New C1.Win.C1FlexGrid.C1FlexGrid()
        Me.Panel2 = New System.Windows.Forms.Panel()
        Me.xtbSegmentName = New System.Windows.Forms.TextBox()
        Me.Label17 = New System.Windows.Forms.Label()
        Me.Label15 = New System.Windows.Forms.Label()
        Me.lblDateRangeTo = New System.Windows.Forms.Label()
        Me.lblDateRangeFrom = New System.Windows.Forms.Label()
        Me.lblGetData = New System.Windows.Forms.Label()
        Me.dtpTO = New System.Windows.Forms.DateTimePicker()
        Me.xtbScripPerc = New xtb.xtb(Me.components)
        Me.Label18 = New System.Windows.Forms.Label()
        Me.dtpFrom = New System.Windows.Forms.DateTimePicker()
        Me.Label16 = New System.Windows.Forms.Label()
        Me.Label12 = New System.Windows.Forms.Label()
        Me.lblScripPer = New System.Windows.Forms.Label()
        Me.lblRangeTo = New System.Windows.Forms.Label()
        Me.lblRangeFrom = New System.Windows.Forms.Label()
        Me.lblTo = New System.Windows.Forms.Label()
        Me.Label8 = New System.Windows.Forms.Label()
        Me.Label10 = New System.Windows.Forms.Label()
        Me.PerfAnaLysis = New C1.Win.C1FlexGrid.C1FlexGrid()
        Me.MIS = New C1.Win.C1FlexGrid.C1FlexGrid()
        Me.SegWisePerf = New C1.Win.C1FlexGrid.C1FlexGrid()
        Me.BranchSummGrid1 = New C1.Win.C1FlexGrid.C1FlexGrid()
        Me.Label3 = New System.Windows.Forms.Label()
        Me.Label7 = New System.Windows.Forms.Label()
        Me.Label11 = New System.Windows.Forms.Label()
        Me.Label20 = New System.Windows.Forms.Label()
        Me.BranchSummGrid = New C1.Win.C1FlexGrid.C1FlexGrid()
        Me.Label1 = New System.Windows.Forms.Label()
        Me.lblFrom = New System.Windows.Forms.Label()
        Me.lblDateTo = New System.Windows.Forms.Label()
        Me.lblTurFrom = New System.Windows.Forms.Label()
        Me.lblTurTo = New System.Windows.Forms.Label()
        Me.Label2 = New System.Windows.Forms.Label()
        Me.Label13 = New System.Windows.Forms.Label()
        Me.RMPerAnalysis = New C1.Win.C1FlexGrid.C1FlexGrid()
        Me.Label14 = New System.Windows.Forms.Label()
        Me.BMPerfAnalysis = New C1.Win.C1FlexGrid.C1FlexGrid()
        Me.Label19 = New System.Windows.Forms.Label()
        Me.chkOpen = New System.Windows.Forms.CheckBox()
        Me.chkClose = New System.Windows.Forms.CheckBox()
        Me.chktoday = New System.Windows.Forms.CheckBox()
        Me.Splitter1 = New System.Windows.Forms.Splitter()
        Me.TabCtrlDashBoard = New System.Windows.Forms.TabControl()
        Me.TabWebLink = New System.Windows.Forms.TabPage()
        Me.PanelWebLink = New System.Windows.Forms.Panel()
        Me.WBWebLink = New System.Windows.Forms.WebBrowser()
        Me.TabCommentry = New System.Windows.Forms.TabPage()
        Me.Commentary = New C1.Win.C1FlexGrid.C1FlexGrid()
        Me.WebLink = New C1.Win.C1FlexGrid.C1FlexGrid()
        Me.Label4 = New System.Windows.Forms.Label()
        Me.Label9 = New System.Windows.Forms.Label()
        Me.cmnuRefreshAll = New System.Windows.Forms.ToolStripMenuItem()
        Me.cmnuCombinedScripWiseCashQty = New System.Windows.Forms.ToolStripMenuItem()
        Me.cmuClientPosnDetails = New System.Windows.Forms.ToolStripMenuItem()
        Me.cmnuRefresh = New System.Windows.Forms.ContextMenuStrip(Me.components)
        Me.cmnuClientTradesDetails = New System.Windows.Forms.ToolStripMenuItem()
        CType(Me.c1fgTO, System.ComponentModel.ISupportInitialize).BeginInit()
        Me.Panel1.SuspendLayout()
        CType(Me.HoldinPosnGrid, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.Turnover, System.ComponentModel.ISupportInitialize).BeginInit()
        Me.Panel2.SuspendLayout()
        CType(Me.PerfAnaLysis, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.MIS, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.SegWisePerf, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.BranchSummGrid1, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.BranchSummGrid, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.RMPerAnalysis, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.BMPerfAnalysis, System.ComponentModel.ISupportInitialize).BeginInit()
        Me.TabCtrlDashBoard.SuspendLayout()
        Me.TabWebLink.SuspendLayout()
        Me.PanelWebLink.SuspendLayout()
        CType(Me.Commentary, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.WebLink, System.ComponentModel.ISupportInitialize).BeginInit()
        Me.cmnuRefresh.SuspendLayout()
        Me.SuspendLayout()
        '
        'c1fgTO
        '
        Me.c1fgTO.AllowMerging = C1.Win.C1FlexGrid.AllowMergingEnum.RestrictCols
        Me.c1fgTO.BackColor = System.Drawing.Color.FromArgb(CType(CType(64, Byte), Integer), CType(CType(64, Byte), Integer), CType(CType(64, Byte), Integer))
        Me.c1fgTO.BorderStyle = C1.Win.C1FlexGrid.Util.BaseControls.BorderStyleEnum.None
        Me.c1fgTO.ColumnInfo = "8,0,0,0,0,90,Columns:3{AllowMerging:True;}" & vbTab & "4{AllowMerging:True;}" & vbTab
        Me.c1fgTO.ExtendLastCol = True
        Me.c1fgTO.ForeColor = System.Drawing.SystemColors.ControlText
        Me.c1fgTO.Location = New System.Drawing.Point(11, 88)
        Me.c1fgTO.Name = "c1fgTO"
        Me.c1fgTO.Rows.Count = 5
        Me.c1fgTO.Rows.DefaultSize = 18
        Me.c1fgTO.ScrollBars = System.Windows.Forms.ScrollBars.None
        Me.c1fgTO.ShowCellLabels = True
        Me.c1fgTO.Size = New System.Drawing.Size(645, 86)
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
        Me.Panel1.Size = New System.Drawing.Size(1027, 42)
        Me.Panel1.TabIndex = 91
        '
        'Label6
        '
        Me.Label6.AutoSize = True
        Me.Label6.Font = New System.Drawing.Font("Tahoma", 39.75!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Label6.ForeColor = System.Drawing.SystemColors.ActiveCaptionText
        Me.Label6.Location = New System.Drawing.Point(3, -13)
        Me.Label6.Name = "Label6"
        Me.Label6.Size = New System.Drawing.Size(100, 64)
        Me.Label6.TabIndex = 138
        Me.Label6.Text = "MY"
        '
        'Label5
        '
        Me.Label5.AutoSize = True
        Me.Label5.Font = New System.Drawing.Font("Tahoma", 39.75!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Label5.ForeColor = System.Drawing.Color.Gray
        Me.Label5.Location = New System.Drawing.Point(96, -13)
        Me.Label5.Name = "Label5"
        Me.Label5.Size = New System.Drawing.Size(273, 64)
        Me.Label5.TabIndex = 137
        Me.Label5.Text = "dashboard"
        '
        'RangeFrom
        '
        Me.RangeFrom.AutoSize = True
        Me.RangeFrom.Font = New System.Drawing.Font("Microsoft Sans Serif", 8.25!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.RangeFrom.ForeColor = System.Drawing.Color.PaleGoldenrod
        Me.RangeFrom.Location = New System.Drawing.Point(592, 160)
        Me.RangeFrom.Name = "RangeFrom"
        Me.RangeFrom.Size = New System.Drawing.Size(0, 13)
        Me.RangeFrom.TabIndex = 94
        '
        'btnGetData
        '
        Me.btnGetData.Font = New System.Drawing.Font("Microsoft Sans Serif", 8.25!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.btnGetData.Location = New System.Drawing.Point(782, 3)
        Me.btnGetData.Name = "btnGetData"
        Me.btnGetData.Size = New System.Drawing.Size(75, 20)
        Me.btnGetData.TabIndex = 93
        Me.btnGetData.Text = "GetData"
        Me.btnGetData.UseVisualStyleBackColor = True
        '
        'TextBox1
        '
        Me.TextBox1.ForeColor = System.Drawing.Color.Black
        Me.TextBox1.Location = New System.Drawing.Point(84, 12)
        Me.TextBox1.Name = "TextBox1"
        Me.TextBox1.Size = New System.Drawing.Size(110, 20)
        Me.TextBox1.TabIndex = 92
        Me.TextBox1.Visible = False
        '
        'lblScripMovPer
        '
        Me.lblScripMovPer.AutoSize = True
        Me.lblScripMovPer.Font = New System.Drawing.Font("Microsoft Sans Serif", 8.25!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.lblScripMovPer.ForeColor = System.Drawing.Color.PaleGoldenrod
        Me.lblScripMovPer.Location = New System.Drawing.Point(12, 10)
        Me.lblScripMovPer.Name = "lblScripMovPer"
        Me.lblScripMovPer.Size = New System.Drawing.Size(121, 13)
        Me.lblScripMovPer.TabIndex = 92
        Me.lblScripMovPer.Text = "ScripMoveMentPerc"
        '
        'HoldinPosnGrid
        '
        Me.HoldinPosnGrid.BackColor = System.Drawing.Color.FromArgb(CType(CType(64, Byte), Integer), CType(CType(64, Byte), Integer), CType(CType(64, Byte), Integer))
        Me.HoldinPosnGrid.BorderStyle = C1.Win.C1FlexGrid.Util.BaseControls.BorderStyleEnum.None
        Me.HoldinPosnGrid.ColumnInfo = "4,0,0,0,0,90,Columns:"
        Me.HoldinPosnGrid.ExtendLastCol = True
        Me.HoldinPosnGrid.ForeColor = System.Drawing.SystemColors.ControlText
        Me.HoldinPosnGrid.Location = New System.Drawing.Point(661, 88)
        Me.HoldinPosnGrid.Name = "HoldinPosnGrid"
        Me.HoldinPosnGrid.Rows.Count = 5
        Me.HoldinPosnGrid.Rows.DefaultSize = 18
        Me.HoldinPosnGrid.ScrollBars = System.Windows.Forms.ScrollBars.None
        Me.HoldinPosnGrid.Size = New System.Drawing.Size(355, 88)
        Me.HoldinPosnGrid.Styles = New C1.Win.C1FlexGrid.CellStyleCollection(resources.GetString("HoldinPosnGrid.Styles"))
        Me.HoldinPosnGrid.TabIndex = 92
        '
        'Turnover
        '
        Me.Turnover.BackColor = System.Drawing.Color.FromArgb(CType(CType(64, Byte), Integer), CType(CType(64, Byte), Integer), CType(CType(64, Byte), Integer))
        Me.Turnover.BorderStyle = C1.Win.C1FlexGrid.Util.BaseControls.BorderStyleEnum.None
        Me.Turnover.ColumnInfo = "3,0,0,0,0,90,Columns:"
        Me.Turnover.ExtendLastCol = True
        Me.Turnover.Location = New System.Drawing.Point(531, 200)
        Me.Turnover.Name = cTurnOverCr
        Me.Turnover.Rows.Count = 5
        Me.Turnover.Rows.DefaultSize = 18
        Me.Turnover.ScrollBars = System.Windows.Forms.ScrollBars.None
        Me.Turnover.Size = New System.Drawing.Size(443, 90)
        Me.Turnover.Styles = New C1.Win.C1FlexGrid.CellStyleCollection(resources.GetString("Turnover.Styles"))
        Me.Turnover.TabIndex = 134
        '
        'Panel2
        '
        Me.Panel2.BackColor = System.Drawing.Color.DimGray
        Me.Panel2.Controls.Add(Me.xtbSegmentName)
        Me.Panel2.Controls.Add(Me.Label17)
        Me.Panel2.Controls.Add(Me.Label15)
        Me.Panel2.Controls.Add(Me.lblDateRangeTo)
        Me.Panel2.Controls.Add(Me.lblDateRangeFrom)
        Me.Panel2.Controls.Add(Me.lblGetData)
        Me.Panel2.Controls.Add(Me.dtpTO)
        Me.Panel2.Controls.Add(Me.xtbScripPerc)
        Me.Panel2.Controls.Add(Me.Label18)
        Me.Panel2.Controls.Add(Me.dtpFrom)
        Me.Panel2.Controls.Add(Me.Label16)
        Me.Panel2.Controls.Add(Me.Label12)
        Me.Panel2.Controls.Add(Me.lblScripMovPer)
        Me.Panel2.Controls.Add(Me.TextBox1)
        Me.Panel2.Controls.Add(Me.btnGetData)
        Me.Panel2.Location = New System.Drawing.Point(0, 43)
        Me.Panel2.Name = "Panel2"
        Me.Panel2.Size = New System.Drawing.Size(1250, 28)
        Me.Panel2.TabIndex = 137
        '
        'xtbSegmentName
        '
        Me.xtbSegmentName.BackColor = System.Drawing.Color.FromArgb(CType(CType(191, Byte), Integer), CType(CType(227, Byte), Integer), CType(CType(247, Byte), Integer))
        Me.xtbSegmentName.Location = New System.Drawing.Point(265, 4)
        Me.xtbSegmentName.Name = "xtbSegmentName"
        Me.xtbSegmentName.Size = New System.Drawing.Size(100, 20)
        Me.xtbSegmentName.TabIndex = 172
        Me.xtbSegmentName.TextAlign = System.Windows.Forms.HorizontalAlignment.Right
        '
        'Label17
        '
        Me.Label17.AutoSize = True
        Me.Label17.Font = New System.Drawing.Font("Microsoft Sans Serif", 8.25!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Label17.ForeColor = System.Drawing.Color.PaleGoldenrod
        Me.Label17.Location = New System.Drawing.Point(192, 9)
        Me.Label17.Name = "Label17"
        Me.Label17.Size = New System.Drawing.Size(72, 13)
        Me.Label17.TabIndex = 171
        Me.Label17.Text = "Scrip Name"
        '
        'Label15
        '
        Me.Label15.AutoSize = True
        Me.Label15.ForeColor = System.Drawing.Color.PaleGoldenrod
        Me.Label15.Location = New System.Drawing.Point(862, 8)
        Me.Label15.Name = "Label15"
        Me.Label15.Size = New System.Drawing.Size(100, 13)
        Me.Label15.TabIndex = 170
        Me.Label15.Text = "(Values are in Lacs)"
        '
        'lblDateRangeTo
        '
        Me.lblDateRangeTo.AutoSize = True
        Me.lblDateRangeTo.Font = New System.Drawing.Font("Microsoft Sans Serif", 8.25!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.lblDateRangeTo.ForeColor = System.Drawing.Color.PaleGoldenrod
        Me.lblDateRangeTo.Location = New System.Drawing.Point(587, 9)
        Me.lblDateRangeTo.Name = "lblDateRangeTo"
        Me.lblDateRangeTo.Size = New System.Drawing.Size(86, 13)
        Me.lblDateRangeTo.TabIndex = 168
        Me.lblDateRangeTo.Text = "DateRangeTo"
        '
        'lblDateRangeFrom
        '
        Me.lblDateRangeFrom.AutoSize = True
        Me.lblDateRangeFrom.Font = New System.Drawing.Font("Microsoft Sans Serif", 8.25!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.lblDateRangeFrom.ForeColor = System.Drawing.Color.PaleGoldenrod
        Me.lblDateRangeFrom.Location = New System.Drawing.Point(376, 8)
        Me.lblDateRangeFrom.Name = "lblDateRangeFrom"
        Me.lblDateRangeFrom.Size = New System.Drawing.Size(98, 13)
        Me.lblDateRangeFrom.TabIndex = 168
        Me.lblDateRangeFrom.Text = "DateRangeFrom"
        '
        'lblGetData
        '
        Me.lblGetData.AutoSize = True
        Me.lblGetData.Font = New System.Drawing.Font("Microsoft Sans Serif", 15.0!, CType((System.Drawing.FontStyle.Bold Or System.Drawing.FontStyle.Italic), System.Drawing.FontStyle), System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.lblGetData.ForeColor = System.Drawing.Color.MediumTurquoise
        Me.lblGetData.Location = New System.Drawing.Point(901, -1)
        Me.lblGetData.Name = "lblGetData"
        Me.lblGetData.Size = New System.Drawing.Size(115, 25)
        Me.lblGetData.TabIndex = 97
        Me.lblGetData.Text = "Total M2M"
        Me.lblGetData.Visible = False
        '
        'dtpTO
        '
        Me.dtpTO.CustomFormat = "dd-MMM-yyyy"
        Me.dtpTO.Format = System.Windows.Forms.DateTimePickerFormat.Custom
        Me.dtpTO.Location = New System.Drawing.Point(677, 3)
        Me.dtpTO.Name = "dtpTO"
        Me.dtpTO.Size = New System.Drawing.Size(87, 20)
        Me.dtpTO.TabIndex = 167
        '
        'xtbScripPerc
        '
        Me.xtbScripPerc.Alignment = 0
        Me.xtbScripPerc.AllowDefaultDate = True
        Me.xtbScripPerc.AllowNegative = True
        Me.xtbScripPerc.AllowSpaces = False
        Me.xtbScripPerc.AllowSplChars = False
        Me.xtbScripPerc.Appearance = 0
        Me.xtbScripPerc.AssocCtl = ""
        Me.xtbScripPerc.AutoCorrectDates = True
        Me.xtbScripPerc.BackColor = System.Drawing.Color.FromArgb(CType(CType(191, Byte), Integer), CType(CType(227, Byte), Integer), CType(CType(247, Byte), Integer))
        Me.xtbScripPerc.BorderStyle1 = 1
        Me.xtbScripPerc.CaseType = xtb.xtb.eCaseType.Normal
        Me.xtbScripPerc.DataType = xtb.xtb.eDataType.Decimal
        Me.xtbScripPerc.DateMask = "dd/mm/yyyy"
        Me.xtbScripPerc.DecimalPlaces = 2
        Me.xtbScripPerc.DefaultText = ""
        Me.xtbScripPerc.DisabledColor = System.Drawing.Color.FromArgb(CType(CType(221, Byte), Integer), CType(CType(221, Byte), Integer), CType(CType(221, Byte), Integer))
        Me.xtbScripPerc.Editable = True
        Me.xtbScripPerc.FieldName = ""
        Me.xtbScripPerc.ForeColor = System.Drawing.Color.Black
        Me.xtbScripPerc.GotFocusColor = System.Drawing.Color.FromArgb(CType(CType(192, Byte), Integer), CType(CType(255, Byte), Integer), CType(CType(255, Byte), Integer))
        Me.xtbScripPerc.InlineLabel = ""
        Me.xtbScripPerc.Location = New System.Drawing.Point(137, 4)
        Me.xtbScripPerc.LockedColor = System.Drawing.Color.FromArgb(CType(CType(190, Byte), Integer), CType(CType(222, Byte), Integer), CType(CType(223, Byte), Integer))
        Me.xtbScripPerc.LockedForeColor = System.Drawing.Color.FromArgb(CType(CType(0, Byte), Integer), CType(CType(0, Byte), Integer), CType(CType(255, Byte), Integer))
        Me.xtbScripPerc.LostFocusColor = System.Drawing.Color.FromArgb(CType(CType(220, Byte), Integer), CType(CType(240, Byte), Integer), CType(CType(255, Byte), Integer))
        Me.xtbScripPerc.MaintainState = True
        Me.xtbScripPerc.MustFillColor = System.Drawing.Color.FromArgb(CType(CType(191, Byte), Integer), CType(CType(227, Byte), Integer), CType(CType(247, Byte), Integer))
        Me.xtbScripPerc.Name = "xtbScripPerc"
        Me.xtbScripPerc.Persist = False
        Me.xtbScripPerc.RangeMax = 0R
        Me.xtbScripPerc.RangeMin = 0R
        Me.xtbScripPerc.Required = True
        Me.xtbScripPerc.SaveData = True
        Me.xtbScripPerc.Size = New System.Drawing.Size(29, 20)
        Me.xtbScripPerc.TabIndex = 165
        Me.xtbScripPerc.TabOnReturnKey = True
        Me.xtbScripPerc.TextAlign = System.Windows.Forms.HorizontalAlignment.Right
        Me.xtbScripPerc.ValidData = False
        Me.xtbScripPerc.ValidKeys = ""
        Me.xtbScripPerc.ValidKeysData = Nothing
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
        Me.Label18.Visible = False
        '
        'dtpFrom
        '
        Me.dtpFrom.CustomFormat = "dd-MMM-yyyy"
        Me.dtpFrom.Format = System.Windows.Forms.DateTimePickerFormat.Custom
        Me.dtpFrom.Location = New System.Drawing.Point(480, 3)
        Me.dtpFrom.Name = "dtpFrom"
        Me.dtpFrom.Size = New System.Drawing.Size(93, 20)
        Me.dtpFrom.TabIndex = 166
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
        Me.Label16.Visible = False
        '
        'Label12
        '
        Me.Label12.AutoSize = True
        Me.Label12.Font = New System.Drawing.Font("Microsoft Sans Serif", 15.0!, CType((System.Drawing.FontStyle.Bold Or System.Drawing.FontStyle.Italic), System.Drawing.FontStyle), System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Label12.ForeColor = System.Drawing.Color.MediumTurquoise
        Me.Label12.Location = New System.Drawing.Point(403, 11)
        Me.Label12.Name = "Label12"
        Me.Label12.Size = New System.Drawing.Size(159, 25)
        Me.Label12.TabIndex = 95
        Me.Label12.Text = "Total TurnOver"
        Me.Label12.Visible = False
        '
        'lblScripPer
        '
        Me.lblScripPer.AutoSize = True
        Me.lblScripPer.Font = New System.Drawing.Font("Microsoft Sans Serif", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.lblScripPer.ForeColor = System.Drawing.Color.Red
        Me.lblScripPer.Location = New System.Drawing.Point(860, 73)
        Me.lblScripPer.Name = "lblScripPer"
        Me.lblScripPer.Size = New System.Drawing.Size(45, 13)
        Me.lblScripPer.TabIndex = 96
        Me.lblScripPer.Text = "Label13"
        '
        'lblRangeTo
        '
        Me.lblRangeTo.AutoSize = True
        Me.lblRangeTo.Font = New System.Drawing.Font("Microsoft Sans Serif", 8.25!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.lblRangeTo.ForeColor = System.Drawing.Color.PaleGoldenrod
        Me.lblRangeTo.Location = New System.Drawing.Point(656, 160)
        Me.lblRangeTo.Name = "lblRangeTo"
        Me.lblRangeTo.Size = New System.Drawing.Size(0, 13)
        Me.lblRangeTo.TabIndex = 102
        '
        'lblRangeFrom
        '
        Me.lblRangeFrom.AutoSize = True
        Me.lblRangeFrom.Font = New System.Drawing.Font("Microsoft Sans Serif", 8.25!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.lblRangeFrom.ForeColor = System.Drawing.Color.PaleGoldenrod
        Me.lblRangeFrom.Location = New System.Drawing.Point(584, 160)
        Me.lblRangeFrom.Name = "lblRangeFrom"
        Me.lblRangeFrom.Size = New System.Drawing.Size(0, 13)
        Me.lblRangeFrom.TabIndex = 100
        '
        'lblTo
        '
        Me.lblTo.AutoSize = True
        Me.lblTo.Font = New System.Drawing.Font("Microsoft Sans Serif", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.lblTo.ForeColor = System.Drawing.SystemColors.ActiveCaptionText
        Me.lblTo.Location = New System.Drawing.Point(937, 182)
        Me.lblTo.Name = "lblTo"
        Me.lblTo.Size = New System.Drawing.Size(20, 13)
        Me.lblTo.TabIndex = 98
        Me.lblTo.Text = "To"
        '
        'Label8
        '
        Me.Label8.AutoSize = True
        Me.Label8.ForeColor = System.Drawing.Color.LawnGreen
        Me.Label8.Location = New System.Drawing.Point(660, 72)
        Me.Label8.Name = "Label8"
        Me.Label8.Size = New System.Drawing.Size(197, 13)
        Me.Label8.TabIndex = 141
        Me.Label8.Text = "Scrip Movement Observation more than "
        '
        'Label10
        '
        Me.Label10.AutoSize = True
        Me.Label10.ForeColor = System.Drawing.Color.LawnGreen
        Me.Label10.Location = New System.Drawing.Point(8, 291)
        Me.Label10.Name = "Label10"
        Me.Label10.Size = New System.Drawing.Size(266, 13)
        Me.Label10.TabIndex = 147
        Me.Label10.Text = "Client Participation In Technical and Fundamental Calls"
        '
        'PerfAnaLysis
        '
        Me.PerfAnaLysis.BackColor = System.Drawing.Color.FromArgb(CType(CType(64, Byte), Integer), CType(CType(64, Byte), Integer), CType(CType(64, Byte), Integer))
        Me.PerfAnaLysis.BorderStyle = C1.Win.C1FlexGrid.Util.BaseControls.BorderStyleEnum.None
        Me.PerfAnaLysis.ColumnInfo = "7,0,0,0,0,90,Columns:"
        Me.PerfAnaLysis.ExtendLastCol = True
        Me.PerfAnaLysis.Location = New System.Drawing.Point(13, 500)
        Me.PerfAnaLysis.Name = "PerfAnaLysis"
        Me.PerfAnaLysis.Rows.Count = 5
        Me.PerfAnaLysis.Rows.DefaultSize = 18
        Me.PerfAnaLysis.ScrollBars = System.Windows.Forms.ScrollBars.None
        Me.PerfAnaLysis.Size = New System.Drawing.Size(508, 66)
        Me.PerfAnaLysis.Styles = New C1.Win.C1FlexGrid.CellStyleCollection(resources.GetString("PerfAnaLysis.Styles"))
        Me.PerfAnaLysis.TabIndex = 152
        '
        'MIS
        '
        Me.MIS.BackColor = System.Drawing.Color.FromArgb(CType(CType(64, Byte), Integer), CType(CType(64, Byte), Integer), CType(CType(64, Byte), Integer))
        Me.MIS.BorderStyle = C1.Win.C1FlexGrid.Util.BaseControls.BorderStyleEnum.None
        Me.MIS.ColumnInfo = "5,0,0,0,0,90,Columns:"
        Me.MIS.ExtendLastCol = True
        Me.MIS.Location = New System.Drawing.Point(11, 200)
        Me.MIS.Name = "MIS"
        Me.MIS.Rows.Count = 5
        Me.MIS.Rows.DefaultSize = 18
        Me.MIS.ScrollBars = System.Windows.Forms.ScrollBars.None
        Me.MIS.Size = New System.Drawing.Size(510, 88)
        Me.MIS.Styles = New C1.Win.C1FlexGrid.CellStyleCollection(resources.GetString("MIS.Styles"))
        Me.MIS.TabIndex = 155
        '
        'SegWisePerf
        '
        Me.SegWisePerf.BackColor = System.Drawing.Color.FromArgb(CType(CType(64, Byte), Integer), CType(CType(64, Byte), Integer), CType(CType(64, Byte), Integer))
        Me.SegWisePerf.BorderStyle = C1.Win.C1FlexGrid.Util.BaseControls.BorderStyleEnum.None
        Me.SegWisePerf.ColumnInfo = "5,0,0,0,0,90,Columns:"
        Me.SegWisePerf.ExtendLastCol = True
        Me.SegWisePerf.Location = New System.Drawing.Point(224, 586)
        Me.SegWisePerf.Name = "SegWisePerf"
        Me.SegWisePerf.Rows.Count = 5
        Me.SegWisePerf.Rows.DefaultSize = 18
        Me.SegWisePerf.ScrollBars = System.Windows.Forms.ScrollBars.None
        Me.SegWisePerf.Size = New System.Drawing.Size(512, 67)
        Me.SegWisePerf.Styles = New C1.Win.C1FlexGrid.CellStyleCollection(resources.GetString("SegWisePerf.Styles"))
        Me.SegWisePerf.TabIndex = 156
        '
        'BranchSummGrid1
        '
        Me.BranchSummGrid1.ColumnInfo = "10,1,0,0,0,85,Columns:"
        Me.BranchSummGrid1.Location = New System.Drawing.Point(0, 0)
        Me.BranchSummGrid1.Name = "BranchSummGrid1"
        Me.BranchSummGrid1.Rows.DefaultSize = 17
        Me.BranchSummGrid1.Size = New System.Drawing.Size(0, 0)
        Me.BranchSummGrid1.Styles = New C1.Win.C1FlexGrid.CellStyleCollection(resources.GetString("BranchSummGrid1.Styles"))
        Me.BranchSummGrid1.TabIndex = 0
        '
        'Label3
        '
        Me.Label3.AutoSize = True
        Me.Label3.ForeColor = System.Drawing.Color.LawnGreen
        Me.Label3.Location = New System.Drawing.Point(9, 485)
        Me.Label3.Name = "Label3"
        Me.Label3.Size = New System.Drawing.Size(142, 13)
        Me.Label3.TabIndex = 158
        Me.Label3.Text = "Dealer Performance Analysis"
        '
        'Label7
        '
        Me.Label7.AutoSize = True
        Me.Label7.ForeColor = System.Drawing.Color.LawnGreen
        Me.Label7.Location = New System.Drawing.Point(223, 570)
        Me.Label7.Name = "Label7"
        Me.Label7.Size = New System.Drawing.Size(139, 13)
        Me.Label7.TabIndex = 160
        Me.Label7.Text = "Segment wise Performance "
        '
        'Label11
        '
        Me.Label11.AutoSize = True
        Me.Label11.ForeColor = System.Drawing.Color.LawnGreen
        Me.Label11.Location = New System.Drawing.Point(12, 180)
        Me.Label11.Name = "Label11"
        Me.Label11.Size = New System.Drawing.Size(114, 13)
        Me.Label11.TabIndex = 162
        Me.Label11.Text = "MIS for the period from"
        '
        'Label20
        '
        Me.Label20.AutoSize = True
        Me.Label20.ForeColor = System.Drawing.Color.LawnGreen
        Me.Label20.Location = New System.Drawing.Point(525, 182)
        Me.Label20.Name = "Label20"
        Me.Label20.Size = New System.Drawing.Size(351, 13)
        Me.Label20.TabIndex = 163
        Me.Label20.Text = "Turnover Report on Technical and Fundamental Calls  for the period from"
        '
        'BranchSummGrid
        '
        Me.BranchSummGrid.BackColor = System.Drawing.Color.FromArgb(CType(CType(64, Byte), Integer), CType(CType(64, Byte), Integer), CType(CType(64, Byte), Integer))
        Me.BranchSummGrid.BorderStyle = C1.Win.C1FlexGrid.Util.BaseControls.BorderStyleEnum.None
        Me.BranchSummGrid.ColumnInfo = "5,0,0,0,0,90,Columns:"
        Me.BranchSummGrid.ExtendLastCol = True
        Me.BranchSummGrid.Location = New System.Drawing.Point(11, 308)
        Me.BranchSummGrid.Name = "BranchSummGrid"
        Me.BranchSummGrid.Rows.Count = 5
        Me.BranchSummGrid.Rows.DefaultSize = 18
        Me.BranchSummGrid.ScrollBars = System.Windows.Forms.ScrollBars.None
        Me.BranchSummGrid.Size = New System.Drawing.Size(1005, 90)
        Me.BranchSummGrid.Styles = New C1.Win.C1FlexGrid.CellStyleCollection(resources.GetString("BranchSummGrid.Styles"))
        Me.BranchSummGrid.TabIndex = 164
        '
        'Label1
        '
        Me.Label1.AutoSize = True
        Me.Label1.Font = New System.Drawing.Font("Microsoft Sans Serif", 8.25!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Label1.ForeColor = System.Drawing.Color.PaleGoldenrod
        Me.Label1.Location = New System.Drawing.Point(708, 160)
        Me.Label1.Name = "Label1"
        Me.Label1.Size = New System.Drawing.Size(0, 13)
        Me.Label1.TabIndex = 94
        '
        'lblFrom
        '
        Me.lblFrom.AutoSize = True
        Me.lblFrom.ForeColor = System.Drawing.Color.Red
        Me.lblFrom.Location = New System.Drawing.Point(872, 183)
        Me.lblFrom.Name = "lblFrom"
        Me.lblFrom.Size = New System.Drawing.Size(39, 13)
        Me.lblFrom.TabIndex = 165
        Me.lblFrom.Text = "Label2"
        '
        'lblDateTo
        '
        Me.lblDateTo.AutoSize = True
        Me.lblDateTo.ForeColor = System.Drawing.Color.Red
        Me.lblDateTo.Location = New System.Drawing.Point(962, 183)
        Me.lblDateTo.Name = "lblDateTo"
        Me.lblDateTo.Size = New System.Drawing.Size(39, 13)
        Me.lblDateTo.TabIndex = 165
        Me.lblDateTo.Text = "Label2"
        '
        'lblTurFrom
        '
        Me.lblTurFrom.AutoSize = True
        Me.lblTurFrom.ForeColor = System.Drawing.Color.Red
        Me.lblTurFrom.Location = New System.Drawing.Point(133, 181)
        Me.lblTurFrom.Name = "lblTurFrom"
        Me.lblTurFrom.Size = New System.Drawing.Size(39, 13)
        Me.lblTurFrom.TabIndex = 165
        Me.lblTurFrom.Text = "Label2"
        '
        'lblTurTo
        '
        Me.lblTurTo.AutoSize = True
        Me.lblTurTo.ForeColor = System.Drawing.Color.Red
        Me.lblTurTo.Location = New System.Drawing.Point(229, 181)
        Me.lblTurTo.Name = "lblTurTo"
        Me.lblTurTo.Size = New System.Drawing.Size(39, 13)
        Me.lblTurTo.TabIndex = 165
        Me.lblTurTo.Text = "Label2"
        '
        'Label2
        '
        Me.Label2.AutoSize = True
        Me.Label2.Font = New System.Drawing.Font("Microsoft Sans Serif", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Label2.ForeColor = System.Drawing.SystemColors.ActiveCaptionText
        Me.Label2.Location = New System.Drawing.Point(204, 182)
        Me.Label2.Name = "Label2"
        Me.Label2.Size = New System.Drawing.Size(20, 13)
        Me.Label2.TabIndex = 98
        Me.Label2.Text = "To"
        '
        'Label13
        '
        Me.Label13.AutoSize = True
        Me.Label13.Font = New System.Drawing.Font("Microsoft Sans Serif", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Label13.ForeColor = System.Drawing.Color.Red
        Me.Label13.Location = New System.Drawing.Point(883, 73)
        Me.Label13.Name = "Label13"
        Me.Label13.Size = New System.Drawing.Size(15, 13)
        Me.Label13.TabIndex = 96
        Me.Label13.Text = "%"
        '
        'RMPerAnalysis
        '
        Me.RMPerAnalysis.BackColor = System.Drawing.Color.FromArgb(CType(CType(64, Byte), Integer), CType(CType(64, Byte), Integer), CType(CType(64, Byte), Integer))
        Me.RMPerAnalysis.BorderStyle = C1.Win.C1FlexGrid.Util.BaseControls.BorderStyleEnum.None
        Me.RMPerAnalysis.ColumnInfo = "4,0,0,0,0,90,Columns:"
        Me.RMPerAnalysis.ExtendLastCol = True
        Me.RMPerAnalysis.Location = New System.Drawing.Point(172, 417)
        Me.RMPerAnalysis.Name = "RMPerAnalysis"
        Me.RMPerAnalysis.Rows.Count = 5
        Me.RMPerAnalysis.Rows.DefaultSize = 18
        Me.RMPerAnalysis.ScrollBars = System.Windows.Forms.ScrollBars.None
        Me.RMPerAnalysis.Size = New System.Drawing.Size(697, 67)
        Me.RMPerAnalysis.Styles = New C1.Win.C1FlexGrid.CellStyleCollection(resources.GetString("RMPerAnalysis.Styles"))
        Me.RMPerAnalysis.TabIndex = 166
        '
        'Label14
        '
        Me.Label14.AutoSize = True
        Me.Label14.ForeColor = System.Drawing.Color.LawnGreen
        Me.Label14.Location = New System.Drawing.Point(172, 401)
        Me.Label14.Name = "Label14"
        Me.Label14.Size = New System.Drawing.Size(128, 13)
        Me.Label14.TabIndex = 167
        Me.Label14.Text = "RM Performance Analysis"
        '
        'BMPerfAnalysis
        '
        Me.BMPerfAnalysis.BackColor = System.Drawing.Color.FromArgb(CType(CType(64, Byte), Integer), CType(CType(64, Byte), Integer), CType(CType(64, Byte), Integer))
        Me.BMPerfAnalysis.BorderStyle = C1.Win.C1FlexGrid.Util.BaseControls.BorderStyleEnum.None
        Me.BMPerfAnalysis.ColumnInfo = "7,0,0,0,0,90,Columns:"
        Me.BMPerfAnalysis.ExtendLastCol = True
        Me.BMPerfAnalysis.Location = New System.Drawing.Point(533, 500)
        Me.BMPerfAnalysis.Name = "BMPerfAnalysis"
        Me.BMPerfAnalysis.Rows.Count = 5
        Me.BMPerfAnalysis.Rows.DefaultSize = 18
        Me.BMPerfAnalysis.ScrollBars = System.Windows.Forms.ScrollBars.None
        Me.BMPerfAnalysis.Size = New System.Drawing.Size(481, 66)
        Me.BMPerfAnalysis.Styles = New C1.Win.C1FlexGrid.CellStyleCollection(resources.GetString("BMPerfAnalysis.Styles"))
        Me.BMPerfAnalysis.TabIndex = 168
        '
        'Label19
        '
        Me.Label19.AutoSize = True
        Me.Label19.ForeColor = System.Drawing.Color.LawnGreen
        Me.Label19.Location = New System.Drawing.Point(534, 485)
        Me.Label19.Name = "Label19"
        Me.Label19.Size = New System.Drawing.Size(168, 13)
        Me.Label19.TabIndex = 169
        Me.Label19.Text = "Sale Person Performance Analysis"
        '
        'chkOpen
        '
        Me.chkOpen.AutoSize = True
        Me.chkOpen.ForeColor = System.Drawing.Color.Red
        Me.chkOpen.Location = New System.Drawing.Point(306, 290)
        Me.chkOpen.Name = "chkOpen"
        Me.chkOpen.Size = New System.Drawing.Size(52, 17)
        Me.chkOpen.TabIndex = 170
        Me.chkOpen.Text = "Open"
        Me.chkOpen.UseVisualStyleBackColor = True
        '
        'chkClose
        '
        Me.chkClose.AutoSize = True
        Me.chkClose.ForeColor = System.Drawing.Color.Red
        Me.chkClose.Location = New System.Drawing.Point(364, 290)
        Me.chkClose.Name = "chkClose"
        Me.chkClose.Size = New System.Drawing.Size(52, 17)
        Me.chkClose.TabIndex = 171
        Me.chkClose.Text = "Close"
        Me.chkClose.UseVisualStyleBackColor = True
        '
        'chktoday
        '
        Me.chktoday.AutoSize = True
        Me.chktoday.ForeColor = System.Drawing.Color.Red
        Me.chktoday.Location = New System.Drawing.Point(480, 291)
        Me.chktoday.Name = "chktoday"
        Me.chktoday.Size = New System.Drawing.Size(56, 17)
        Me.chktoday.TabIndex = 172
        Me.chktoday.Text = "Today"
        Me.chktoday.UseVisualStyleBackColor = True
        '
        'Splitter1
        '
        Me.Splitter1.Cursor = System.Windows.Forms.Cursors.Default
        Me.Splitter1.Dock = System.Windows.Forms.DockStyle.Bottom
        Me.Splitter1.Location = New System.Drawing.Point(0, 689)
        Me.Splitter1.Name = "Splitter1"
        Me.Splitter1.Size = New System.Drawing.Size(1027, 63)
        Me.Splitter1.TabIndex = 173
        Me.Splitter1.TabStop = False
        '
        'TabCtrlDashBoard
        '
        Me.TabCtrlDashBoard.Alignment = System.Windows.Forms.TabAlignment.Bottom
        Me.TabCtrlDashBoard.Controls.Add(Me.TabWebLink)
        Me.TabCtrlDashBoard.Controls.Add(Me.TabCommentry)
        Me.TabCtrlDashBoard.Location = New System.Drawing.Point(0, 751)
        Me.TabCtrlDashBoard.Name = "TabCtrlDashBoard"
        Me.TabCtrlDashBoard.SelectedIndex = 0
        Me.TabCtrlDashBoard.Size = New System.Drawing.Size(1027, 51)
        Me.TabCtrlDashBoard.TabIndex = 174
        '
        'TabWebLink
        '
        Me.TabWebLink.Controls.Add(Me.PanelWebLink)
        Me.TabWebLink.Location = New System.Drawing.Point(4, 4)
        Me.TabWebLink.Name = "TabWebLink"
        Me.TabWebLink.Padding = New System.Windows.Forms.Padding(3)
        Me.TabWebLink.Size = New System.Drawing.Size(1019, 25)
        Me.TabWebLink.TabIndex = 0
        Me.TabWebLink.Text = "Web Link"
        Me.TabWebLink.UseVisualStyleBackColor = True
        '
        'PanelWebLink
        '
        Me.PanelWebLink.Controls.Add(Me.WBWebLink)
        Me.PanelWebLink.Location = New System.Drawing.Point(3, 3)
        Me.PanelWebLink.Name = "PanelWebLink"
        Me.PanelWebLink.Size = New System.Drawing.Size(1013, 27)
        Me.PanelWebLink.TabIndex = 0
        '
        'WBWebLink
        '
        Me.WBWebLink.Dock = System.Windows.Forms.DockStyle.Fill
        Me.WBWebLink.Location = New System.Drawing.Point(0, 0)
        Me.WBWebLink.MinimumSize = New System.Drawing.Size(20, 20)
        Me.WBWebLink.Name = "WBWebLink"
        Me.WBWebLink.Size = New System.Drawing.Size(1013, 27)
        Me.WBWebLink.TabIndex = 0
        '
        'TabCommentry
        '
        Me.TabCommentry.Location = New System.Drawing.Point(4, 4)
        Me.TabCommentry.Name = "TabCommentry"
        Me.TabCommentry.Padding = New System.Windows.Forms.Padding(3)
        Me.TabCommentry.Size = New System.Drawing.Size(1019, 25)
        Me.TabCommentry.TabIndex = 1
        Me.TabCommentry.Text = "Commentry"
        Me.TabCommentry.UseVisualStyleBackColor = True
        '
        'Commentary
        '
        Me.Commentary.BackColor = System.Drawing.Color.FromArgb(CType(CType(64, Byte), Integer), CType(CType(64, Byte), Integer), CType(CType(64, Byte), Integer))
        Me.Commentary.BorderStyle = C1.Win.C1FlexGrid.Util.BaseControls.BorderStyleEnum.None
        Me.Commentary.ColumnInfo = "5,0,0,0,0,90,Columns:"
        Me.Commentary.ExtendLastCol = True
        Me.Commentary.Location = New System.Drawing.Point(207, 676)
        Me.Commentary.Name = "Commentary"
        Me.Commentary.Rows.Count = 5
        Me.Commentary.Rows.DefaultSize = 18
        Me.Commentary.ScrollBars = System.Windows.Forms.ScrollBars.None
        Me.Commentary.Size = New System.Drawing.Size(813, 69)
        Me.Commentary.Styles = New C1.Win.C1FlexGrid.CellStyleCollection(resources.GetString("Commentary.Styles"))
        Me.Commentary.TabIndex = 176
        '
        'WebLink
        '
        Me.WebLink.BackColor = System.Drawing.Color.FromArgb(CType(CType(64, Byte), Integer), CType(CType(64, Byte), Integer), CType(CType(64, Byte), Integer))
        Me.WebLink.BorderStyle = C1.Win.C1FlexGrid.Util.BaseControls.BorderStyleEnum.None
        Me.WebLink.ColumnInfo = "5,0,0,0,0,90,Columns:"
        Me.WebLink.ExtendLastCol = True
        Me.WebLink.Location = New System.Drawing.Point(13, 676)
        Me.WebLink.Name = "WebLink"
        Me.WebLink.Rows.Count = 5
        Me.WebLink.Rows.DefaultSize = 18
        Me.WebLink.ScrollBars = System.Windows.Forms.ScrollBars.None
        Me.WebLink.Size = New System.Drawing.Size(181, 69)
        Me.WebLink.Styles = New C1.Win.C1FlexGrid.CellStyleCollection(resources.GetString("WebLink.Styles"))
        Me.WebLink.TabIndex = 177
        '
        'Label4
        '
        Me.Label4.AutoSize = True
        Me.Label4.ForeColor = System.Drawing.Color.LawnGreen
        Me.Label4.Location = New System.Drawing.Point(209, 659)
        Me.Label4.Name = "Label4"
        Me.Label4.Size = New System.Drawing.Size(65, 13)
        Me.Label4.TabIndex = 178
        Me.Label4.Text = "Commentary"
        '
        'Label9
        '
        Me.Label9.AutoSize = True
        Me.Label9.ForeColor = System.Drawing.Color.LawnGreen
        Me.Label9.Location = New System.Drawing.Point(13, 658)
        Me.Label9.Name = "Label9"
        Me.Label9.Size = New System.Drawing.Size(53, 13)
        Me.Label9.TabIndex = 179
        Me.Label9.Text = "Web Link"
        '
        'cmnuRefreshAll
        '
        Me.cmnuRefreshAll.Name = "cmnuRefreshAll"
        Me.cmnuRefreshAll.Size = New System.Drawing.Size(236, 22)
        Me.cmnuRefreshAll.Text = "RefreshAll"
        '
        'cmnuCombinedScripWiseCashQty
        '
        Me.cmnuCombinedScripWiseCashQty.Name = "cmnuCombinedScripWiseCashQty"
        Me.cmnuCombinedScripWiseCashQty.Size = New System.Drawing.Size(236, 22)
        Me.cmnuCombinedScripWiseCashQty.Text = "Combined Scrip wise Cash Qty"
        Me.cmnuCombinedScripWiseCashQty.Visible = False
        '
        'cmuClientPosnDetails
        '
        Me.cmuClientPosnDetails.Name = "cmuClientPosnDetails"
        Me.cmuClientPosnDetails.Size = New System.Drawing.Size(236, 22)
        Me.cmuClientPosnDetails.Text = "Client Position Details"
        Me.cmuClientPosnDetails.Visible = False
        '
        'cmnuRefresh
        '
        Me.cmnuRefresh.Items.AddRange(New System.Windows.Forms.ToolStripItem() {Me.cmnuRefreshAll, Me.cmnuCombinedScripWiseCashQty, Me.cmuClientPosnDetails, Me.cmnuClientTradesDetails})
        Me.cmnuRefresh.Name = "cmnuRefresh"
        Me.cmnuRefresh.Size = New System.Drawing.Size(237, 92)
        '
        'cmnuClientTradesDetails
        '
        Me.cmnuClientTradesDetails.Name = "cmnuClientTradesDetails"
        Me.cmnuClientTradesDetails.Size = New System.Drawing.Size(236, 22)
        Me.cmnuClientTradesDetails.Text = "Traded Clients Details"
        '
        'frmRMDashBoardNew
        '
        Me.AutoScaleDimensions = New System.Drawing.SizeF(6.0!, 13.0!)
        Me.AutoScaleMode = System.Windows.Forms.AutoScaleMode.Font
        Me.BackColor = System.Drawing.Color.FromArgb(CType(CType(64, Byte), Integer), CType(CType(64, Byte), Integer), CType(CType(64, Byte), Integer))
        Me.ClientSize = New System.Drawing.Size(1027, 752)
        Me.Controls.Add(Me.Label9)
        Me.Controls.Add(Me.WebLink)
        Me.Controls.Add(Me.Label4)
        Me.Controls.Add(Me.TabCtrlDashBoard)
        Me.Controls.Add(Me.Commentary)
        Me.Controls.Add(Me.Splitter1)
        Me.Controls.Add(Me.chktoday)
        Me.Controls.Add(Me.chkOpen)
        Me.Controls.Add(Me.Label19)
        Me.Controls.Add(Me.Label14)
        Me.Controls.Add(Me.chkClose)
        Me.Controls.Add(Me.BMPerfAnalysis)
        Me.Controls.Add(Me.lblRangeTo)
        Me.Controls.Add(Me.BranchSummGrid)
        Me.Controls.Add(Me.RMPerAnalysis)
        Me.Controls.Add(Me.Label13)
        Me.Controls.Add(Me.lblDateTo)
        Me.Controls.Add(Me.Panel2)
        Me.Controls.Add(Me.lblFrom)
        Me.Controls.Add(Me.lblTurTo)
        Me.Controls.Add(Me.lblScripPer)
        Me.Controls.Add(Me.lblTurFrom)
        Me.Controls.Add(Me.lblRangeFrom)
        Me.Controls.Add(Me.Label3)
        Me.Controls.Add(Me.RangeFrom)
        Me.Controls.Add(Me.Label7)
        Me.Controls.Add(Me.Label20)
        Me.Controls.Add(Me.Label1)
        Me.Controls.Add(Me.Panel1)
        Me.Controls.Add(Me.lblTo)
        Me.Controls.Add(Me.Label10)
        Me.Controls.Add(Me.SegWisePerf)
        Me.Controls.Add(Me.MIS)
        Me.Controls.Add(Me.c1fgTO)
        Me.Controls.Add(Me.PerfAnaLysis)
        Me.Controls.Add(Me.Label2)
        Me.Controls.Add(Me.Label8)
        Me.Controls.Add(Me.Label11)
        Me.Controls.Add(Me.Turnover)
        Me.Controls.Add(Me.HoldinPosnGrid)
        Me.ForeColor = System.Drawing.SystemColors.ControlText
        Me.FormBorderStyle = System.Windows.Forms.FormBorderStyle.FixedDialog
        Me.MaximizeBox = False
        Me.Name = "frmRMDashBoardNew"
        Me.Text = "BP DashBoard"
        CType(Me.c1fgTO, System.ComponentModel.ISupportInitialize).EndInit()
        Me.Panel1.ResumeLayout(False)
        Me.Panel1.PerformLayout()
        CType(Me.HoldinPosnGrid, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.Turnover, System.ComponentModel.ISupportInitialize).EndInit()
        Me.Panel2.ResumeLayout(False)
        Me.Panel2.PerformLayout()
        CType(Me.PerfAnaLysis, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.MIS, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.SegWisePerf, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.BranchSummGrid1, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.BranchSummGrid, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.RMPerAnalysis, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.BMPerfAnalysis, System.ComponentModel.ISupportInitialize).EndInit()
        Me.TabCtrlDashBoard.ResumeLayout(False)
        Me.TabWebLink.ResumeLayout(False)
        Me.PanelWebLink.ResumeLayout(False)
        CType(Me.Commentary, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.WebLink, System.ComponentModel.ISupportInitialize).EndInit()
        Me.cmnuRefresh.ResumeLayout(False)
        Me.ResumeLayout(False)
        Me.PerformLayout()
    End Sub
End Class
End Namespace
