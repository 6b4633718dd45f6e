Namespace xHawkEyeClient
Partial Class frmCombinedClPosition
    Inherits System.Windows.Forms.Form

    'NOTE: The following procedure is required by the Windows Form Designer
    'It can be modified using the Windows Form Designer.  
    'Do not modify it using the code editor.
    <System.Diagnostics.DebuggerStepThrough()> _
    Private Sub InitializeComponent()
        Me.components = New System.ComponentModel.Container()
        Dim resources As System.ComponentModel.ComponentResourceManager = New System.ComponentModel.ComponentResourceManager(GetType(frmCombinedClPosition))
        Me.xtbClientCode = New xtb.xtb(Me.components)
        Me.lblClientCode = New System.Windows.Forms.Label()
        Me.c1fgUpperGrid = New C1.Win.C1FlexGrid.C1FlexGrid()
        Me.c1fgLowerGrid = New C1.Win.C1FlexGrid.C1FlexGrid()
        Me.btnRetrieve = New System.Windows.Forms.Button()
        Me.chkUpperGrid = New System.Windows.Forms.CheckBox()
        Me.spltrCombinedClPosn = New System.Windows.Forms.SplitContainer()
        Me.pnlCommodity = New System.Windows.Forms.Panel()
        Me.radboth = New System.Windows.Forms.RadioButton()
        Me.radNonAgri = New System.Windows.Forms.RadioButton()
        Me.radAgri = New System.Windows.Forms.RadioButton()
        Me.cmbFilter1 = New System.Windows.Forms.ComboBox()
        Me.cmnuCombinedClPosn = New System.Windows.Forms.ContextMenuStrip(Me.components)
        Me.cmnuRefresh = New System.Windows.Forms.ToolStripMenuItem()
        Me.cmnuGridSettings = New System.Windows.Forms.ToolStripMenuItem()
        Me.cmnuHideCols = New System.Windows.Forms.ToolStripMenuItem()
        Me.cmnuUnhideCols = New System.Windows.Forms.ToolStripMenuItem()
        Me.cmnuSaveAs = New System.Windows.Forms.ToolStripMenuItem()
        Me.cmnuExcel = New System.Windows.Forms.ToolStripMenuItem()
        Me.cmnuCSV = New System.Windows.Forms.ToolStripMenuItem()
        Me.cmnuVerticleView = New System.Windows.Forms.ToolStripMenuItem()
        Me.tlpSeparator = New System.Windows.Forms.ToolStripSeparator()
        Me.cmnuCLPosnWithBOD = New System.Windows.Forms.ToolStripMenuItem()
        Me.cmnuCLPosnCash = New System.Windows.Forms.ToolStripMenuItem()
        Me.cmnuCLPosnFNO = New System.Windows.Forms.ToolStripMenuItem()
        Me.cmnuCLIntCombined = New System.Windows.Forms.ToolStripMenuItem()
        Me.cmnuCLPosnIntCash = New System.Windows.Forms.ToolStripMenuItem()
        Me.cmnuIntCashSegWisePosn = New System.Windows.Forms.ToolStripMenuItem()
        Me.cmnuCLPosnIntFNO = New System.Windows.Forms.ToolStripMenuItem()
        Me.cmnuClientLedBalHistory = New System.Windows.Forms.ToolStripMenuItem()
        Me.cmnuDealerWiseClientIntradayCash = New System.Windows.Forms.ToolStripMenuItem()
        Me.cmnuDealerWiseClientIntradayFNO = New System.Windows.Forms.ToolStripMenuItem()
        Me.cmnuDealerWiseClientIntradayCombined = New System.Windows.Forms.ToolStripMenuItem()
        Me.cmnuArbitrageReport5 = New System.Windows.Forms.ToolStripMenuItem()
        Me.cmnuMCXClPosnBOD = New System.Windows.Forms.ToolStripMenuItem()
        Me.cmnuNCDEXClPosnBOD = New System.Windows.Forms.ToolStripMenuItem()
        Me.cmnuNSECurrClPosnBOD = New System.Windows.Forms.ToolStripMenuItem()
        Me.cmnuMCXCurrClPosnBOD = New System.Windows.Forms.ToolStripMenuItem()
        Me.cmnuScripWiseNcurrQty = New System.Windows.Forms.ToolStripMenuItem()
        Me.cmnuMCXClWiseTrades = New System.Windows.Forms.ToolStripMenuItem()
        Me.cmnuNCDEXClWiseTrades = New System.Windows.Forms.ToolStripMenuItem()
        Me.cmnuCUclWiseNSECurrTrades = New System.Windows.Forms.ToolStripMenuItem()
        Me.cmnuCUMCXCurrencyClWiseTrades = New System.Windows.Forms.ToolStripMenuItem()
        Me.cmnuClientRemarks = New System.Windows.Forms.ToolStripMenuItem()
        Me.cmnuFundUtilization = New System.Windows.Forms.ToolStripMenuItem()
        Me.cmnuMCXBRwiseCLPosnBOd = New System.Windows.Forms.ToolStripMenuItem()
        Me.cmnuCombinedReportII = New System.Windows.Forms.ToolStripMenuItem()
        Me.lbltemp = New System.Windows.Forms.Label()
        Me.chkLowerGrid = New System.Windows.Forms.CheckBox()
        Me.pnlSelGrid = New System.Windows.Forms.Panel()
        Me.radALL = New System.Windows.Forms.RadioButton()
        Me.radNSEAll = New System.Windows.Forms.RadioButton()
        Me.radNSE = New System.Windows.Forms.RadioButton()
        Me.radBSEAll = New System.Windows.Forms.RadioButton()
        Me.radBSE = New System.Windows.Forms.RadioButton()
        Me.cmbGrpName = New System.Windows.Forms.ComboBox()
        Me.lblFilter1 = New System.Windows.Forms.Label()
        Me.chkShowAll = New System.Windows.Forms.CheckBox()
        Me.chkFilter = New System.Windows.Forms.CheckBox()
        Me.cmnuMCXCurrencyClWiseTrades = New System.Windows.Forms.ToolStripMenuItem()
        Me.radIntraDay = New System.Windows.Forms.RadioButton()
        Me.chkCash = New System.Windows.Forms.CheckBox()
        Me.chkFNO = New System.Windows.Forms.CheckBox()
        Me.Xtb1 = New xtb.xtb(Me.components)
        Me.Xtb2 = New xtb.xtb(Me.components)
        Me.PictrBoxGrefresh = New System.Windows.Forms.PictureBox()
        Me.PictrBoxRefresh = New System.Windows.Forms.PictureBox()
        Me.chbZero = New System.Windows.Forms.CheckBox()
        Me.lblHaircut = New System.Windows.Forms.Label()
        Me.btnArbitragePriviNexFile = New System.Windows.Forms.Button()
        CType(Me.c1fgUpperGrid, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.c1fgLowerGrid, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.spltrCombinedClPosn, System.ComponentModel.ISupportInitialize).BeginInit()
        Me.spltrCombinedClPosn.Panel1.SuspendLayout()
        Me.spltrCombinedClPosn.Panel2.SuspendLayout()
        Me.spltrCombinedClPosn.SuspendLayout()
        Me.pnlCommodity.SuspendLayout()
        Me.cmnuCombinedClPosn.SuspendLayout()
        Me.pnlSelGrid.SuspendLayout()
        CType(Me.PictrBoxGrefresh, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.PictrBoxRefresh, System.ComponentModel.ISupportInitialize).BeginInit()
        Me.SuspendLayout()
        '
        'xtbClientCode
        '
        Me.xtbClientCode.Alignment = 0
        Me.xtbClientCode.AllowDefaultDate = True
        Me.xtbClientCode.AllowNegative = False
        Me.xtbClientCode.AllowSpaces = True
        Me.xtbClientCode.AllowSplChars = False
        Me.xtbClientCode.Appearance = 0
        Me.xtbClientCode.AssocCtl = ""
        Me.xtbClientCode.AutoCorrectDates = True
        Me.xtbClientCode.BackColor = System.Drawing.Color.FromArgb(CType(CType(191, Byte), Integer), CType(CType(227, Byte), Integer), CType(CType(247, Byte), Integer))
        Me.xtbClientCode.BorderStyle1 = 1
        Me.xtbClientCode.CaseType = CType(1, xtb.xtb.eCaseType)
        Me.xtbClientCode.DataType = CType(0, xtb.xtb.eDataType)
        Me.xtbClientCode.DateMask = "dd/mm/yyyy"
        Me.xtbClientCode.DecimalPlaces = 2
        Me.xtbClientCode.DefaultText = ""
        Me.xtbClientCode.DisabledColor = System.Drawing.Color.FromArgb(CType(CType(221, Byte), Integer), CType(CType(221, Byte), Integer), CType(CType(221, Byte), Integer))
        Me.xtbClientCode.Editable = True
        Me.xtbClientCode.FieldName = ""
        Me.xtbClientCode.Font = New System.Drawing.Font("Tahoma", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.xtbClientCode.ForeColor = System.Drawing.Color.Gray
        Me.xtbClientCode.GotFocusColor = System.Drawing.Color.FromArgb(CType(CType(192, Byte), Integer), CType(CType(255, Byte), Integer), CType(CType(255, Byte), Integer))
        Me.xtbClientCode.InlineLabel = ""
        Me.xtbClientCode.Location = New System.Drawing.Point(88, 8)
        Me.xtbClientCode.LockedColor = System.Drawing.Color.FromArgb(CType(CType(190, Byte), Integer), CType(CType(222, Byte), Integer), CType(CType(223, Byte), Integer))
        Me.xtbClientCode.LockedForeColor = System.Drawing.Color.FromArgb(CType(CType(0, Byte), Integer), CType(CType(0, Byte), Integer), CType(CType(255, Byte), Integer))
        Me.xtbClientCode.LostFocusColor = System.Drawing.Color.FromArgb(CType(CType(220, Byte), Integer), CType(CType(240, Byte), Integer), CType(CType(255, Byte), Integer))
        Me.xtbClientCode.MaintainState = True
        Me.xtbClientCode.MustFillColor = System.Drawing.Color.FromArgb(CType(CType(191, Byte), Integer), CType(CType(227, Byte), Integer), CType(CType(247, Byte), Integer))
        Me.xtbClientCode.Name = "xtbClientCode"
        Me.xtbClientCode.Persist = False
        Me.xtbClientCode.RangeMax = 0.0R
        Me.xtbClientCode.RangeMin = 0.0R
        Me.xtbClientCode.Required = False
        Me.xtbClientCode.SaveData = True
        Me.xtbClientCode.Size = New System.Drawing.Size(100, 21)
        Me.xtbClientCode.TabIndex = 1
        Me.xtbClientCode.TabOnReturnKey = True
        Me.xtbClientCode.ValidData = True
        Me.xtbClientCode.ValidKeys = ""
        Me.xtbClientCode.ValidKeysData = Nothing
        Me.xtbClientCode.Visible = False
        '
        'lblClientCode
        '
        Me.lblClientCode.AutoSize = True
        Me.lblClientCode.Font = New System.Drawing.Font("Tahoma", 8.25!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.lblClientCode.Location = New System.Drawing.Point(12, 10)
        Me.lblClientCode.Name = "lblClientCode"
        Me.lblClientCode.Size = New System.Drawing.Size(70, 13)
        Me.lblClientCode.TabIndex = 0
        Me.lblClientCode.Text = "Client Code"
        Me.lblClientCode.Visible = False
        '
        'c1fgUpperGrid
        '
        Me.c1fgUpperGrid.AllowEditing = False
        Me.c1fgUpperGrid.Anchor = CType(((System.Windows.Forms.AnchorStyles.Top Or System.Windows.Forms.AnchorStyles.Bottom) _
                    Or System.Windows.Forms.AnchorStyles.Left) _
                    Or System.Windows.Forms.AnchorStyles.Right, System.Windows.Forms.AnchorStyles)
        Me.c1fgUpperGrid.AutoSearch = C1.Win.C1FlexGrid.AutoSearchEnum.FromTop
        Me.c1fgUpperGrid.AutoSearchDelay = 3.0R
        Me.c1fgUpperGrid.BackColor = System.Drawing.SystemColors.Desktop
        Me.c1fgUpperGrid.BorderStyle = C1.Win.C1FlexGrid.Util.BaseControls.BorderStyleEnum.FixedSingle
        Me.c1fgUpperGrid.ColumnInfo = "10,0,0,0,0,90,Columns:"
        Me.c1fgUpperGrid.Font = New System.Drawing.Font("Tahoma", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.c1fgUpperGrid.ForeColor = System.Drawing.SystemColors.Window
        Me.c1fgUpperGrid.HighLight = C1.Win.C1FlexGrid.HighLightEnum.WithFocus
        Me.c1fgUpperGrid.Location = New System.Drawing.Point(0, -1)
        Me.c1fgUpperGrid.Name = "c1fgUpperGrid"
        Me.c1fgUpperGrid.Rows.Count = 2
        Me.c1fgUpperGrid.Rows.DefaultSize = 18
        Me.c1fgUpperGrid.Size = New System.Drawing.Size(969, 271)
        Me.c1fgUpperGrid.Styles = New C1.Win.C1FlexGrid.CellStyleCollection(resources.GetString("c1fgUpperGrid.Styles"))
        Me.c1fgUpperGrid.TabIndex = 0
        Me.c1fgUpperGrid.TabStop = False
        '
        'c1fgLowerGrid
        '
        Me.c1fgLowerGrid.AllowEditing = False
        Me.c1fgLowerGrid.Anchor = CType(((System.Windows.Forms.AnchorStyles.Top Or System.Windows.Forms.AnchorStyles.Bottom) _
                    Or System.Windows.Forms.AnchorStyles.Left) _
                    Or System.Windows.Forms.AnchorStyles.Right, System.Windows.Forms.AnchorStyles)
        Me.c1fgLowerGrid.AutoSearch = C1.Win.C1FlexGrid.AutoSearchEnum.FromTop
        Me.c1fgLowerGrid.AutoSearchDelay = 3.0R
        Me.c1fgLowerGrid.BackColor = System.Drawing.SystemColors.Desktop
        Me.c1fgLowerGrid.BorderStyle = C1.Win.C1FlexGrid.Util.BaseControls.BorderStyleEnum.FixedSingle
        Me.c1fgLowerGrid.ColumnInfo = "10,0,0,0,0,90,Columns:"
        Me.c1fgLowerGrid.Font = New System.Drawing.Font("Tahoma", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.c1fgLowerGrid.ForeColor = System.Drawing.SystemColors.Window
        Me.c1fgLowerGrid.HighLight = C1.Win.C1FlexGrid.HighLightEnum.WithFocus
        Me.c1fgLowerGrid.Location = New System.Drawing.Point(0, 0)
        Me.c1fgLowerGrid.Name = "c1fgLowerGrid"
        Me.c1fgLowerGrid.Rows.Count = 2
        Me.c1fgLowerGrid.Rows.DefaultSize = 18
        Me.c1fgLowerGrid.Size = New System.Drawing.Size(969, 276)
        Me.c1fgLowerGrid.Styles = New C1.Win.C1FlexGrid.CellStyleCollection(resources.GetString("c1fgLowerGrid.Styles"))
        Me.c1fgLowerGrid.TabIndex = 0
        Me.c1fgLowerGrid.TabStop = False
        '
        'btnRetrieve
        '
        Me.btnRetrieve.Location = New System.Drawing.Point(194, 8)
        Me.btnRetrieve.Name = "btnRetrieve"
        Me.btnRetrieve.Size = New System.Drawing.Size(75, 23)
        Me.btnRetrieve.TabIndex = 2
        Me.btnRetrieve.Text = "Retrieve"
        Me.btnRetrieve.UseVisualStyleBackColor = True
        Me.btnRetrieve.Visible = False
        '
        'chkUpperGrid
        '
        Me.chkUpperGrid.AutoSize = True
        Me.chkUpperGrid.Font = New System.Drawing.Font("Tahoma", 8.25!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.chkUpperGrid.Location = New System.Drawing.Point(288, 12)
        Me.chkUpperGrid.Name = "chkUpperGrid"
        Me.chkUpperGrid.Size = New System.Drawing.Size(60, 17)
        Me.chkUpperGrid.TabIndex = 3
        Me.chkUpperGrid.Text = "Upper"
        Me.chkUpperGrid.UseVisualStyleBackColor = True
        Me.chkUpperGrid.Visible = False
        '
        'spltrCombinedClPosn
        '
        Me.spltrCombinedClPosn.Anchor = CType(((System.Windows.Forms.AnchorStyles.Top Or System.Windows.Forms.AnchorStyles.Bottom) _
                    Or System.Windows.Forms.AnchorStyles.Left) _
                    Or System.Windows.Forms.AnchorStyles.Right, System.Windows.Forms.AnchorStyles)
        Me.spltrCombinedClPosn.Location = New System.Drawing.Point(4, 39)
        Me.spltrCombinedClPosn.MinimumSize = New System.Drawing.Size(960, 160)
        Me.spltrCombinedClPosn.Name = "spltrCombinedClPosn"
        Me.spltrCombinedClPosn.Orientation = System.Windows.Forms.Orientation.Horizontal
        '
        'spltrCombinedClPosn.Panel1
        '
        Me.spltrCombinedClPosn.Panel1.Controls.Add(Me.c1fgUpperGrid)
        '
        'spltrCombinedClPosn.Panel2
        '
        Me.spltrCombinedClPosn.Panel2.Controls.Add(Me.c1fgLowerGrid)
        Me.spltrCombinedClPosn.Size = New System.Drawing.Size(969, 550)
        Me.spltrCombinedClPosn.SplitterDistance = 270
        Me.spltrCombinedClPosn.TabIndex = 4
        '
        'pnlCommodity
        '
        Me.pnlCommodity.Controls.Add(Me.radboth)
        Me.pnlCommodity.Controls.Add(Me.radNonAgri)
        Me.pnlCommodity.Controls.Add(Me.radAgri)
        Me.pnlCommodity.Location = New System.Drawing.Point(15, 6)
        Me.pnlCommodity.Name = "pnlCommodity"
        Me.pnlCommodity.Size = New System.Drawing.Size(199, 25)
        Me.pnlCommodity.TabIndex = 7
        Me.pnlCommodity.Visible = False
        '
        'radboth
        '
        Me.radboth.AutoSize = True
        Me.radboth.Location = New System.Drawing.Point(140, 4)
        Me.radboth.Name = "radboth"
        Me.radboth.Size = New System.Drawing.Size(47, 17)
        Me.radboth.TabIndex = 2
        Me.radboth.TabStop = True
        Me.radboth.Text = "Both"
        Me.radboth.UseVisualStyleBackColor = True
        Me.radboth.Visible = False
        '
        'radNonAgri
        '
        Me.radNonAgri.AutoSize = True
        Me.radNonAgri.Location = New System.Drawing.Point(68, 4)
        Me.radNonAgri.Name = "radNonAgri"
        Me.radNonAgri.Size = New System.Drawing.Size(67, 17)
        Me.radNonAgri.TabIndex = 1
        Me.radNonAgri.TabStop = True
        Me.radNonAgri.Text = "Non-Agri"
        Me.radNonAgri.UseVisualStyleBackColor = True
        Me.radNonAgri.Visible = False
        '
        'radAgri
        '
        Me.radAgri.AutoSize = True
        Me.radAgri.Checked = True
        Me.radAgri.Location = New System.Drawing.Point(3, 4)
        Me.radAgri.Name = "radAgri"
        Me.radAgri.Size = New System.Drawing.Size(44, 17)
        Me.radAgri.TabIndex = 0
        Me.radAgri.TabStop = True
        Me.radAgri.Text = "Agri"
        Me.radAgri.UseVisualStyleBackColor = True
        Me.radAgri.Visible = False
        '
        'cmbFilter1
        '
        Me.cmbFilter1.BackColor = System.Drawing.Color.Azure
        Me.cmbFilter1.DropDownStyle = System.Windows.Forms.ComboBoxStyle.DropDownList
        Me.cmbFilter1.FormattingEnabled = True
        Me.cmbFilter1.Location = New System.Drawing.Point(305, 1)
        Me.cmbFilter1.Name = "cmbFilter1"
        Me.cmbFilter1.Size = New System.Drawing.Size(100, 21)
        Me.cmbFilter1.TabIndex = 8
        Me.cmbFilter1.Visible = False
        '
        'cmnuCombinedClPosn
        '
        Me.cmnuCombinedClPosn.Font = New System.Drawing.Font("Tahoma", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.cmnuCombinedClPosn.Items.AddRange(New System.Windows.Forms.ToolStripItem() {Me.cmnuRefresh, Me.cmnuGridSettings, Me.cmnuSaveAs, Me.cmnuVerticleView, Me.tlpSeparator, Me.cmnuCLPosnWithBOD, Me.cmnuCLPosnCash, Me.cmnuCLPosnFNO, Me.cmnuCLIntCombined, Me.cmnuCLPosnIntCash, Me.cmnuIntCashSegWisePosn, Me.cmnuCLPosnIntFNO, Me.cmnuClientLedBalHistory, Me.cmnuDealerWiseClientIntradayCash, Me.cmnuDealerWiseClientIntradayFNO, Me.cmnuDealerWiseClientIntradayCombined, Me.cmnuArbitrageReport5, Me.cmnuMCXClPosnBOD, Me.cmnuNCDEXClPosnBOD, Me.cmnuNSECurrClPosnBOD, Me.cmnuMCXCurrClPosnBOD, Me.cmnuScripWiseNcurrQty, Me.cmnuMCXClWiseTrades, Me.cmnuNCDEXClWiseTrades, Me.cmnuCUclWiseNSECurrTrades, Me.cmnuCUMCXCurrencyClWiseTrades, Me.cmnuClientRemarks, Me.cmnuFundUtilization, Me.cmnuMCXBRwiseCLPosnBOd, Me.cmnuCombinedReportII})
        Me.cmnuCombinedClPosn.Name = "cmnuCombinedClPosn"
        Me.cmnuCombinedClPosn.Size = New System.Drawing.Size(257, 648)
        '
        'cmnuRefresh
        '
        Me.cmnuRefresh.Name = "cmnuRefresh"
        Me.cmnuRefresh.Size = New System.Drawing.Size(256, 22)
        Me.cmnuRefresh.Text = "Refresh"
        '
        'cmnuGridSettings
        '
        Me.cmnuGridSettings.DropDownItems.AddRange(New System.Windows.Forms.ToolStripItem() {Me.cmnuHideCols, Me.cmnuUnhideCols})
        Me.cmnuGridSettings.Name = "cmnuGridSettings"
        Me.cmnuGridSettings.Size = New System.Drawing.Size(256, 22)
        Me.cmnuGridSettings.Text = "Grid Setting"
        '
        'cmnuHideCols
        '
        Me.cmnuHideCols.Name = "cmnuHideCols"
        Me.cmnuHideCols.Size = New System.Drawing.Size(145, 22)
        Me.cmnuHideCols.Text = "Hide Column"
        '
        'cmnuUnhideCols
        '
        Me.cmnuUnhideCols.Name = "cmnuUnhideCols"
        Me.cmnuUnhideCols.Size = New System.Drawing.Size(145, 22)
        Me.cmnuUnhideCols.Text = "Unhide Column"
        '
        'cmnuSaveAs
        '
        Me.cmnuSaveAs.DropDownItems.AddRange(New System.Windows.Forms.ToolStripItem() {Me.cmnuExcel, Me.cmnuCSV})
        Me.cmnuSaveAs.Name = "cmnuSaveAs"
        Me.cmnuSaveAs.Size = New System.Drawing.Size(256, 22)
        Me.cmnuSaveAs.Text = "Save As"
        '
        'cmnuExcel
        '
        Me.cmnuExcel.Name = "cmnuExcel"
        Me.cmnuExcel.Size = New System.Drawing.Size(99, 22)
        Me.cmnuExcel.Text = "Excel"
        '
        'cmnuCSV
        '
        Me.cmnuCSV.Name = "cmnuCSV"
        Me.cmnuCSV.Size = New System.Drawing.Size(99, 22)
        Me.cmnuCSV.Text = "CSV"
        '
        'cmnuVerticleView
        '
        Me.cmnuVerticleView.Name = "cmnuVerticleView"
        Me.cmnuVerticleView.Size = New System.Drawing.Size(256, 22)
        Me.cmnuVerticleView.Text = "Vertical View"
        '
        'tlpSeparator
        '
        Me.tlpSeparator.Name = "tlpSeparator"
        Me.tlpSeparator.Size = New System.Drawing.Size(253, 6)
        '
        'cmnuCLPosnWithBOD
        '
        Me.cmnuCLPosnWithBOD.Name = "cmnuCLPosnWithBOD"
        Me.cmnuCLPosnWithBOD.Size = New System.Drawing.Size(256, 22)
        Me.cmnuCLPosnWithBOD.Text = "Position"
        Me.cmnuCLPosnWithBOD.Visible = False
        '
        'cmnuCLPosnCash
        '
        Me.cmnuCLPosnCash.Name = "cmnuCLPosnCash"
        Me.cmnuCLPosnCash.Size = New System.Drawing.Size(256, 22)
        Me.cmnuCLPosnCash.Text = "Cash Position"
        Me.cmnuCLPosnCash.Visible = False
        '
        'cmnuCLPosnFNO
        '
        Me.cmnuCLPosnFNO.Name = "cmnuCLPosnFNO"
        Me.cmnuCLPosnFNO.Size = New System.Drawing.Size(256, 22)
        Me.cmnuCLPosnFNO.Text = "FNO Position"
        Me.cmnuCLPosnFNO.Visible = False
        '
        'cmnuCLIntCombined
        '
        Me.cmnuCLIntCombined.Name = "cmnuCLIntCombined"
        Me.cmnuCLIntCombined.Size = New System.Drawing.Size(256, 22)
        Me.cmnuCLIntCombined.Text = "Intraday Combined Position"
        Me.cmnuCLIntCombined.Visible = False
        '
        'cmnuCLPosnIntCash
        '
        Me.cmnuCLPosnIntCash.Name = "cmnuCLPosnIntCash"
        Me.cmnuCLPosnIntCash.Size = New System.Drawing.Size(256, 22)
        Me.cmnuCLPosnIntCash.Text = "Intraday Cash Position"
        Me.cmnuCLPosnIntCash.Visible = False
        '
        'cmnuIntCashSegWisePosn
        '
        Me.cmnuIntCashSegWisePosn.Name = "cmnuIntCashSegWisePosn"
        Me.cmnuIntCashSegWisePosn.Size = New System.Drawing.Size(256, 22)
        Me.cmnuIntCashSegWisePosn.Text = "Intraday Cash Segment Wise Position"
        Me.cmnuIntCashSegWisePosn.Visible = False
        '
        'cmnuCLPosnIntFNO
        '
        Me.cmnuCLPosnIntFNO.Name = "cmnuCLPosnIntFNO"
        Me.cmnuCLPosnIntFNO.Size = New System.Drawing.Size(256, 22)
        Me.cmnuCLPosnIntFNO.Text = "Intraday FNO Position"
        Me.cmnuCLPosnIntFNO.Visible = False
        '
        'cmnuClientLedBalHistory
        '
        Me.cmnuClientLedBalHistory.Name = "cmnuClientLedBalHistory"
        Me.cmnuClientLedBalHistory.Size = New System.Drawing.Size(256, 22)
        Me.cmnuClientLedBalHistory.Text = "Client Ledger Balance History"
        Me.cmnuClientLedBalHistory.Visible = False
        '
        'cmnuDealerWiseClientIntradayCash
        '
        Me.cmnuDealerWiseClientIntradayCash.Name = "cmnuDealerWiseClientIntradayCash"
        Me.cmnuDealerWiseClientIntradayCash.Size = New System.Drawing.Size(256, 22)
        Me.cmnuDealerWiseClientIntradayCash.Text = "Dealer Wise Client Intraday Cash"
        Me.cmnuDealerWiseClientIntradayCash.Visible = False
        '
        'cmnuDealerWiseClientIntradayFNO
        '
        Me.cmnuDealerWiseClientIntradayFNO.Name = "cmnuDealerWiseClientIntradayFNO"
        Me.cmnuDealerWiseClientIntradayFNO.Size = New System.Drawing.Size(256, 22)
        Me.cmnuDealerWiseClientIntradayFNO.Text = "Dealer Wise Client Intraday FNO"
        Me.cmnuDealerWiseClientIntradayFNO.Visible = False
        '
        'cmnuDealerWiseClientIntradayCombined
        '
        Me.cmnuDealerWiseClientIntradayCombined.Name = "cmnuDealerWiseClientIntradayCombined"
        Me.cmnuDealerWiseClientIntradayCombined.Size = New System.Drawing.Size(256, 22)
        Me.cmnuDealerWiseClientIntradayCombined.Text = "Dealer Wise Client Intraday Combined"
        Me.cmnuDealerWiseClientIntradayCombined.Visible = False
        '
        'cmnuArbitrageReport5
        '
        Me.cmnuArbitrageReport5.Name = "cmnuArbitrageReport5"
        Me.cmnuArbitrageReport5.Size = New System.Drawing.Size(256, 22)
        Me.cmnuArbitrageReport5.Text = "Dealer Wise Position"
        Me.cmnuArbitrageReport5.Visible = False
        '
        'cmnuMCXClPosnBOD
        '
        Me.cmnuMCXClPosnBOD.Name = "cmnuMCXClPosnBOD"
        Me.cmnuMCXClPosnBOD.Size = New System.Drawing.Size(256, 22)
        Me.cmnuMCXClPosnBOD.Text = "MCX Client BOD Position"
        Me.cmnuMCXClPosnBOD.Visible = False
        '
        'cmnuNCDEXClPosnBOD
        '
        Me.cmnuNCDEXClPosnBOD.Name = "cmnuNCDEXClPosnBOD"
        Me.cmnuNCDEXClPosnBOD.Size = New System.Drawing.Size(256, 22)
        Me.cmnuNCDEXClPosnBOD.Text = "NCDEX Client BOD Position"
        Me.cmnuNCDEXClPosnBOD.Visible = False
        '
        'cmnuNSECurrClPosnBOD
        '
        Me.cmnuNSECurrClPosnBOD.Name = "cmnuNSECurrClPosnBOD"
        Me.cmnuNSECurrClPosnBOD.Size = New System.Drawing.Size(256, 22)
        Me.cmnuNSECurrClPosnBOD.Text = "NSE Currency Client BOD Position"
        Me.cmnuNSECurrClPosnBOD.Visible = False
        '
        'cmnuMCXCurrClPosnBOD
        '
        Me.cmnuMCXCurrClPosnBOD.Name = "cmnuMCXCurrClPosnBOD"
        Me.cmnuMCXCurrClPosnBOD.Size = New System.Drawing.Size(256, 22)
        Me.cmnuMCXCurrClPosnBOD.Text = "MCX Currency Client BOD Position"
        Me.cmnuMCXCurrClPosnBOD.Visible = False
        '
        'cmnuScripWiseNcurrQty
        '
        Me.cmnuScripWiseNcurrQty.Name = "cmnuScripWiseNcurrQty"
        Me.cmnuScripWiseNcurrQty.Size = New System.Drawing.Size(256, 22)
        Me.cmnuScripWiseNcurrQty.Text = "Combined Scrip Wise QTY"
        Me.cmnuScripWiseNcurrQty.Visible = False
        '
        'cmnuMCXClWiseTrades
        '
        Me.cmnuMCXClWiseTrades.Name = "cmnuMCXClWiseTrades"
        Me.cmnuMCXClWiseTrades.Size = New System.Drawing.Size(256, 22)
        Me.cmnuMCXClWiseTrades.Text = "MCX Client Wise Trades"
        Me.cmnuMCXClWiseTrades.Visible = False
        '
        'cmnuNCDEXClWiseTrades
        '
        Me.cmnuNCDEXClWiseTrades.Name = "cmnuNCDEXClWiseTrades"
        Me.cmnuNCDEXClWiseTrades.Size = New System.Drawing.Size(256, 22)
        Me.cmnuNCDEXClWiseTrades.Text = "NCDEX Client Wise Trades"
        Me.cmnuNCDEXClWiseTrades.Visible = False
        '
        'cmnuCUclWiseNSECurrTrades
        '
        Me.cmnuCUclWiseNSECurrTrades.Name = "cmnuCUclWiseNSECurrTrades"
        Me.cmnuCUclWiseNSECurrTrades.Size = New System.Drawing.Size(256, 22)
        Me.cmnuCUclWiseNSECurrTrades.Text = "NSE-SX Client Wise Trades"
        Me.cmnuCUclWiseNSECurrTrades.Visible = False
        '
        'cmnuCUMCXCurrencyClWiseTrades
        '
        Me.cmnuCUMCXCurrencyClWiseTrades.Name = "cmnuCUMCXCurrencyClWiseTrades"
        Me.cmnuCUMCXCurrencyClWiseTrades.Size = New System.Drawing.Size(256, 22)
        Me.cmnuCUMCXCurrencyClWiseTrades.Text = "MCX-SX Client Wise Trades"
        Me.cmnuCUMCXCurrencyClWiseTrades.Visible = False
        '
        'cmnuClientRemarks
        '
        Me.cmnuClientRemarks.Name = "cmnuClientRemarks"
        Me.cmnuClientRemarks.Size = New System.Drawing.Size(256, 22)
        Me.cmnuClientRemarks.Text = "Client Remarks"
        Me.cmnuClientRemarks.Visible = False
        '
        'cmnuFundUtilization
        '
        Me.cmnuFundUtilization.Name = "cmnuFundUtilization"
        Me.cmnuFundUtilization.Size = New System.Drawing.Size(256, 22)
        Me.cmnuFundUtilization.Text = "Fund PayIn/Out Utilization"
        Me.cmnuFundUtilization.Visible = False
        '
        'cmnuMCXBRwiseCLPosnBOd
        '
        Me.cmnuMCXBRwiseCLPosnBOd.Name = "cmnuMCXBRwiseCLPosnBOd"
        Me.cmnuMCXBRwiseCLPosnBOd.Size = New System.Drawing.Size(256, 22)
        Me.cmnuMCXBRwiseCLPosnBOd.Text = "MCX Branch wise Client Position BOD"
        Me.cmnuMCXBRwiseCLPosnBOd.Visible = False
        '
        'cmnuCombinedReportII
        '
        Me.cmnuCombinedReportII.Name = "cmnuCombinedReportII"
        Me.cmnuCombinedReportII.Size = New System.Drawing.Size(256, 22)
        Me.cmnuCombinedReportII.Text = "Combined Report II"
        '
        'lbltemp
        '
        Me.lbltemp.AutoSize = True
        Me.lbltemp.Font = New System.Drawing.Font("Tahoma", 8.25!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.lbltemp.Location = New System.Drawing.Point(411, 9)
        Me.lbltemp.Name = "lbltemp"
        Me.lbltemp.Size = New System.Drawing.Size(0, 13)
        Me.lbltemp.TabIndex = 5
        Me.lbltemp.Visible = False
        '
        'chkLowerGrid
        '
        Me.chkLowerGrid.AutoSize = True
        Me.chkLowerGrid.Font = New System.Drawing.Font("Tahoma", 8.25!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.chkLowerGrid.Location = New System.Drawing.Point(367, 12)
        Me.chkLowerGrid.Name = "chkLowerGrid"
        Me.chkLowerGrid.Size = New System.Drawing.Size(60, 17)
        Me.chkLowerGrid.TabIndex = 4
        Me.chkLowerGrid.Text = "Lower"
        Me.chkLowerGrid.UseVisualStyleBackColor = True
        Me.chkLowerGrid.Visible = False
        '
        'pnlSelGrid
        '
        Me.pnlSelGrid.Controls.Add(Me.radALL)
        Me.pnlSelGrid.Controls.Add(Me.radNSEAll)
        Me.pnlSelGrid.Controls.Add(Me.radNSE)
        Me.pnlSelGrid.Controls.Add(Me.radBSEAll)
        Me.pnlSelGrid.Controls.Add(Me.radBSE)
        Me.pnlSelGrid.Location = New System.Drawing.Point(428, 8)
        Me.pnlSelGrid.Name = "pnlSelGrid"
        Me.pnlSelGrid.Size = New System.Drawing.Size(373, 25)
        Me.pnlSelGrid.TabIndex = 6
        Me.pnlSelGrid.Visible = False
        '
        'radALL
        '
        Me.radALL.AutoSize = True
        Me.radALL.Location = New System.Drawing.Point(269, 5)
        Me.radALL.Name = "radALL"
        Me.radALL.Size = New System.Drawing.Size(93, 17)
        Me.radALL.TabIndex = 4
        Me.radALL.Text = "All (With BOD)"
        Me.radALL.UseVisualStyleBackColor = True
        Me.radALL.Visible = False
        '
        'radNSEAll
        '
        Me.radNSEAll.AutoSize = True
        Me.radNSEAll.Location = New System.Drawing.Point(205, 4)
        Me.radNSEAll.Name = "radNSEAll"
        Me.radNSEAll.Size = New System.Drawing.Size(58, 17)
        Me.radNSEAll.TabIndex = 3
        Me.radNSEAll.TabStop = True
        Me.radNSEAll.Text = "NSE All"
        Me.radNSEAll.UseVisualStyleBackColor = True
        Me.radNSEAll.Visible = False
        '
        'radNSE
        '
        Me.radNSE.AutoSize = True
        Me.radNSE.Location = New System.Drawing.Point(140, 4)
        Me.radNSE.Name = "radNSE"
        Me.radNSE.Size = New System.Drawing.Size(44, 17)
        Me.radNSE.TabIndex = 2
        Me.radNSE.TabStop = True
        Me.radNSE.Text = "NSE"
        Me.radNSE.UseVisualStyleBackColor = True
        Me.radNSE.Visible = False
        '
        'radBSEAll
        '
        Me.radBSEAll.AutoSize = True
        Me.radBSEAll.Location = New System.Drawing.Point(68, 4)
        Me.radBSEAll.Name = "radBSEAll"
        Me.radBSEAll.Size = New System.Drawing.Size(57, 17)
        Me.radBSEAll.TabIndex = 1
        Me.radBSEAll.TabStop = True
        Me.radBSEAll.Text = "BSE All"
        Me.radBSEAll.UseVisualStyleBackColor = True
        Me.radBSEAll.Visible = False
        '
        'radBSE
        '
        Me.radBSE.AutoSize = True
        Me.radBSE.Checked = True
        Me.radBSE.Location = New System.Drawing.Point(3, 4)
        Me.radBSE.Name = "radBSE"
        Me.radBSE.Size = New System.Drawing.Size(43, 17)
        Me.radBSE.TabIndex = 0
        Me.radBSE.TabStop = True
        Me.radBSE.Text = "BSE"
        Me.radBSE.UseVisualStyleBackColor = True
        Me.radBSE.Visible = False
        '
        'cmbGrpName
        '
        Me.cmbGrpName.BackColor = System.Drawing.Color.Azure
        Me.cmbGrpName.DropDownStyle = System.Windows.Forms.ComboBoxStyle.DropDownList
        Me.cmbGrpName.FormattingEnabled = True
        Me.cmbGrpName.Location = New System.Drawing.Point(88, 25)
        Me.cmbGrpName.Name = "cmbGrpName"
        Me.cmbGrpName.Size = New System.Drawing.Size(100, 21)
        Me.cmbGrpName.TabIndex = 7
        Me.cmbGrpName.Visible = False
        '
        'lblFilter1
        '
        Me.lblFilter1.AutoSize = True
        Me.lblFilter1.Font = New System.Drawing.Font("Tahoma", 8.25!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.lblFilter1.Location = New System.Drawing.Point(273, 25)
        Me.lblFilter1.Name = "lblFilter1"
        Me.lblFilter1.Size = New System.Drawing.Size(10, 13)
        Me.lblFilter1.TabIndex = 9
        Me.lblFilter1.Text = "l"
        Me.lblFilter1.Visible = False
        '
        'chkShowAll
        '
        Me.chkShowAll.AutoSize = True
        Me.chkShowAll.Font = New System.Drawing.Font("Tahoma", 8.25!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.chkShowAll.Location = New System.Drawing.Point(282, 27)
        Me.chkShowAll.Name = "chkShowAll"
        Me.chkShowAll.Size = New System.Drawing.Size(76, 17)
        Me.chkShowAll.TabIndex = 10
        Me.chkShowAll.Text = " Show All"
        Me.chkShowAll.UseVisualStyleBackColor = True
        Me.chkShowAll.Visible = False
        '
        'chkFilter
        '
        Me.chkFilter.AutoSize = True
        Me.chkFilter.Font = New System.Drawing.Font("Tahoma", 8.25!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.chkFilter.Location = New System.Drawing.Point(364, 21)
        Me.chkFilter.Name = "chkFilter"
        Me.chkFilter.Size = New System.Drawing.Size(55, 17)
        Me.chkFilter.TabIndex = 11
        Me.chkFilter.Text = "Filter"
        Me.chkFilter.UseVisualStyleBackColor = True
        Me.chkFilter.Visible = False
        '
        'cmnuMCXCurrencyClWiseTrades
        '
        Me.cmnuMCXCurrencyClWiseTrades.Name = "cmnuMCXCurrencyClWiseTrades"
        Me.cmnuMCXCurrencyClWiseTrades.Size = New System.Drawing.Size(214, 22)
        Me.cmnuMCXCurrencyClWiseTrades.Text = "MCX-SX Client Wise Trades"
        '
        'radIntraDay
        '
        Me.radIntraDay.AutoSize = True
        Me.radIntraDay.Location = New System.Drawing.Point(806, 11)
        Me.radIntraDay.Name = "radIntraDay"
        Me.radIntraDay.Size = New System.Drawing.Size(67, 17)
        Me.radIntraDay.TabIndex = 4
        Me.radIntraDay.Text = "Intraday"
        Me.radIntraDay.UseVisualStyleBackColor = True
        Me.radIntraDay.Visible = False
        '
        'chkCash
        '
        Me.chkCash.AutoSize = True
        Me.chkCash.Font = New System.Drawing.Font("Tahoma", 8.25!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.chkCash.Location = New System.Drawing.Point(264, 11)
        Me.chkCash.Name = "chkCash"
        Me.chkCash.Size = New System.Drawing.Size(53, 17)
        Me.chkCash.TabIndex = 12
        Me.chkCash.Text = "Cash"
        Me.chkCash.UseVisualStyleBackColor = True
        Me.chkCash.Visible = False
        '
        'chkFNO
        '
        Me.chkFNO.AutoSize = True
        Me.chkFNO.Font = New System.Drawing.Font("Tahoma", 8.25!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.chkFNO.Location = New System.Drawing.Point(323, 12)
        Me.chkFNO.Name = "chkFNO"
        Me.chkFNO.Size = New System.Drawing.Size(47, 17)
        Me.chkFNO.TabIndex = 13
        Me.chkFNO.Text = "FNO"
        Me.chkFNO.UseVisualStyleBackColor = True
        Me.chkFNO.Visible = False
        '
        'Xtb1
        '
        Me.Xtb1.Alignment = 0
        Me.Xtb1.AllowDefaultDate = True
        Me.Xtb1.AllowNegative = False
        Me.Xtb1.AllowSpaces = True
        Me.Xtb1.AllowSplChars = False
        Me.Xtb1.Appearance = 0
        Me.Xtb1.AssocCtl = ""
        Me.Xtb1.AutoCorrectDates = True
        Me.Xtb1.BackColor = System.Drawing.Color.FromArgb(CType(CType(191, Byte), Integer), CType(CType(227, Byte), Integer), CType(CType(247, Byte), Integer))
        Me.Xtb1.BorderStyle1 = 1
        Me.Xtb1.CaseType = CType(1, xtb.xtb.eCaseType)
        Me.Xtb1.DataType = CType(0, xtb.xtb.eDataType)
        Me.Xtb1.DateMask = "dd/mm/yyyy"
        Me.Xtb1.DecimalPlaces = 2
        Me.Xtb1.DefaultText = ""
        Me.Xtb1.DisabledColor = System.Drawing.Color.FromArgb(CType(CType(221, Byte), Integer), CType(CType(221, Byte), Integer), CType(CType(221, Byte), Integer))
        Me.Xtb1.Editable = True
        Me.Xtb1.FieldName = ""
        Me.Xtb1.Font = New System.Drawing.Font("Tahoma", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Xtb1.ForeColor = System.Drawing.Color.Gray
        Me.Xtb1.GotFocusColor = System.Drawing.Color.FromArgb(CType(CType(192, Byte), Integer), CType(CType(255, Byte), Integer), CType(CType(255, Byte), Integer))
        Me.Xtb1.InlineLabel = ""
        Me.Xtb1.Location = New System.Drawing.Point(182, -2)
        Me.Xtb1.LockedColor = System.Drawing.Color.FromArgb(CType(CType(190, Byte), Integer), CType(CType(222, Byte), Integer), CType(CType(223, Byte), Integer))
        Me.Xtb1.LockedForeColor = System.Drawing.Color.FromArgb(CType(CType(0, Byte), Integer), CType(CType(0, Byte), Integer), CType(CType(255, Byte), Integer))
        Me.Xtb1.LostFocusColor = System.Drawing.Color.FromArgb(CType(CType(220, Byte), Integer), CType(CType(240, Byte), Integer), CType(CType(255, Byte), Integer))
        Me.Xtb1.MaintainState = True
        Me.Xtb1.MaxLength = 6
        Me.Xtb1.MustFillColor = System.Drawing.Color.FromArgb(CType(CType(191, Byte), Integer), CType(CType(227, Byte), Integer), CType(CType(247, Byte), Integer))
        Me.Xtb1.Name = "Xtb1"
        Me.Xtb1.Persist = False
        Me.Xtb1.RangeMax = 9999999.0R
        Me.Xtb1.RangeMin = 0.0R
        Me.Xtb1.Required = True
        Me.Xtb1.SaveData = True
        Me.Xtb1.Size = New System.Drawing.Size(100, 21)
        Me.Xtb1.TabIndex = 14
        Me.Xtb1.TabOnReturnKey = True
        Me.Xtb1.ValidData = True
        Me.Xtb1.ValidKeys = ""
        Me.Xtb1.ValidKeysData = Nothing
        Me.Xtb1.Visible = False
        '
        'Xtb2
        '
        Me.Xtb2.Alignment = 0
        Me.Xtb2.AllowDefaultDate = True
        Me.Xtb2.AllowNegative = False
        Me.Xtb2.AllowSpaces = True
        Me.Xtb2.AllowSplChars = False
        Me.Xtb2.Appearance = 0
        Me.Xtb2.AssocCtl = ""
        Me.Xtb2.AutoCorrectDates = True
        Me.Xtb2.BackColor = System.Drawing.Color.FromArgb(CType(CType(191, Byte), Integer), CType(CType(227, Byte), Integer), CType(CType(247, Byte), Integer))
        Me.Xtb2.BorderStyle1 = 1
        Me.Xtb2.CaseType = CType(1, xtb.xtb.eCaseType)
        Me.Xtb2.DataType = CType(0, xtb.xtb.eDataType)
        Me.Xtb2.DateMask = "dd/mm/yyyy"
        Me.Xtb2.DecimalPlaces = 2
        Me.Xtb2.DefaultText = ""
        Me.Xtb2.DisabledColor = System.Drawing.Color.FromArgb(CType(CType(221, Byte), Integer), CType(CType(221, Byte), Integer), CType(CType(221, Byte), Integer))
        Me.Xtb2.Editable = True
        Me.Xtb2.FieldName = ""
        Me.Xtb2.Font = New System.Drawing.Font("Tahoma", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Xtb2.ForeColor = System.Drawing.Color.Gray
        Me.Xtb2.GotFocusColor = System.Drawing.Color.FromArgb(CType(CType(192, Byte), Integer), CType(CType(255, Byte), Integer), CType(CType(255, Byte), Integer))
        Me.Xtb2.InlineLabel = ""
        Me.Xtb2.Location = New System.Drawing.Point(32, -2)
        Me.Xtb2.LockedColor = System.Drawing.Color.FromArgb(CType(CType(190, Byte), Integer), CType(CType(222, Byte), Integer), CType(CType(223, Byte), Integer))
        Me.Xtb2.LockedForeColor = System.Drawing.Color.FromArgb(CType(CType(0, Byte), Integer), CType(CType(0, Byte), Integer), CType(CType(255, Byte), Integer))
        Me.Xtb2.LostFocusColor = System.Drawing.Color.FromArgb(CType(CType(220, Byte), Integer), CType(CType(240, Byte), Integer), CType(CType(255, Byte), Integer))
        Me.Xtb2.MaintainState = True
        Me.Xtb2.MaxLength = 6
        Me.Xtb2.MustFillColor = System.Drawing.Color.FromArgb(CType(CType(191, Byte), Integer), CType(CType(227, Byte), Integer), CType(CType(247, Byte), Integer))
        Me.Xtb2.Name = "Xtb2"
        Me.Xtb2.Persist = False
        Me.Xtb2.RangeMax = 9999999.0R
        Me.Xtb2.RangeMin = 0.0R
        Me.Xtb2.Required = True
        Me.Xtb2.SaveData = True
        Me.Xtb2.Size = New System.Drawing.Size(100, 21)
        Me.Xtb2.TabIndex = 15
        Me.Xtb2.TabOnReturnKey = True
        Me.Xtb2.ValidData = True
        Me.Xtb2.ValidKeys = ""
        Me.Xtb2.ValidKeysData = Nothing
        Me.Xtb2.Visible = False
        '
        'PictrBoxGrefresh
        '
        Me.PictrBoxGrefresh.Anchor = CType((System.Windows.Forms.AnchorStyles.Top Or System.Windows.Forms.AnchorStyles.Right), System.Windows.Forms.AnchorStyles)
        Me.PictrBoxGrefresh.BackColor = System.Drawing.Color.LavenderBlush
        Me.PictrBoxGrefresh.Image = CType(resources.GetObject("PictrBoxGrefresh.Image"), System.Drawing.Image)
        Me.PictrBoxGrefresh.Location = New System.Drawing.Point(940, 8)
        Me.PictrBoxGrefresh.Name = "PictrBoxGrefresh"
        Me.PictrBoxGrefresh.Size = New System.Drawing.Size(25, 24)
        Me.PictrBoxGrefresh.TabIndex = 80
        Me.PictrBoxGrefresh.TabStop = False
        Me.PictrBoxGrefresh.Visible = False
        '
        'PictrBoxRefresh
        '
        Me.PictrBoxRefresh.Anchor = CType((System.Windows.Forms.AnchorStyles.Top Or System.Windows.Forms.AnchorStyles.Right), System.Windows.Forms.AnchorStyles)
        Me.PictrBoxRefresh.BackColor = System.Drawing.Color.LavenderBlush
        Me.PictrBoxRefresh.Image = CType(resources.GetObject("PictrBoxRefresh.Image"), System.Drawing.Image)
        Me.PictrBoxRefresh.Location = New System.Drawing.Point(940, 8)
        Me.PictrBoxRefresh.Name = "PictrBoxRefresh"
        Me.PictrBoxRefresh.Size = New System.Drawing.Size(25, 24)
        Me.PictrBoxRefresh.TabIndex = 81
        Me.PictrBoxRefresh.TabStop = False
        Me.PictrBoxRefresh.Visible = False
        '
        'chbZero
        '
        Me.chbZero.AutoSize = True
        Me.chbZero.Font = New System.Drawing.Font("Tahoma", 8.25!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.chbZero.Location = New System.Drawing.Point(806, 12)
        Me.chbZero.Name = "chbZero"
        Me.chbZero.Size = New System.Drawing.Size(130, 17)
        Me.chbZero.TabIndex = 82
        Me.chbZero.Text = "Data Without Zero"
        Me.chbZero.UseVisualStyleBackColor = True
        Me.chbZero.Visible = False
        '
        'lblHaircut
        '
        Me.lblHaircut.AutoSize = True
        Me.lblHaircut.Font = New System.Drawing.Font("Tahoma", 8.25!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.lblHaircut.Location = New System.Drawing.Point(220, 14)
        Me.lblHaircut.Name = "lblHaircut"
        Me.lblHaircut.Size = New System.Drawing.Size(44, 13)
        Me.lblHaircut.TabIndex = 83
        Me.lblHaircut.Text = "HaiCut"
        Me.lblHaircut.Visible = False
        '
        'btnArbitragePriviNexFile
        '
        Me.btnArbitragePriviNexFile.AutoEllipsis = True
        Me.btnArbitragePriviNexFile.Location = New System.Drawing.Point(289, 14)
        Me.btnArbitragePriviNexFile.Name = "btnArbitragePriviNexFile"
        Me.btnArbitragePriviNexFile.Size = New System.Drawing.Size(94, 24)
        Me.btnArbitragePriviNexFile.TabIndex = 84
        Me.btnArbitragePriviNexFile.Text = "Download File"
        Me.btnArbitragePriviNexFile.UseVisualStyleBackColor = True
        Me.btnArbitragePriviNexFile.Visible = False
        '
        'frmCombinedClPosition
        '
        Me.AcceptButton = Me.btnRetrieve
        Me.AutoScaleDimensions = New System.Drawing.SizeF(6.0!, 13.0!)
        Me.AutoScaleMode = System.Windows.Forms.AutoScaleMode.Font
        Me.BackColor = System.Drawing.Color.Azure
        Me.ClientSize = New System.Drawing.Size(977, 592)
        Me.Controls.Add(Me.btnArbitragePriviNexFile)
        Me.Controls.Add(Me.lblHaircut)
        Me.Controls.Add(Me.chbZero)
        Me.Controls.Add(Me.pnlCommodity)
        Me.Controls.Add(Me.chkFilter)
        Me.Controls.Add(Me.PictrBoxGrefresh)
        Me.Controls.Add(Me.Xtb2)
        Me.Controls.Add(Me.Xtb1)
        Me.Controls.Add(Me.chkFNO)
        Me.Controls.Add(Me.chkCash)
        Me.Controls.Add(Me.radIntraDay)
        Me.Controls.Add(Me.chkShowAll)
        Me.Controls.Add(Me.lblFilter1)
        Me.Controls.Add(Me.cmbFilter1)
        Me.Controls.Add(Me.cmbGrpName)
        Me.Controls.Add(Me.pnlSelGrid)
        Me.Controls.Add(Me.spltrCombinedClPosn)
        Me.Controls.Add(Me.lbltemp)
        Me.Controls.Add(Me.lblClientCode)
        Me.Controls.Add(Me.btnRetrieve)
        Me.Controls.Add(Me.chkUpperGrid)
        Me.Controls.Add(Me.chkLowerGrid)
        Me.Controls.Add(Me.xtbClientCode)
        Me.Controls.Add(Me.PictrBoxRefresh)
        Me.Font = New System.Drawing.Font("Tahoma", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.KeyPreview = True
        Me.MinimumSize = New System.Drawing.Size(850, 270)
        Me.Name = "frmCombinedClPosition"
        Me.StartPosition = System.Windows.Forms.FormStartPosition.CenterScreen
        Me.Text = "Combined Client Position With BOD"
        CType(Me.c1fgUpperGrid, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.c1fgLowerGrid, System.ComponentModel.ISupportInitialize).EndInit()
        Me.spltrCombinedClPosn.Panel1.ResumeLayout(False)
        Me.spltrCombinedClPosn.Panel2.ResumeLayout(False)
        CType(Me.spltrCombinedClPosn, System.ComponentModel.ISupportInitialize).EndInit()
        Me.spltrCombinedClPosn.ResumeLayout(False)
        Me.pnlCommodity.ResumeLayout(False)
        Me.pnlCommodity.PerformLayout()
        Me.cmnuCombinedClPosn.ResumeLayout(False)
        Me.pnlSelGrid.ResumeLayout(False)
        Me.pnlSelGrid.PerformLayout()
        CType(Me.PictrBoxGrefresh, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.PictrBoxRefresh, System.ComponentModel.ISupportInitialize).EndInit()
        Me.ResumeLayout(False)
        Me.PerformLayout()

    End Sub
End Class
End Namespace
