Namespace xHawkEyeClient
Partial Class frmSummary
    Inherits System.Windows.Forms.Form

    'NOTE: The following procedure is required by the Windows Form Designer
    'It can be modified using the Windows Form Designer.  
    'Do not modify it using the code editor.
    <System.Diagnostics.DebuggerStepThrough()> _
    Private Sub InitializeComponent()
        Me.components = New System.ComponentModel.Container()
        Dim resources As System.ComponentModel.ComponentResourceManager = New System.ComponentModel.ComponentResourceManager(GetType(frmSummary))
        Me.TreeView1 = New System.Windows.Forms.TreeView()
        Me.grpSearch = New System.Windows.Forms.GroupBox()
        Me.lblEntityID = New System.Windows.Forms.Label()
        Me.xtbSearch = New xtb.xtb(Me.components)
        Me.btnSearch = New System.Windows.Forms.Button()
        Me.CfgReport = New C1.Win.C1FlexGrid.C1FlexGrid()
        Me.btnGetData = New System.Windows.Forms.Button()
        Me.btnBack = New System.Windows.Forms.Button()
        Me.stsReports = New System.Windows.Forms.StatusStrip()
        Me.tlpTotalRecords = New System.Windows.Forms.ToolStripStatusLabel()
        Me.pnlSegFilter = New System.Windows.Forms.Panel()
        Me.chkTradeToday = New System.Windows.Forms.CheckBox()
        Me.chkNCDEX = New System.Windows.Forms.CheckBox()
        Me.chkMCX = New System.Windows.Forms.CheckBox()
        Me.chkFNO = New System.Windows.Forms.CheckBox()
        Me.chkNSE = New System.Windows.Forms.CheckBox()
        Me.chkBSE = New System.Windows.Forms.CheckBox()
        Me.chkNSECurr = New System.Windows.Forms.CheckBox()
        Me.chkMCXCurr = New System.Windows.Forms.CheckBox()
        Me.cfgBrSummaryDetails = New C1.Win.C1FlexGrid.C1FlexGrid()
        Me.tmrClRealTime = New System.Windows.Forms.Timer(Me.components)
        Me.cmnuClntRealTime = New System.Windows.Forms.ContextMenuStrip(Me.components)
        Me.cmnuSaveAs = New System.Windows.Forms.ToolStripMenuItem()
        Me.cmnuSaveAsExcel = New System.Windows.Forms.ToolStripMenuItem()
        Me.cmnuSaveAsCSV = New System.Windows.Forms.ToolStripMenuItem()
        Me.cmnuRefresh = New System.Windows.Forms.ToolStripMenuItem()
        Me.cmnuVerticalView = New System.Windows.Forms.ToolStripMenuItem()
        Me.tlpSeparator1 = New System.Windows.Forms.ToolStripSeparator()
        Me.cmnuCreateMaalFodoFile = New System.Windows.Forms.ToolStripMenuItem()
        Me.cmnuCLPosnWithBOD = New System.Windows.Forms.ToolStripMenuItem()
        Me.cmnuCLPosnCash = New System.Windows.Forms.ToolStripMenuItem()
        Me.cmnuCLPosnFNO = New System.Windows.Forms.ToolStripMenuItem()
        Me.cmnuCLIntCombined = New System.Windows.Forms.ToolStripMenuItem()
        Me.cmnuCLPosnIntCash = New System.Windows.Forms.ToolStripMenuItem()
        Me.cmnuCPosnCashSegWise = New System.Windows.Forms.ToolStripMenuItem()
        Me.cmnuCLPosnIntFNO = New System.Windows.Forms.ToolStripMenuItem()
        Me.cmnuTradeDetails = New System.Windows.Forms.ToolStripMenuItem()
        Me.cmnuFnoM2MDetail = New System.Windows.Forms.ToolStripMenuItem()
        Me.cmnuScripClMargin = New System.Windows.Forms.ToolStripMenuItem()
        Me.cmnuCLIntraBCashQty = New System.Windows.Forms.ToolStripMenuItem()
        Me.cmnuCLIntraNCashQty = New System.Windows.Forms.ToolStripMenuItem()
        Me.cmnuCLIntraFNOQty = New System.Windows.Forms.ToolStripMenuItem()
        Me.cmnuBCashTerminalwiseCl = New System.Windows.Forms.ToolStripMenuItem()
        Me.cmnuNCashTerminalwiseCl = New System.Windows.Forms.ToolStripMenuItem()
        Me.cmnuNFNOTerminalwiseCl = New System.Windows.Forms.ToolStripMenuItem()
        Me.cmnuClWiseBSECashTrades = New System.Windows.Forms.ToolStripMenuItem()
        Me.cmnuClWiseNSECashTrades = New System.Windows.Forms.ToolStripMenuItem()
        Me.cmnuCurrCombinePosition = New System.Windows.Forms.ToolStripMenuItem()
        Me.cmnuClWiseNSEFNOTrades = New System.Windows.Forms.ToolStripMenuItem()
        Me.cmnuScripWiseTO = New System.Windows.Forms.ToolStripMenuItem()
        Me.cmnuBranchPosn = New System.Windows.Forms.ToolStripMenuItem()
        Me.cmnuScripWiseBCashQty = New System.Windows.Forms.ToolStripMenuItem()
        Me.cmnuScripWiseNCashQty = New System.Windows.Forms.ToolStripMenuItem()
        Me.cmnuScripWiseFNOQty = New System.Windows.Forms.ToolStripMenuItem()
        Me.cmnuCurrClBODPosition = New System.Windows.Forms.ToolStripMenuItem()
        Me.cmnuCUclWiseNSECurrTerminal = New System.Windows.Forms.ToolStripMenuItem()
        Me.cmnuCUclWiseNSECurrTrades = New System.Windows.Forms.ToolStripMenuItem()
        Me.cmnuOptionPremium = New System.Windows.Forms.ToolStripMenuItem()
        Me.cmnuMCXClPosnBOD = New System.Windows.Forms.ToolStripMenuItem()
        Me.cmnuMCXClWiseTerminal = New System.Windows.Forms.ToolStripMenuItem()
        Me.cmnuMCXClWiseTrades = New System.Windows.Forms.ToolStripMenuItem()
        Me.cmnuNCDEXClPosnBOD = New System.Windows.Forms.ToolStripMenuItem()
        Me.cmnuNCDEXClWiseTerminal = New System.Windows.Forms.ToolStripMenuItem()
        Me.cmnuNCDEXClWiseTrades = New System.Windows.Forms.ToolStripMenuItem()
        Me.cmnuCollateralData = New System.Windows.Forms.ToolStripMenuItem()
        Me.cmnuCashCollateral = New System.Windows.Forms.ToolStripMenuItem()
        Me.cmnuFNOCollateral = New System.Windows.Forms.ToolStripMenuItem()
        Me.cmnuTerminalWiseFNOSummary = New System.Windows.Forms.ToolStripMenuItem()
        Me.cmnuMailIt = New System.Windows.Forms.ToolStripMenuItem()
        Me.cmnuMCXCurrencyClPosnWithBOD = New System.Windows.Forms.ToolStripMenuItem()
        Me.cmnuMCXCurrencyClWiseTerminal = New System.Windows.Forms.ToolStripMenuItem()
        Me.cmnuMCXCurrencyClWiseTrades = New System.Windows.Forms.ToolStripMenuItem()
        Me.cmnuArbitRageReport5 = New System.Windows.Forms.ToolStripMenuItem()
        Me.cmnuDealerWiseClientIntradayCash = New System.Windows.Forms.ToolStripMenuItem()
        Me.cmnuDealerWiseClientIntradayFNO = New System.Windows.Forms.ToolStripMenuItem()
        Me.cmnuDealerWiseClientIntradayCombined = New System.Windows.Forms.ToolStripMenuItem()
        Me.cmnuCombinedClientPosition = New System.Windows.Forms.ToolStripMenuItem()
        Me.cmnu_Commodity_CombScripWiseQty = New System.Windows.Forms.ToolStripMenuItem()
        Me.cmnuICEXClWiseTrades = New System.Windows.Forms.ToolStripMenuItem()
        Me.cmnuICEXClPosnBOD = New System.Windows.Forms.ToolStripMenuItem()
        Me.cmnuICEXClWiseTerminal = New System.Windows.Forms.ToolStripMenuItem()
        Me.grpSearch.SuspendLayout()
        CType(Me.CfgReport, System.ComponentModel.ISupportInitialize).BeginInit()
        Me.stsReports.SuspendLayout()
        Me.pnlSegFilter.SuspendLayout()
        CType(Me.cfgBrSummaryDetails, System.ComponentModel.ISupportInitialize).BeginInit()
        Me.cmnuClntRealTime.SuspendLayout()
        Me.SuspendLayout()
        '
        'TreeView1
        '
        Me.TreeView1.Anchor = CType(((System.Windows.Forms.AnchorStyles.Top Or System.Windows.Forms.AnchorStyles.Bottom) _
                    Or System.Windows.Forms.AnchorStyles.Left), System.Windows.Forms.AnchorStyles)
        Me.TreeView1.Location = New System.Drawing.Point(4, 59)
        Me.TreeView1.Name = "TreeView1"
        Me.TreeView1.Size = New System.Drawing.Size(258, 573)
        Me.TreeView1.TabIndex = 0
        '
        'grpSearch
        '
        Me.grpSearch.Controls.Add(Me.lblEntityID)
        Me.grpSearch.Controls.Add(Me.xtbSearch)
        Me.grpSearch.Controls.Add(Me.btnSearch)
        Me.grpSearch.Location = New System.Drawing.Point(2, 3)
        Me.grpSearch.Name = "grpSearch"
        Me.grpSearch.Size = New System.Drawing.Size(260, 47)
        Me.grpSearch.TabIndex = 1
        Me.grpSearch.TabStop = False
        Me.grpSearch.Text = "Search"
        '
        'lblEntityID
        '
        Me.lblEntityID.AutoSize = True
        Me.lblEntityID.Font = New System.Drawing.Font("Tahoma", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.lblEntityID.Location = New System.Drawing.Point(6, 19)
        Me.lblEntityID.Name = "lblEntityID"
        Me.lblEntityID.Size = New System.Drawing.Size(46, 13)
        Me.lblEntityID.TabIndex = 0
        Me.lblEntityID.Text = "EntityID"
        '
        'xtbSearch
        '
        Me.xtbSearch.Alignment = xtb.xtb.HAlignment.Left
        Me.xtbSearch.AllowDefaultDate = True
        Me.xtbSearch.AllowNegative = False
        Me.xtbSearch.AllowSpaces = True
        Me.xtbSearch.AllowSplChars = False
        Me.xtbSearch.Appearance = System.Windows.Forms.Appearance.Normal
        Me.xtbSearch.AssocCtl = ""
        Me.xtbSearch.AutoCorrectDates = True
        Me.xtbSearch.BackColor = System.Drawing.Color.FromArgb(CType(CType(191, Byte), Integer), CType(CType(227, Byte), Integer), CType(CType(247, Byte), Integer))
        Me.xtbSearch.BorderStyle1 = GrpBorder.eBorder.Flat
        Me.xtbSearch.CaseType = xtb.xtb.eCaseType.UpperCase
        Me.xtbSearch.DataType = xtb.xtb.eDataType.Numeric
        Me.xtbSearch.DateMask = "dd/mm/yyyy"
        Me.xtbSearch.DecimalPlaces = 0
        Me.xtbSearch.DefaultText = ""
        Me.xtbSearch.DisabledColor = System.Drawing.Color.FromArgb(CType(CType(221, Byte), Integer), CType(CType(221, Byte), Integer), CType(CType(221, Byte), Integer))
        Me.xtbSearch.Editable = True
        Me.xtbSearch.FieldName = ""
        Me.xtbSearch.ForeColor = System.Drawing.Color.Gray
        Me.xtbSearch.GotFocusColor = System.Drawing.Color.FromArgb(CType(CType(192, Byte), Integer), CType(CType(255, Byte), Integer), CType(CType(255, Byte), Integer))
        Me.xtbSearch.InlineLabel = ""
        Me.xtbSearch.Location = New System.Drawing.Point(58, 16)
        Me.xtbSearch.LockedColor = System.Drawing.Color.FromArgb(CType(CType(190, Byte), Integer), CType(CType(222, Byte), Integer), CType(CType(223, Byte), Integer))
        Me.xtbSearch.LockedForeColor = System.Drawing.Color.FromArgb(CType(CType(0, Byte), Integer), CType(CType(0, Byte), Integer), CType(CType(255, Byte), Integer))
        Me.xtbSearch.LostFocusColor = System.Drawing.Color.FromArgb(CType(CType(220, Byte), Integer), CType(CType(240, Byte), Integer), CType(CType(255, Byte), Integer))
        Me.xtbSearch.MaintainState = True
        Me.xtbSearch.MustFillColor = System.Drawing.Color.FromArgb(CType(CType(191, Byte), Integer), CType(CType(227, Byte), Integer), CType(CType(247, Byte), Integer))
        Me.xtbSearch.Name = "xtbSearch"
        Me.xtbSearch.Persist = False
        Me.xtbSearch.RangeMax = 0.0R
        Me.xtbSearch.RangeMin = 0.0R
        Me.xtbSearch.Required = False
        Me.xtbSearch.SaveData = True
        Me.xtbSearch.Size = New System.Drawing.Size(95, 21)
        Me.xtbSearch.TabIndex = 1
        Me.xtbSearch.TabOnReturnKey = True
        Me.xtbSearch.ValidData = True
        Me.xtbSearch.ValidKeys = ""
        Me.xtbSearch.ValidKeysData = Nothing
        '
        'btnSearch
        '
        Me.btnSearch.BackColor = System.Drawing.Color.CornflowerBlue
        Me.btnSearch.Location = New System.Drawing.Point(169, 15)
        Me.btnSearch.Name = "btnSearch"
        Me.btnSearch.Size = New System.Drawing.Size(75, 23)
        Me.btnSearch.TabIndex = 2
        Me.btnSearch.Text = "Search"
        Me.btnSearch.UseVisualStyleBackColor = False
        '
        'CfgReport
        '
        Me.CfgReport.AllowEditing = False
        Me.CfgReport.Anchor = CType(((System.Windows.Forms.AnchorStyles.Top Or System.Windows.Forms.AnchorStyles.Left) _
                    Or System.Windows.Forms.AnchorStyles.Right), System.Windows.Forms.AnchorStyles)
        Me.CfgReport.AutoSearch = C1.Win.C1FlexGrid.AutoSearchEnum.FromCursor
        Me.CfgReport.BorderStyle = C1.Win.C1FlexGrid.Util.BaseControls.BorderStyleEnum.FixedSingle
        Me.CfgReport.ColumnInfo = "10,0,0,0,0,90,Columns:"
        Me.CfgReport.Location = New System.Drawing.Point(267, 59)
        Me.CfgReport.Name = "CfgReport"
        Me.CfgReport.Rows.Count = 2
        Me.CfgReport.Rows.DefaultSize = 18
        Me.CfgReport.SelectionMode = C1.Win.C1FlexGrid.SelectionModeEnum.CellRange
        Me.CfgReport.Size = New System.Drawing.Size(820, 246)
        Me.CfgReport.Styles = New C1.Win.C1FlexGrid.CellStyleCollection(resources.GetString("CfgReport.Styles"))
        Me.CfgReport.TabIndex = 28
        '
        'btnGetData
        '
        Me.btnGetData.BackColor = System.Drawing.Color.CornflowerBlue
        Me.btnGetData.Location = New System.Drawing.Point(812, 13)
        Me.btnGetData.Name = "btnGetData"
        Me.btnGetData.Size = New System.Drawing.Size(75, 23)
        Me.btnGetData.TabIndex = 3
        Me.btnGetData.Text = "GetData"
        Me.btnGetData.UseVisualStyleBackColor = False
        '
        'btnBack
        '
        Me.btnBack.BackColor = System.Drawing.Color.CornflowerBlue
        Me.btnBack.Location = New System.Drawing.Point(893, 13)
        Me.btnBack.Name = "btnBack"
        Me.btnBack.Size = New System.Drawing.Size(75, 23)
        Me.btnBack.TabIndex = 32
        Me.btnBack.Text = "Back"
        Me.btnBack.UseVisualStyleBackColor = False
        '
        'stsReports
        '
        Me.stsReports.Items.AddRange(New System.Windows.Forms.ToolStripItem() {Me.tlpTotalRecords})
        Me.stsReports.Location = New System.Drawing.Point(0, 635)
        Me.stsReports.Name = "stsReports"
        Me.stsReports.Size = New System.Drawing.Size(1087, 22)
        Me.stsReports.TabIndex = 33
        Me.stsReports.Text = "StatusStrip1"
        '
        'tlpTotalRecords
        '
        Me.tlpTotalRecords.ActiveLinkColor = System.Drawing.Color.Black
        Me.tlpTotalRecords.BackColor = System.Drawing.Color.Black
        Me.tlpTotalRecords.ForeColor = System.Drawing.Color.Lime
        Me.tlpTotalRecords.Name = "tlpTotalRecords"
        Me.tlpTotalRecords.Size = New System.Drawing.Size(85, 17)
        Me.tlpTotalRecords.Text = "Total Records :"
        '
        'pnlSegFilter
        '
        Me.pnlSegFilter.Controls.Add(Me.chkTradeToday)
        Me.pnlSegFilter.Controls.Add(Me.chkNCDEX)
        Me.pnlSegFilter.Controls.Add(Me.chkMCX)
        Me.pnlSegFilter.Controls.Add(Me.chkFNO)
        Me.pnlSegFilter.Controls.Add(Me.chkNSE)
        Me.pnlSegFilter.Controls.Add(Me.chkBSE)
        Me.pnlSegFilter.Controls.Add(Me.chkNSECurr)
        Me.pnlSegFilter.Controls.Add(Me.chkMCXCurr)
        Me.pnlSegFilter.Location = New System.Drawing.Point(268, 10)
        Me.pnlSegFilter.Name = "pnlSegFilter"
        Me.pnlSegFilter.Size = New System.Drawing.Size(528, 31)
        Me.pnlSegFilter.TabIndex = 36
        '
        'chkTradeToday
        '
        Me.chkTradeToday.AutoSize = True
        Me.chkTradeToday.Location = New System.Drawing.Point(439, 8)
        Me.chkTradeToday.Name = "chkTradeToday"
        Me.chkTradeToday.Size = New System.Drawing.Size(84, 17)
        Me.chkTradeToday.TabIndex = 6
        Me.chkTradeToday.Text = "TradeToday"
        Me.chkTradeToday.UseVisualStyleBackColor = True
        '
        'chkNCDEX
        '
        Me.chkNCDEX.AutoSize = True
        Me.chkNCDEX.Location = New System.Drawing.Point(368, 9)
        Me.chkNCDEX.Name = "chkNCDEX"
        Me.chkNCDEX.Size = New System.Drawing.Size(59, 17)
        Me.chkNCDEX.TabIndex = 5
        Me.chkNCDEX.Text = "NCDEX"
        Me.chkNCDEX.UseVisualStyleBackColor = True
        '
        'chkMCX
        '
        Me.chkMCX.AutoSize = True
        Me.chkMCX.Location = New System.Drawing.Point(232, 10)
        Me.chkMCX.Name = "chkMCX"
        Me.chkMCX.Size = New System.Drawing.Size(50, 17)
        Me.chkMCX.TabIndex = 4
        Me.chkMCX.Text = " MCX"
        Me.chkMCX.UseVisualStyleBackColor = True
        '
        'chkFNO
        '
        Me.chkFNO.AutoSize = True
        Me.chkFNO.Location = New System.Drawing.Point(104, 10)
        Me.chkFNO.Name = "chkFNO"
        Me.chkFNO.Size = New System.Drawing.Size(47, 17)
        Me.chkFNO.TabIndex = 3
        Me.chkFNO.Text = "FNO"
        Me.chkFNO.UseVisualStyleBackColor = True
        '
        'chkNSE
        '
        Me.chkNSE.AutoSize = True
        Me.chkNSE.Location = New System.Drawing.Point(53, 10)
        Me.chkNSE.Name = "chkNSE"
        Me.chkNSE.Size = New System.Drawing.Size(45, 17)
        Me.chkNSE.TabIndex = 2
        Me.chkNSE.Text = "NSE"
        Me.chkNSE.UseVisualStyleBackColor = True
        '
        'chkBSE
        '
        Me.chkBSE.AutoSize = True
        Me.chkBSE.Location = New System.Drawing.Point(3, 10)
        Me.chkBSE.Name = "chkBSE"
        Me.chkBSE.Size = New System.Drawing.Size(44, 17)
        Me.chkBSE.TabIndex = 1
        Me.chkBSE.Text = "BSE"
        Me.chkBSE.UseVisualStyleBackColor = True
        '
        'chkNSECurr
        '
        Me.chkNSECurr.AutoSize = True
        Me.chkNSECurr.Location = New System.Drawing.Point(157, 10)
        Me.chkNSECurr.Name = "chkNSECurr"
        Me.chkNSECurr.Size = New System.Drawing.Size(69, 17)
        Me.chkNSECurr.TabIndex = 8
        Me.chkNSECurr.Text = "NSE Curr"
        Me.chkNSECurr.UseVisualStyleBackColor = True
        '
        'chkMCXCurr
        '
        Me.chkMCXCurr.AutoSize = True
        Me.chkMCXCurr.Location = New System.Drawing.Point(288, 10)
        Me.chkMCXCurr.Name = "chkMCXCurr"
        Me.chkMCXCurr.Size = New System.Drawing.Size(74, 17)
        Me.chkMCXCurr.TabIndex = 7
        Me.chkMCXCurr.Text = " MCX Curr"
        Me.chkMCXCurr.UseVisualStyleBackColor = True
        '
        'cfgBrSummaryDetails
        '
        Me.cfgBrSummaryDetails.Anchor = CType((((System.Windows.Forms.AnchorStyles.Top Or System.Windows.Forms.AnchorStyles.Bottom) _
                    Or System.Windows.Forms.AnchorStyles.Left) _
                    Or System.Windows.Forms.AnchorStyles.Right), System.Windows.Forms.AnchorStyles)
        Me.cfgBrSummaryDetails.AutoSearch = C1.Win.C1FlexGrid.AutoSearchEnum.FromCursor
        Me.cfgBrSummaryDetails.BorderStyle = C1.Win.C1FlexGrid.Util.BaseControls.BorderStyleEnum.FixedSingle
        Me.cfgBrSummaryDetails.ColumnInfo = "2,1,0,0,0,90,Columns:"
        Me.cfgBrSummaryDetails.Location = New System.Drawing.Point(267, 309)
        Me.cfgBrSummaryDetails.Name = "cfgBrSummaryDetails"
        Me.cfgBrSummaryDetails.Rows.Count = 5
        Me.cfgBrSummaryDetails.Rows.DefaultSize = 18
        Me.cfgBrSummaryDetails.SelectionMode = C1.Win.C1FlexGrid.SelectionModeEnum.CellRange
        Me.cfgBrSummaryDetails.Size = New System.Drawing.Size(820, 323)
        Me.cfgBrSummaryDetails.Styles = New C1.Win.C1FlexGrid.CellStyleCollection(resources.GetString("cfgBrSummaryDetails.Styles"))
        Me.cfgBrSummaryDetails.TabIndex = 37
        '
        'tmrClRealTime
        '
        Me.tmrClRealTime.Interval = 60000
        '
        'cmnuClntRealTime
        '
        Me.cmnuClntRealTime.Font = New System.Drawing.Font("Tahoma", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.cmnuClntRealTime.Items.AddRange(New System.Windows.Forms.ToolStripItem() {Me.cmnuSaveAs, Me.cmnuRefresh, Me.cmnuVerticalView, Me.tlpSeparator1, Me.cmnuCreateMaalFodoFile, Me.cmnuCLPosnWithBOD, Me.cmnuCLPosnCash, Me.cmnuCLPosnFNO, Me.cmnuCLIntCombined, Me.cmnuCLPosnIntCash, Me.cmnuCPosnCashSegWise, Me.cmnuCLPosnIntFNO, Me.cmnuTradeDetails, Me.cmnuFnoM2MDetail, Me.cmnuScripClMargin, Me.cmnuCLIntraBCashQty, Me.cmnuCLIntraNCashQty, Me.cmnuCLIntraFNOQty, Me.cmnuBCashTerminalwiseCl, Me.cmnuNCashTerminalwiseCl, Me.cmnuNFNOTerminalwiseCl, Me.cmnuClWiseBSECashTrades, Me.cmnuClWiseNSECashTrades, Me.cmnuCurrCombinePosition, Me.cmnuClWiseNSEFNOTrades, Me.cmnuScripWiseTO, Me.cmnuBranchPosn, Me.cmnuScripWiseBCashQty, Me.cmnuScripWiseNCashQty, Me.cmnuScripWiseFNOQty, Me.cmnuCurrClBODPosition, Me.cmnuCUclWiseNSECurrTerminal, Me.cmnuCUclWiseNSECurrTrades, Me.cmnuOptionPremium, Me.cmnuMCXClPosnBOD, Me.cmnuMCXClWiseTerminal, Me.cmnuMCXClWiseTrades, Me.cmnuNCDEXClPosnBOD, Me.cmnuNCDEXClWiseTerminal, Me.cmnuNCDEXClWiseTrades, Me.cmnuCollateralData, Me.cmnuCashCollateral, Me.cmnuFNOCollateral, Me.cmnuTerminalWiseFNOSummary, Me.cmnuMailIt, Me.cmnuMCXCurrencyClPosnWithBOD, Me.cmnuMCXCurrencyClWiseTerminal, Me.cmnuMCXCurrencyClWiseTrades, Me.cmnuArbitRageReport5, Me.cmnuDealerWiseClientIntradayCash, Me.cmnuDealerWiseClientIntradayFNO, Me.cmnuDealerWiseClientIntradayCombined, Me.cmnuCombinedClientPosition, Me.cmnu_Commodity_CombScripWiseQty, Me.cmnuICEXClWiseTrades, Me.cmnuICEXClPosnBOD, Me.cmnuICEXClWiseTerminal})
        Me.cmnuClntRealTime.Name = "cmnuClntRealTime"
        Me.cmnuClntRealTime.Size = New System.Drawing.Size(257, 982)
        '
        'cmnuSaveAs
        '
        Me.cmnuSaveAs.DropDownItems.AddRange(New System.Windows.Forms.ToolStripItem() {Me.cmnuSaveAsExcel, Me.cmnuSaveAsCSV})
        Me.cmnuSaveAs.Name = "cmnuSaveAs"
        Me.cmnuSaveAs.Size = New System.Drawing.Size(256, 22)
        Me.cmnuSaveAs.Text = "Save  As"
        Me.cmnuSaveAs.Visible = False
        '
        'cmnuSaveAsExcel
        '
        Me.cmnuSaveAsExcel.Name = "cmnuSaveAsExcel"
        Me.cmnuSaveAsExcel.Size = New System.Drawing.Size(99, 22)
        Me.cmnuSaveAsExcel.Text = "Excel"
        '
        'cmnuSaveAsCSV
        '
        Me.cmnuSaveAsCSV.Name = "cmnuSaveAsCSV"
        Me.cmnuSaveAsCSV.Size = New System.Drawing.Size(99, 22)
        Me.cmnuSaveAsCSV.Text = "CSV"
        '
        'cmnuRefresh
        '
        Me.cmnuRefresh.Name = "cmnuRefresh"
        Me.cmnuRefresh.ShortcutKeys = System.Windows.Forms.Keys.F5
        Me.cmnuRefresh.Size = New System.Drawing.Size(256, 22)
        Me.cmnuRefresh.Text = "Refresh"
        '
        'cmnuVerticalView
        '
        Me.cmnuVerticalView.Name = "cmnuVerticalView"
        Me.cmnuVerticalView.Size = New System.Drawing.Size(256, 22)
        Me.cmnuVerticalView.Text = "Vertical View"
        Me.cmnuVerticalView.Visible = False
        '
        'tlpSeparator1
        '
        Me.tlpSeparator1.Name = "tlpSeparator1"
        Me.tlpSeparator1.Size = New System.Drawing.Size(253, 6)
        '
        'cmnuCreateMaalFodoFile
        '
        Me.cmnuCreateMaalFodoFile.Name = "cmnuCreateMaalFodoFile"
        Me.cmnuCreateMaalFodoFile.Size = New System.Drawing.Size(256, 22)
        Me.cmnuCreateMaalFodoFile.Text = "CreatePriviNex"
        Me.cmnuCreateMaalFodoFile.Visible = False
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
        Me.cmnuCLIntCombined.Text = "IntraDay Combined Posn"
        Me.cmnuCLIntCombined.Visible = False
        '
        'cmnuCLPosnIntCash
        '
        Me.cmnuCLPosnIntCash.Name = "cmnuCLPosnIntCash"
        Me.cmnuCLPosnIntCash.Size = New System.Drawing.Size(256, 22)
        Me.cmnuCLPosnIntCash.Text = "IntraDay Cash Position"
        Me.cmnuCLPosnIntCash.Visible = False
        '
        'cmnuCPosnCashSegWise
        '
        Me.cmnuCPosnCashSegWise.Name = "cmnuCPosnCashSegWise"
        Me.cmnuCPosnCashSegWise.Size = New System.Drawing.Size(256, 22)
        Me.cmnuCPosnCashSegWise.Text = "IntraDay Cash Segment Wise Position"
        Me.cmnuCPosnCashSegWise.Visible = False
        '
        'cmnuCLPosnIntFNO
        '
        Me.cmnuCLPosnIntFNO.Name = "cmnuCLPosnIntFNO"
        Me.cmnuCLPosnIntFNO.Size = New System.Drawing.Size(256, 22)
        Me.cmnuCLPosnIntFNO.Text = "IntraDay FNO Position"
        Me.cmnuCLPosnIntFNO.Visible = False
        '
        'cmnuTradeDetails
        '
        Me.cmnuTradeDetails.Name = "cmnuTradeDetails"
        Me.cmnuTradeDetails.Size = New System.Drawing.Size(256, 22)
        Me.cmnuTradeDetails.Text = "Trade Details"
        Me.cmnuTradeDetails.Visible = False
        '
        'cmnuFnoM2MDetail
        '
        Me.cmnuFnoM2MDetail.Name = "cmnuFnoM2MDetail"
        Me.cmnuFnoM2MDetail.Size = New System.Drawing.Size(256, 22)
        Me.cmnuFnoM2MDetail.Text = "FNO M2M Summary Detail"
        Me.cmnuFnoM2MDetail.Visible = False
        '
        'cmnuScripClMargin
        '
        Me.cmnuScripClMargin.Name = "cmnuScripClMargin"
        Me.cmnuScripClMargin.Size = New System.Drawing.Size(256, 22)
        Me.cmnuScripClMargin.Text = "Scrip Wise Client Margin"
        Me.cmnuScripClMargin.Visible = False
        '
        'cmnuCLIntraBCashQty
        '
        Me.cmnuCLIntraBCashQty.Name = "cmnuCLIntraBCashQty"
        Me.cmnuCLIntraBCashQty.Size = New System.Drawing.Size(256, 22)
        Me.cmnuCLIntraBCashQty.Text = "Intraday Scrip Wise BSE Cash Qty"
        Me.cmnuCLIntraBCashQty.Visible = False
        '
        'cmnuCLIntraNCashQty
        '
        Me.cmnuCLIntraNCashQty.Name = "cmnuCLIntraNCashQty"
        Me.cmnuCLIntraNCashQty.Size = New System.Drawing.Size(256, 22)
        Me.cmnuCLIntraNCashQty.Text = "Intraday Scrip Wise NSE Cash Qty"
        Me.cmnuCLIntraNCashQty.Visible = False
        '
        'cmnuCLIntraFNOQty
        '
        Me.cmnuCLIntraFNOQty.Name = "cmnuCLIntraFNOQty"
        Me.cmnuCLIntraFNOQty.Size = New System.Drawing.Size(256, 22)
        Me.cmnuCLIntraFNOQty.Text = "Intraday Scrip Wise NSE FNO Qty"
        Me.cmnuCLIntraFNOQty.Visible = False
        '
        'cmnuBCashTerminalwiseCl
        '
        Me.cmnuBCashTerminalwiseCl.Name = "cmnuBCashTerminalwiseCl"
        Me.cmnuBCashTerminalwiseCl.Size = New System.Drawing.Size(256, 22)
        Me.cmnuBCashTerminalwiseCl.Text = "Client Wise BSE Cash Terminal"
        Me.cmnuBCashTerminalwiseCl.Visible = False
        '
        'cmnuNCashTerminalwiseCl
        '
        Me.cmnuNCashTerminalwiseCl.Name = "cmnuNCashTerminalwiseCl"
        Me.cmnuNCashTerminalwiseCl.Size = New System.Drawing.Size(256, 22)
        Me.cmnuNCashTerminalwiseCl.Text = "Client Wise NSE Cash Terminal"
        Me.cmnuNCashTerminalwiseCl.Visible = False
        '
        'cmnuNFNOTerminalwiseCl
        '
        Me.cmnuNFNOTerminalwiseCl.Name = "cmnuNFNOTerminalwiseCl"
        Me.cmnuNFNOTerminalwiseCl.Size = New System.Drawing.Size(256, 22)
        Me.cmnuNFNOTerminalwiseCl.Text = "Client Wise NSE FNO Terminal"
        Me.cmnuNFNOTerminalwiseCl.Visible = False
        '
        'cmnuClWiseBSECashTrades
        '
        Me.cmnuClWiseBSECashTrades.Name = "cmnuClWiseBSECashTrades"
        Me.cmnuClWiseBSECashTrades.Size = New System.Drawing.Size(256, 22)
        Me.cmnuClWiseBSECashTrades.Text = "BSE Cash Trades"
        Me.cmnuClWiseBSECashTrades.Visible = False
        '
        'cmnuClWiseNSECashTrades
        '
        Me.cmnuClWiseNSECashTrades.Name = "cmnuClWiseNSECashTrades"
        Me.cmnuClWiseNSECashTrades.Size = New System.Drawing.Size(256, 22)
        Me.cmnuClWiseNSECashTrades.Text = "NSE Cash Trades"
        Me.cmnuClWiseNSECashTrades.Visible = False
        '
        'cmnuCurrCombinePosition
        '
        Me.cmnuCurrCombinePosition.Name = "cmnuCurrCombinePosition"
        Me.cmnuCurrCombinePosition.Size = New System.Drawing.Size(256, 22)
        Me.cmnuCurrCombinePosition.Text = "CurrCombinePosition"
        Me.cmnuCurrCombinePosition.Visible = False
        '
        'cmnuClWiseNSEFNOTrades
        '
        Me.cmnuClWiseNSEFNOTrades.Name = "cmnuClWiseNSEFNOTrades"
        Me.cmnuClWiseNSEFNOTrades.Size = New System.Drawing.Size(256, 22)
        Me.cmnuClWiseNSEFNOTrades.Text = "NSE FNO trades"
        Me.cmnuClWiseNSEFNOTrades.Visible = False
        '
        'cmnuScripWiseTO
        '
        Me.cmnuScripWiseTO.Name = "cmnuScripWiseTO"
        Me.cmnuScripWiseTO.Size = New System.Drawing.Size(256, 22)
        Me.cmnuScripWiseTO.Text = "Scrip Wise Turn-Over"
        Me.cmnuScripWiseTO.Visible = False
        '
        'cmnuBranchPosn
        '
        Me.cmnuBranchPosn.Name = "cmnuBranchPosn"
        Me.cmnuBranchPosn.Size = New System.Drawing.Size(256, 22)
        Me.cmnuBranchPosn.Text = "Branch Position"
        Me.cmnuBranchPosn.Visible = False
        '
        'cmnuScripWiseBCashQty
        '
        Me.cmnuScripWiseBCashQty.Name = "cmnuScripWiseBCashQty"
        Me.cmnuScripWiseBCashQty.Size = New System.Drawing.Size(256, 22)
        Me.cmnuScripWiseBCashQty.Text = "Scrip Wise BSE Cash Qty"
        Me.cmnuScripWiseBCashQty.Visible = False
        '
        'cmnuScripWiseNCashQty
        '
        Me.cmnuScripWiseNCashQty.Name = "cmnuScripWiseNCashQty"
        Me.cmnuScripWiseNCashQty.Size = New System.Drawing.Size(256, 22)
        Me.cmnuScripWiseNCashQty.Text = "Scrip Wise NSE Cash Qty "
        Me.cmnuScripWiseNCashQty.Visible = False
        '
        'cmnuScripWiseFNOQty
        '
        Me.cmnuScripWiseFNOQty.Name = "cmnuScripWiseFNOQty"
        Me.cmnuScripWiseFNOQty.Size = New System.Drawing.Size(256, 22)
        Me.cmnuScripWiseFNOQty.Text = "Scrip Wise NSE FNO Qty"
        Me.cmnuScripWiseFNOQty.Visible = False
        '
        'cmnuCurrClBODPosition
        '
        Me.cmnuCurrClBODPosition.Name = "cmnuCurrClBODPosition"
        Me.cmnuCurrClBODPosition.Size = New System.Drawing.Size(256, 22)
        Me.cmnuCurrClBODPosition.Text = "NSE Currency Client BOD Position"
        Me.cmnuCurrClBODPosition.Visible = False
        '
        'cmnuCUclWiseNSECurrTerminal
        '
        Me.cmnuCUclWiseNSECurrTerminal.Name = "cmnuCUclWiseNSECurrTerminal"
        Me.cmnuCUclWiseNSECurrTerminal.Size = New System.Drawing.Size(256, 22)
        Me.cmnuCUclWiseNSECurrTerminal.Text = "Client Wise NSE Currency Terminal"
        Me.cmnuCUclWiseNSECurrTerminal.Visible = False
        '
        'cmnuCUclWiseNSECurrTrades
        '
        Me.cmnuCUclWiseNSECurrTrades.Name = "cmnuCUclWiseNSECurrTrades"
        Me.cmnuCUclWiseNSECurrTrades.Size = New System.Drawing.Size(256, 22)
        Me.cmnuCUclWiseNSECurrTrades.Text = "Client Wise NSE Currency Trades"
        Me.cmnuCUclWiseNSECurrTrades.Visible = False
        '
        'cmnuOptionPremium
        '
        Me.cmnuOptionPremium.Name = "cmnuOptionPremium"
        Me.cmnuOptionPremium.Size = New System.Drawing.Size(256, 22)
        Me.cmnuOptionPremium.Text = "Option Premium"
        Me.cmnuOptionPremium.Visible = False
        '
        'cmnuMCXClPosnBOD
        '
        Me.cmnuMCXClPosnBOD.Name = "cmnuMCXClPosnBOD"
        Me.cmnuMCXClPosnBOD.Size = New System.Drawing.Size(256, 22)
        Me.cmnuMCXClPosnBOD.Text = "MCX Client BOD Position"
        Me.cmnuMCXClPosnBOD.Visible = False
        '
        'cmnuMCXClWiseTerminal
        '
        Me.cmnuMCXClWiseTerminal.Name = "cmnuMCXClWiseTerminal"
        Me.cmnuMCXClWiseTerminal.Size = New System.Drawing.Size(256, 22)
        Me.cmnuMCXClWiseTerminal.Text = "Client Wise MCX Terminal"
        Me.cmnuMCXClWiseTerminal.Visible = False
        '
        'cmnuMCXClWiseTrades
        '
        Me.cmnuMCXClWiseTrades.Name = "cmnuMCXClWiseTrades"
        Me.cmnuMCXClWiseTrades.Size = New System.Drawing.Size(256, 22)
        Me.cmnuMCXClWiseTrades.Text = "Client Wise MCX Trades"
        Me.cmnuMCXClWiseTrades.Visible = False
        '
        'cmnuNCDEXClPosnBOD
        '
        Me.cmnuNCDEXClPosnBOD.Name = "cmnuNCDEXClPosnBOD"
        Me.cmnuNCDEXClPosnBOD.Size = New System.Drawing.Size(256, 22)
        Me.cmnuNCDEXClPosnBOD.Text = "NCDEX Client BOD Position"
        Me.cmnuNCDEXClPosnBOD.Visible = False
        '
        'cmnuNCDEXClWiseTerminal
        '
        Me.cmnuNCDEXClWiseTerminal.Name = "cmnuNCDEXClWiseTerminal"
        Me.cmnuNCDEXClWiseTerminal.Size = New System.Drawing.Size(256, 22)
        Me.cmnuNCDEXClWiseTerminal.Text = "Client Wise NCDEX Terminal"
        Me.cmnuNCDEXClWiseTerminal.Visible = False
        '
        'cmnuNCDEXClWiseTrades
        '
        Me.cmnuNCDEXClWiseTrades.Name = "cmnuNCDEXClWiseTrades"
        Me.cmnuNCDEXClWiseTrades.Size = New System.Drawing.Size(256, 22)
        Me.cmnuNCDEXClWiseTrades.Text = "Client Wise NCDEX Trades"
        Me.cmnuNCDEXClWiseTrades.Visible = False
        '
        'cmnuCollateralData
        '
        Me.cmnuCollateralData.Name = "cmnuCollateralData"
        Me.cmnuCollateralData.Size = New System.Drawing.Size(256, 22)
        Me.cmnuCollateralData.Text = "CollateralData"
        Me.cmnuCollateralData.Visible = False
        '
        'cmnuCashCollateral
        '
        Me.cmnuCashCollateral.Name = "cmnuCashCollateral"
        Me.cmnuCashCollateral.Size = New System.Drawing.Size(256, 22)
        Me.cmnuCashCollateral.Text = "Cash Collateral"
        Me.cmnuCashCollateral.Visible = False
        '
        'cmnuFNOCollateral
        '
        Me.cmnuFNOCollateral.Name = "cmnuFNOCollateral"
        Me.cmnuFNOCollateral.Size = New System.Drawing.Size(256, 22)
        Me.cmnuFNOCollateral.Text = "FNO Collateral"
        Me.cmnuFNOCollateral.Visible = False
        '
        'cmnuTerminalWiseFNOSummary
        '
        Me.cmnuTerminalWiseFNOSummary.Name = "cmnuTerminalWiseFNOSummary"
        Me.cmnuTerminalWiseFNOSummary.Size = New System.Drawing.Size(256, 22)
        Me.cmnuTerminalWiseFNOSummary.Text = "Terminal Wise FNO Summary"
        Me.cmnuTerminalWiseFNOSummary.Visible = False
        '
        'cmnuMailIt
        '
        Me.cmnuMailIt.Name = "cmnuMailIt"
        Me.cmnuMailIt.ShortcutKeys = CType((System.Windows.Forms.Keys.Control Or System.Windows.Forms.Keys.M), System.Windows.Forms.Keys)
        Me.cmnuMailIt.Size = New System.Drawing.Size(256, 22)
        Me.cmnuMailIt.Text = "Mail It"
        Me.cmnuMailIt.Visible = False
        '
        'cmnuMCXCurrencyClPosnWithBOD
        '
        Me.cmnuMCXCurrencyClPosnWithBOD.Name = "cmnuMCXCurrencyClPosnWithBOD"
        Me.cmnuMCXCurrencyClPosnWithBOD.Size = New System.Drawing.Size(256, 22)
        Me.cmnuMCXCurrencyClPosnWithBOD.Text = "MCX Currency Client Position BOD"
        Me.cmnuMCXCurrencyClPosnWithBOD.Visible = False
        '
        'cmnuMCXCurrencyClWiseTerminal
        '
        Me.cmnuMCXCurrencyClWiseTerminal.Name = "cmnuMCXCurrencyClWiseTerminal"
        Me.cmnuMCXCurrencyClWiseTerminal.Size = New System.Drawing.Size(256, 22)
        Me.cmnuMCXCurrencyClWiseTerminal.Text = "MCX Currency Client Wise Terminal"
        Me.cmnuMCXCurrencyClWiseTerminal.Visible = False
        '
        'cmnuMCXCurrencyClWiseTrades
        '
        Me.cmnuMCXCurrencyClWiseTrades.Name = "cmnuMCXCurrencyClWiseTrades"
        Me.cmnuMCXCurrencyClWiseTrades.Size = New System.Drawing.Size(256, 22)
        Me.cmnuMCXCurrencyClWiseTrades.Text = "MCX Currency Client Wise Trades"
        Me.cmnuMCXCurrencyClWiseTrades.Visible = False
        '
        'cmnuArbitRageReport5
        '
        Me.cmnuArbitRageReport5.Name = "cmnuArbitRageReport5"
        Me.cmnuArbitRageReport5.Size = New System.Drawing.Size(256, 22)
        Me.cmnuArbitRageReport5.Text = "ArbitRageReport5"
        Me.cmnuArbitRageReport5.Visible = False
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
        'cmnuCombinedClientPosition
        '
        Me.cmnuCombinedClientPosition.Name = "cmnuCombinedClientPosition"
        Me.cmnuCombinedClientPosition.Size = New System.Drawing.Size(256, 22)
        Me.cmnuCombinedClientPosition.Text = "Combined Client Position"
        Me.cmnuCombinedClientPosition.Visible = False
        '
        'cmnu_Commodity_CombScripWiseQty
        '
        Me.cmnu_Commodity_CombScripWiseQty.Name = "cmnu_Commodity_CombScripWiseQty"
        Me.cmnu_Commodity_CombScripWiseQty.Size = New System.Drawing.Size(256, 22)
        Me.cmnu_Commodity_CombScripWiseQty.Text = "Combined Scrip Wise Commodity Qty"
        Me.cmnu_Commodity_CombScripWiseQty.Visible = False
        '
        'cmnuICEXClWiseTrades
        '
        Me.cmnuICEXClWiseTrades.Name = "cmnuICEXClWiseTrades"
        Me.cmnuICEXClWiseTrades.Size = New System.Drawing.Size(256, 22)
        Me.cmnuICEXClWiseTrades.Text = "Client Wise ICEX Trades"
        Me.cmnuICEXClWiseTrades.Visible = False
        '
        'cmnuICEXClPosnBOD
        '
        Me.cmnuICEXClPosnBOD.Name = "cmnuICEXClPosnBOD"
        Me.cmnuICEXClPosnBOD.Size = New System.Drawing.Size(256, 22)
        Me.cmnuICEXClPosnBOD.Text = "ICEX Client BOD Position"
        Me.cmnuICEXClPosnBOD.Visible = False
        '
        'cmnuICEXClWiseTerminal
        '
        Me.cmnuICEXClWiseTerminal.Name = "cmnuICEXClWiseTerminal"
        Me.cmnuICEXClWiseTerminal.Size = New System.Drawing.Size(256, 22)
        Me.cmnuICEXClWiseTerminal.Text = "Client Wise ICEX Terminal"
        Me.cmnuICEXClWiseTerminal.Visible = False
        '
        'frmSummary
        '
        Me.AutoScaleDimensions = New System.Drawing.SizeF(6.0!, 13.0!)
        Me.AutoScaleMode = System.Windows.Forms.AutoScaleMode.Font
        Me.BackColor = System.Drawing.Color.Azure
        Me.ClientSize = New System.Drawing.Size(1087, 657)
        Me.Controls.Add(Me.cfgBrSummaryDetails)
        Me.Controls.Add(Me.pnlSegFilter)
        Me.Controls.Add(Me.stsReports)
        Me.Controls.Add(Me.CfgReport)
        Me.Controls.Add(Me.grpSearch)
        Me.Controls.Add(Me.TreeView1)
        Me.Controls.Add(Me.btnBack)
        Me.Controls.Add(Me.btnGetData)
        Me.Font = New System.Drawing.Font("Tahoma", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Name = "frmSummary"
        Me.StartPosition = System.Windows.Forms.FormStartPosition.CenterScreen
        Me.Text = "Summary Heirarchy Wise"
        Me.grpSearch.ResumeLayout(False)
        Me.grpSearch.PerformLayout()
        CType(Me.CfgReport, System.ComponentModel.ISupportInitialize).EndInit()
        Me.stsReports.ResumeLayout(False)
        Me.stsReports.PerformLayout()
        Me.pnlSegFilter.ResumeLayout(False)
        Me.pnlSegFilter.PerformLayout()
        CType(Me.cfgBrSummaryDetails, System.ComponentModel.ISupportInitialize).EndInit()
        Me.cmnuClntRealTime.ResumeLayout(False)
        Me.ResumeLayout(False)
        Me.PerformLayout()

    End Sub
End Class
End Namespace
