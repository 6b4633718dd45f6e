Namespace xHawkEyeClient
Partial Class frmClientRealTime
    Inherits System.Windows.Forms.Form

    'NOTE: The following procedure is required by the Windows Form Designer
    'It can be modified using the Windows Form Designer.  
    'Do not modify it using the code editor.
    <System.Diagnostics.DebuggerStepThrough()> _
    Private Sub InitializeComponent()
        Me.components = New System.ComponentModel.Container()
        Dim resources As System.ComponentModel.ComponentResourceManager = New System.ComponentModel.ComponentResourceManager(GetType(frmClientRealTime))
        Me.cmnu_Commodity_CombScripWiseQty1 = New System.Windows.Forms.ToolStripMenuItem()
        Me.btnRetrive = New System.Windows.Forms.Button()
        Me.lblClientCode = New System.Windows.Forms.Label()
        Me.cmnuClntRealTime = New System.Windows.Forms.ContextMenuStrip(Me.components)
        Me.cmnuRefresh = New System.Windows.Forms.ToolStripMenuItem()
        Me.cmnuLGridSettings = New System.Windows.Forms.ToolStripMenuItem()
        Me.cmnuLHide = New System.Windows.Forms.ToolStripMenuItem()
        Me.cmnuLUnhide = New System.Windows.Forms.ToolStripMenuItem()
        Me.cmnuSaveAs = New System.Windows.Forms.ToolStripMenuItem()
        Me.mnuSaveExcel = New System.Windows.Forms.ToolStripMenuItem()
        Me.mnuSaveCSV = New System.Windows.Forms.ToolStripMenuItem()
        Me.cmnuVerticalView = New System.Windows.Forms.ToolStripMenuItem()
        Me.tlpSeparator1 = New System.Windows.Forms.ToolStripSeparator()
        Me.cmnuCreateMaalFodoFile = New System.Windows.Forms.ToolStripMenuItem()
        Me.cmnuCLPosnWithBOD = New System.Windows.Forms.ToolStripMenuItem()
        Me.cmnuCLPosnWithBODDGCX = New System.Windows.Forms.ToolStripMenuItem()
        Me.cmnuCLPosnWithBODTM = New System.Windows.Forms.ToolStripMenuItem()
        Me.cmnuCLPosnCash = New System.Windows.Forms.ToolStripMenuItem()
        Me.cmnuCLPosnFNO = New System.Windows.Forms.ToolStripMenuItem()
        Me.cmnuCLIntCombined = New System.Windows.Forms.ToolStripMenuItem()
        Me.cmnuCLPosnIntCash = New System.Windows.Forms.ToolStripMenuItem()
        Me.cmnuCPosnCashSegWise = New System.Windows.Forms.ToolStripMenuItem()
        Me.cmnuCLPosnIntFNO = New System.Windows.Forms.ToolStripMenuItem()
        Me.cmnuTradeDetails = New System.Windows.Forms.ToolStripMenuItem()
        Me.cmnuClientDetails = New System.Windows.Forms.ToolStripMenuItem()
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
        Me.cmnuClWiseNSEFNOTrades = New System.Windows.Forms.ToolStripMenuItem()
        Me.cmnuClWiseBSEFNOTrades = New System.Windows.Forms.ToolStripMenuItem()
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
        Me.cmnuCombineClientPosition = New System.Windows.Forms.ToolStripMenuItem()
        Me.cmnuSPOTClPosnBOD = New System.Windows.Forms.ToolStripMenuItem()
        Me.cmnuBranchWiseCashSummary = New System.Windows.Forms.ToolStripMenuItem()
        Me.cmnuBranchWiseFNOSummary = New System.Windows.Forms.ToolStripMenuItem()
        Me.cmnuCommCombinedClPosn = New System.Windows.Forms.ToolStripMenuItem()
        Me.cmnuCombinedScripCashQty = New System.Windows.Forms.ToolStripMenuItem()
        Me.cmnuCLPosnBODTM = New System.Windows.Forms.ToolStripMenuItem()
        Me.cmnuCollateralReport = New System.Windows.Forms.ToolStripMenuItem()
        Me.pnlFind = New System.Windows.Forms.Panel()
        Me.btnHide = New System.Windows.Forms.Button()
        Me.btnPrevious = New System.Windows.Forms.Button()
        Me.btnNext = New System.Windows.Forms.Button()
        Me.btnFind = New System.Windows.Forms.Button()
        Me.xtbFind = New xtb.xtb(Me.components)
        Me.lblFind = New System.Windows.Forms.Label()
        Me.cmnuFind = New System.Windows.Forms.ContextMenuStrip(Me.components)
        Me.mnuFind = New System.Windows.Forms.ToolStripMenuItem()
        Me.mnuNext = New System.Windows.Forms.ToolStripMenuItem()
        Me.mnuPrevious = New System.Windows.Forms.ToolStripMenuItem()
        Me.xtbClientCode = New xtb.xtb(Me.components)
        Me.pnlSearchTrades = New System.Windows.Forms.Panel()
        Me.grpSearchTrades = New System.Windows.Forms.GroupBox()
        Me.xtbSearch = New System.Windows.Forms.TextBox()
        Me.grbCodeName = New System.Windows.Forms.GroupBox()
        Me.optScrip = New System.Windows.Forms.RadioButton()
        Me.optCode = New System.Windows.Forms.RadioButton()
        Me.grbSegment = New System.Windows.Forms.GroupBox()
        Me.optNseFno = New System.Windows.Forms.RadioButton()
        Me.optNSECash = New System.Windows.Forms.RadioButton()
        Me.optBseCash = New System.Windows.Forms.RadioButton()
        Me.lblBracketStatus = New System.Windows.Forms.Label()
        Me.chkShowAll = New System.Windows.Forms.CheckBox()
        Me.tmrClRealTime = New System.Windows.Forms.Timer(Me.components)
        Me.pnlFilter = New System.Windows.Forms.Panel()
        Me.xtbStrikePrice = New xtb.xtb(Me.components)
        Me.xtbScripName = New xtb.xtb(Me.components)
        Me.lblExpiry = New System.Windows.Forms.Label()
        Me.chkExpiry = New System.Windows.Forms.CheckBox()
        Me.dtpExpiry = New System.Windows.Forms.DateTimePicker()
        Me.lblStrikePrice = New System.Windows.Forms.Label()
        Me.btnFilter = New System.Windows.Forms.Button()
        Me.xtbpnlClientcode = New xtb.xtb(Me.components)
        Me.xtbOptionType = New xtb.xtb(Me.components)
        Me.lblOptionType = New System.Windows.Forms.Label()
        Me.lblpnlClientCode = New System.Windows.Forms.Label()
        Me.lblScripName = New System.Windows.Forms.Label()
        Me.lstSegment = New System.Windows.Forms.ListBox()
        Me.lblSegment = New System.Windows.Forms.Label()
        Me.lstType = New System.Windows.Forms.ListBox()
        Me.cmbFilter1 = New System.Windows.Forms.ComboBox()
        Me.chkIlliquidscrips = New System.Windows.Forms.CheckBox()
        Me.ToolStripStatusLabel1 = New System.Windows.Forms.ToolStripStatusLabel()
        Me.ToolStripStatusLabel4 = New System.Windows.Forms.ToolStripStatusLabel()
        Me.ToolStripStatusLabel5 = New System.Windows.Forms.ToolStripStatusLabel()
        Me.ToolStripStatusLabel6 = New System.Windows.Forms.ToolStripStatusLabel()
        Me.lblSeries = New System.Windows.Forms.Label()
        Me.cmbFilter = New System.Windows.Forms.ComboBox()
        Me.lbltemp = New System.Windows.Forms.Label()
        Me.xtbxtra = New xtb.xtb(Me.components)
        Me.lblxtra = New System.Windows.Forms.Label()
        Me.radLedBal = New System.Windows.Forms.RadioButton()
        Me.radPerc = New System.Windows.Forms.RadioButton()
        Me.radShowALL = New System.Windows.Forms.RadioButton()
        Me.lblILLiquidScrip = New System.Windows.Forms.Label()
        Me.chkTMCode = New System.Windows.Forms.CheckBox()
        Me.xtbFamily = New xtb.xtb(Me.components)
        Me.cmbSelectColourCol = New DevExpress.XtraEditors.ComboBoxEdit()
        Me.lblColour = New System.Windows.Forms.Label()
        Me.StatusStrip1 = New System.Windows.Forms.StatusStrip()
        Me.tlpCashLedBal = New System.Windows.Forms.ToolStripStatusLabel()
        Me.tlpSpace2 = New System.Windows.Forms.ToolStripStatusLabel()
        Me.tlpFNOLedBal = New System.Windows.Forms.ToolStripStatusLabel()
        Me.tlpSpace3 = New System.Windows.Forms.ToolStripStatusLabel()
        Me.tlpCombLedBal = New System.Windows.Forms.ToolStripStatusLabel()
        Me.ToolStripStatusLabel11 = New System.Windows.Forms.ToolStripStatusLabel()
        Me.tlpCurrencyLedBal = New System.Windows.Forms.ToolStripStatusLabel()
        Me.ToolStripStatusLabel13 = New System.Windows.Forms.ToolStripStatusLabel()
        Me.tlpNCDEXLedBal = New System.Windows.Forms.ToolStripStatusLabel()
        Me.ToolStripStatusLabel8 = New System.Windows.Forms.ToolStripStatusLabel()
        Me.tlpMCXLedbal = New System.Windows.Forms.ToolStripStatusLabel()
        Me.ToolStripStatusLabel12 = New System.Windows.Forms.ToolStripStatusLabel()
        Me.tlpLastTradeTime = New System.Windows.Forms.ToolStripStatusLabel()
        Me.tlpSpace1 = New System.Windows.Forms.ToolStripStatusLabel()
        Me.tlpTotalRows = New System.Windows.Forms.ToolStripStatusLabel()
        Me.tldDisamtdivd = New System.Windows.Forms.ToolStripStatusLabel()
        Me.c1fgClientRealTime = New C1.Win.C1FlexGrid.C1FlexGrid()
        Me.chkBranch = New DevExpress.XtraEditors.CheckEdit()
        Me.pnlExch = New System.Windows.Forms.Panel()
        Me.lblExch = New System.Windows.Forms.Label()
        Me.chkBSE = New System.Windows.Forms.CheckBox()
        Me.chkNSE = New System.Windows.Forms.CheckBox()
        Me.chkFNO = New System.Windows.Forms.CheckBox()
        Me.lblM2M = New System.Windows.Forms.Label()
        Me.chkIntraday = New System.Windows.Forms.CheckBox()
        Me.chkHolding = New System.Windows.Forms.CheckBox()
        Me.lblTradedToDay = New System.Windows.Forms.Label()
        Me.chkTradedToday = New System.Windows.Forms.CheckBox()
        Me.chkFunded = New DevExpress.XtraEditors.CheckEdit()
        Me.chkCollateral = New DevExpress.XtraEditors.CheckEdit()
        Me.cmnuClntRealTime.SuspendLayout()
        Me.pnlFind.SuspendLayout()
        Me.cmnuFind.SuspendLayout()
        Me.pnlSearchTrades.SuspendLayout()
        Me.grpSearchTrades.SuspendLayout()
        Me.grbCodeName.SuspendLayout()
        Me.grbSegment.SuspendLayout()
        Me.pnlFilter.SuspendLayout()
        CType(Me.cmbSelectColourCol.Properties, System.ComponentModel.ISupportInitialize).BeginInit()
        Me.StatusStrip1.SuspendLayout()
        CType(Me.c1fgClientRealTime, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.chkBranch.Properties, System.ComponentModel.ISupportInitialize).BeginInit()
        Me.pnlExch.SuspendLayout()
        CType(Me.chkFunded.Properties, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.chkCollateral.Properties, System.ComponentModel.ISupportInitialize).BeginInit()
        Me.SuspendLayout()
        '
        'cmnu_Commodity_CombScripWiseQty1
        '
        Me.cmnu_Commodity_CombScripWiseQty1.Name = "cmnu_Commodity_CombScripWiseQty1"
        Me.cmnu_Commodity_CombScripWiseQty1.Size = New System.Drawing.Size(256, 22)
        Me.cmnu_Commodity_CombScripWiseQty1.Text = "Combined Scrip Wise Qty"
        Me.cmnu_Commodity_CombScripWiseQty1.Visible = False
        '
        'btnRetrive
        '
        Me.btnRetrive.Location = New System.Drawing.Point(503, 31)
        Me.btnRetrive.Name = "btnRetrive"
        Me.btnRetrive.Size = New System.Drawing.Size(67, 23)
        Me.btnRetrive.TabIndex = 6
        Me.btnRetrive.Text = "RETRIEVE"
        Me.btnRetrive.UseVisualStyleBackColor = True
        Me.btnRetrive.Visible = False
        '
        'lblClientCode
        '
        Me.lblClientCode.AutoSize = True
        Me.lblClientCode.Font = New System.Drawing.Font("Tahoma", 8.25!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.lblClientCode.ForeColor = System.Drawing.SystemColors.ControlText
        Me.lblClientCode.Location = New System.Drawing.Point(12, 9)
        Me.lblClientCode.Name = "lblClientCode"
        Me.lblClientCode.Size = New System.Drawing.Size(70, 13)
        Me.lblClientCode.TabIndex = 0
        Me.lblClientCode.Text = "Client Code"
        Me.lblClientCode.Visible = False
        '
        'cmnuClntRealTime
        '
        Me.cmnuClntRealTime.Font = New System.Drawing.Font("Tahoma", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.cmnuClntRealTime.Items.AddRange(New System.Windows.Forms.ToolStripItem() {Me.cmnuRefresh, Me.cmnuLGridSettings, Me.cmnuSaveAs, Me.cmnuVerticalView, Me.tlpSeparator1, Me.cmnuCreateMaalFodoFile, Me.cmnuCLPosnWithBOD, Me.cmnuCLPosnWithBODDGCX, Me.cmnuCLPosnWithBODTM, Me.cmnuCLPosnCash, Me.cmnuCLPosnFNO, Me.cmnuCLIntCombined, Me.cmnuCLPosnIntCash, Me.cmnuCPosnCashSegWise, Me.cmnuCLPosnIntFNO, Me.cmnuTradeDetails, Me.cmnuClientDetails, Me.cmnuFnoM2MDetail, Me.cmnuScripClMargin, Me.cmnuCLIntraBCashQty, Me.cmnuCLIntraNCashQty, Me.cmnuCLIntraFNOQty, Me.cmnuBCashTerminalwiseCl, Me.cmnuNCashTerminalwiseCl, Me.cmnuNFNOTerminalwiseCl, Me.cmnuClWiseBSECashTrades, Me.cmnuClWiseNSECashTrades, Me.cmnuClWiseNSEFNOTrades, Me.cmnuClWiseBSEFNOTrades, Me.cmnuScripWiseTO, Me.cmnuBranchPosn, Me.cmnuScripWiseBCashQty, Me.cmnuScripWiseNCashQty, Me.cmnuScripWiseFNOQty, Me.cmnuCurrClBODPosition, Me.cmnuCUclWiseNSECurrTerminal, Me.cmnuCUclWiseNSECurrTrades, Me.cmnuOptionPremium, Me.cmnuMCXClPosnBOD, Me.cmnuMCXClWiseTerminal, Me.cmnuMCXClWiseTrades, Me.cmnuNCDEXClPosnBOD, Me.cmnuNCDEXClWiseTerminal, Me.cmnuNCDEXClWiseTrades, Me.cmnuCollateralData, Me.cmnuCashCollateral, Me.cmnuFNOCollateral, Me.cmnuTerminalWiseFNOSummary, Me.cmnuMailIt, Me.cmnuMCXCurrencyClPosnWithBOD, Me.cmnuMCXCurrencyClWiseTerminal, Me.cmnuMCXCurrencyClWiseTrades, Me.cmnuArbitRageReport5, Me.cmnuDealerWiseClientIntradayCash, Me.cmnuDealerWiseClientIntradayFNO, Me.cmnuDealerWiseClientIntradayCombined, Me.cmnuCombineClientPosition, Me.cmnuSPOTClPosnBOD, Me.cmnu_Commodity_CombScripWiseQty1, Me.cmnuBranchWiseCashSummary, Me.cmnuBranchWiseFNOSummary, Me.cmnuCommCombinedClPosn, Me.cmnuCombinedScripCashQty, Me.cmnuCLPosnBODTM})
        Me.cmnuClntRealTime.Name = "cmnuClntRealTime"
        Me.cmnuClntRealTime.Size = New System.Drawing.Size(257, 982)
        '
        'cmnuRefresh
        '
        Me.cmnuRefresh.Name = "cmnuRefresh"
        Me.cmnuRefresh.ShortcutKeys = System.Windows.Forms.Keys.F5
        Me.cmnuRefresh.Size = New System.Drawing.Size(256, 22)
        Me.cmnuRefresh.Text = "Refresh"
        Me.cmnuRefresh.Visible = False
        '
        'cmnuLGridSettings
        '
        Me.cmnuLGridSettings.DropDownItems.AddRange(New System.Windows.Forms.ToolStripItem() {Me.cmnuLHide, Me.cmnuLUnhide})
        Me.cmnuLGridSettings.Name = "cmnuLGridSettings"
        Me.cmnuLGridSettings.Size = New System.Drawing.Size(256, 22)
        Me.cmnuLGridSettings.Text = "Grid Settings"
        Me.cmnuLGridSettings.Visible = False
        '
        'cmnuLHide
        '
        Me.cmnuLHide.Name = "cmnuLHide"
        Me.cmnuLHide.Size = New System.Drawing.Size(150, 22)
        Me.cmnuLHide.Text = "Hide Columns"
        '
        'cmnuLUnhide
        '
        Me.cmnuLUnhide.Name = "cmnuLUnhide"
        Me.cmnuLUnhide.Size = New System.Drawing.Size(150, 22)
        Me.cmnuLUnhide.Text = "Unhide Columns"
        '
        'cmnuSaveAs
        '
        Me.cmnuSaveAs.DropDownItems.AddRange(New System.Windows.Forms.ToolStripItem() {Me.mnuSaveExcel, Me.mnuSaveCSV})
        Me.cmnuSaveAs.Name = "cmnuSaveAs"
        Me.cmnuSaveAs.Size = New System.Drawing.Size(256, 22)
        Me.cmnuSaveAs.Text = "Save  As"
        Me.cmnuSaveAs.Visible = False
        '
        'mnuSaveExcel
        '
        Me.mnuSaveExcel.Name = "mnuSaveExcel"
        Me.mnuSaveExcel.Size = New System.Drawing.Size(99, 22)
        Me.mnuSaveExcel.Text = "Excel"
        '
        'mnuSaveCSV
        '
        Me.mnuSaveCSV.Name = "mnuSaveCSV"
        Me.mnuSaveCSV.Size = New System.Drawing.Size(99, 22)
        Me.mnuSaveCSV.Text = "CSV"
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
        'cmnuCLPosnWithBODDGCX
        '
        Me.cmnuCLPosnWithBODDGCX.Name = "cmnuCLPosnWithBODDGCX"
        Me.cmnuCLPosnWithBODDGCX.Size = New System.Drawing.Size(256, 22)
        Me.cmnuCLPosnWithBODDGCX.Text = "Client Position DGCX"
        Me.cmnuCLPosnWithBODDGCX.Visible = False
        '
        'cmnuCLPosnWithBODTM
        '
        Me.cmnuCLPosnWithBODTM.Name = "cmnuCLPosnWithBODTM"
        Me.cmnuCLPosnWithBODTM.Size = New System.Drawing.Size(256, 22)
        Me.cmnuCLPosnWithBODTM.Text = "Client Position TM"
        Me.cmnuCLPosnWithBODTM.Visible = False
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
        'cmnuClientDetails
        '
        Me.cmnuClientDetails.Name = "cmnuClientDetails"
        Me.cmnuClientDetails.Size = New System.Drawing.Size(256, 22)
        Me.cmnuClientDetails.Text = "Clients Details"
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
        'cmnuClWiseNSEFNOTrades
        '
        Me.cmnuClWiseNSEFNOTrades.Name = "cmnuClWiseNSEFNOTrades"
        Me.cmnuClWiseNSEFNOTrades.Size = New System.Drawing.Size(256, 22)
        Me.cmnuClWiseNSEFNOTrades.Text = "NSE FNO Trades"
        Me.cmnuClWiseNSEFNOTrades.Visible = False
        '
        'cmnuClWiseBSEFNOTrades
        '
        Me.cmnuClWiseBSEFNOTrades.Name = "cmnuClWiseBSEFNOTrades"
        Me.cmnuClWiseBSEFNOTrades.Size = New System.Drawing.Size(256, 22)
        Me.cmnuClWiseBSEFNOTrades.Text = "BSE FNO Trades"
        Me.cmnuClWiseBSEFNOTrades.Visible = False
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
        'cmnuCombineClientPosition
        '
        Me.cmnuCombineClientPosition.Name = "cmnuCombineClientPosition"
        Me.cmnuCombineClientPosition.Size = New System.Drawing.Size(256, 22)
        Me.cmnuCombineClientPosition.Text = "Combined Client Position"
        Me.cmnuCombineClientPosition.Visible = False
        '
        'cmnuSPOTClPosnBOD
        '
        Me.cmnuSPOTClPosnBOD.Name = "cmnuSPOTClPosnBOD"
        Me.cmnuSPOTClPosnBOD.Size = New System.Drawing.Size(256, 22)
        Me.cmnuSPOTClPosnBOD.Text = "MCX Client BOD Position"
        Me.cmnuSPOTClPosnBOD.Visible = False
        '
        'cmnuBranchWiseCashSummary
        '
        Me.cmnuBranchWiseCashSummary.Name = "cmnuBranchWiseCashSummary"
        Me.cmnuBranchWiseCashSummary.Size = New System.Drawing.Size(256, 22)
        Me.cmnuBranchWiseCashSummary.Text = "Branch Wise Cash Summary"
        Me.cmnuBranchWiseCashSummary.Visible = False
        '
        'cmnuBranchWiseFNOSummary
        '
        Me.cmnuBranchWiseFNOSummary.Name = "cmnuBranchWiseFNOSummary"
        Me.cmnuBranchWiseFNOSummary.Size = New System.Drawing.Size(256, 22)
        Me.cmnuBranchWiseFNOSummary.Text = "Branch Wise FNO Summary"
        Me.cmnuBranchWiseFNOSummary.Visible = False
        '
        'cmnuCommCombinedClPosn
        '
        Me.cmnuCommCombinedClPosn.Name = "cmnuCommCombinedClPosn"
        Me.cmnuCommCombinedClPosn.Size = New System.Drawing.Size(256, 22)
        Me.cmnuCommCombinedClPosn.Text = "Commodity Combined Client Position"
        Me.cmnuCommCombinedClPosn.Visible = False
        '
        'cmnuCombinedScripCashQty
        '
        Me.cmnuCombinedScripCashQty.Name = "cmnuCombinedScripCashQty"
        Me.cmnuCombinedScripCashQty.Size = New System.Drawing.Size(256, 22)
        Me.cmnuCombinedScripCashQty.Text = "Combined Scripwise Cash Qty"
        Me.cmnuCombinedScripCashQty.Visible = False
        '
        'cmnuCLPosnBODTM
        '
        Me.cmnuCLPosnBODTM.Name = "cmnuCLPosnBODTM"
        Me.cmnuCLPosnBODTM.Size = New System.Drawing.Size(256, 22)
        Me.cmnuCLPosnBODTM.Text = "Client Position BOD TM "
        '
        'cmnuCollateralReport
        '
        Me.cmnuCollateralReport.Name = "cmnuCollateralReport"
        Me.cmnuCollateralReport.Size = New System.Drawing.Size(243, 22)
        Me.cmnuCollateralReport.Text = "Collateral Report"
        Me.cmnuCollateralReport.Visible = False
        '
        'pnlFind
        '
        Me.pnlFind.Anchor = CType((System.Windows.Forms.AnchorStyles.Top Or System.Windows.Forms.AnchorStyles.Right), System.Windows.Forms.AnchorStyles)
        Me.pnlFind.Controls.Add(Me.btnHide)
        Me.pnlFind.Controls.Add(Me.btnPrevious)
        Me.pnlFind.Controls.Add(Me.btnNext)
        Me.pnlFind.Controls.Add(Me.btnFind)
        Me.pnlFind.Controls.Add(Me.xtbFind)
        Me.pnlFind.Controls.Add(Me.lblFind)
        Me.pnlFind.Location = New System.Drawing.Point(587, 0)
        Me.pnlFind.Name = "pnlFind"
        Me.pnlFind.Size = New System.Drawing.Size(392, 28)
        Me.pnlFind.TabIndex = 9
        Me.pnlFind.Visible = False
        '
        'btnHide
        '
        Me.btnHide.BackgroundImage = CType(resources.GetObject("btnHide.BackgroundImage"), System.Drawing.Image)
        Me.btnHide.BackgroundImageLayout = System.Windows.Forms.ImageLayout.Stretch
        Me.btnHide.Location = New System.Drawing.Point(367, 6)
        Me.btnHide.Name = "btnHide"
        Me.btnHide.Size = New System.Drawing.Size(18, 18)
        Me.btnHide.TabIndex = 5
        Me.btnHide.UseVisualStyleBackColor = True
        '
        'btnPrevious
        '
        Me.btnPrevious.Enabled = False
        Me.btnPrevious.Location = New System.Drawing.Point(306, 4)
        Me.btnPrevious.Name = "btnPrevious"
        Me.btnPrevious.Size = New System.Drawing.Size(55, 23)
        Me.btnPrevious.TabIndex = 4
        Me.btnPrevious.Text = "Prev"
        Me.btnPrevious.UseVisualStyleBackColor = True
        '
        'btnNext
        '
        Me.btnNext.Enabled = False
        Me.btnNext.Location = New System.Drawing.Point(245, 4)
        Me.btnNext.Name = "btnNext"
        Me.btnNext.Size = New System.Drawing.Size(55, 23)
        Me.btnNext.TabIndex = 3
        Me.btnNext.Text = "Next"
        Me.btnNext.UseVisualStyleBackColor = True
        '
        'btnFind
        '
        Me.btnFind.Location = New System.Drawing.Point(184, 4)
        Me.btnFind.Name = "btnFind"
        Me.btnFind.Size = New System.Drawing.Size(55, 23)
        Me.btnFind.TabIndex = 2
        Me.btnFind.Text = "Find"
        Me.btnFind.UseVisualStyleBackColor = True
        '
        'xtbFind
        '
        Me.xtbFind.Alignment = 0
        Me.xtbFind.AllowDefaultDate = True
        Me.xtbFind.AllowNegative = False
        Me.xtbFind.AllowSpaces = True
        Me.xtbFind.AllowSplChars = False
        Me.xtbFind.Appearance = 0
        Me.xtbFind.AssocCtl = ""
        Me.xtbFind.AutoCorrectDates = True
        Me.xtbFind.BackColor = System.Drawing.Color.FromArgb(CType(CType(191, Byte), Integer), CType(CType(227, Byte), Integer), CType(CType(247, Byte), Integer))
        Me.xtbFind.BorderStyle1 = 1
        Me.xtbFind.CaseType = CType(1, Short)
        Me.xtbFind.DataType = CType(0, Short)
        Me.xtbFind.DateMask = "dd/mm/yyyy"
        Me.xtbFind.DecimalPlaces = 2
        Me.xtbFind.DefaultText = ""
        Me.xtbFind.DisabledColor = System.Drawing.Color.FromArgb(CType(CType(221, Byte), Integer), CType(CType(221, Byte), Integer), CType(CType(221, Byte), Integer))
        Me.xtbFind.Editable = True
        Me.xtbFind.FieldName = ""
        Me.xtbFind.ForeColor = System.Drawing.Color.Gray
        Me.xtbFind.GotFocusColor = System.Drawing.Color.FromArgb(CType(CType(192, Byte), Integer), CType(CType(255, Byte), Integer), CType(CType(255, Byte), Integer))
        Me.xtbFind.InlineLabel = ""
        Me.xtbFind.Location = New System.Drawing.Point(73, 4)
        Me.xtbFind.LockedColor = System.Drawing.Color.FromArgb(CType(CType(190, Byte), Integer), CType(CType(222, Byte), Integer), CType(CType(223, Byte), Integer))
        Me.xtbFind.LockedForeColor = System.Drawing.Color.FromArgb(CType(CType(0, Byte), Integer), CType(CType(0, Byte), Integer), CType(CType(255, Byte), Integer))
        Me.xtbFind.LostFocusColor = System.Drawing.Color.FromArgb(CType(CType(220, Byte), Integer), CType(CType(240, Byte), Integer), CType(CType(255, Byte), Integer))
        Me.xtbFind.MaintainState = True
        Me.xtbFind.MustFillColor = System.Drawing.Color.FromArgb(CType(CType(191, Byte), Integer), CType(CType(227, Byte), Integer), CType(CType(247, Byte), Integer))
        Me.xtbFind.Name = "xtbFind"
        Me.xtbFind.Persist = False
        Me.xtbFind.RangeMax = 0.0R
        Me.xtbFind.RangeMin = 0.0R
        Me.xtbFind.Required = False
        Me.xtbFind.SaveData = True
        Me.xtbFind.Size = New System.Drawing.Size(105, 21)
        Me.xtbFind.TabIndex = 1
        Me.xtbFind.TabOnReturnKey = True
        Me.xtbFind.Text = "Enter any input"
        Me.xtbFind.ValidData = True
        Me.xtbFind.ValidKeys = ""
        Me.xtbFind.ValidKeysData = Nothing
        '
        'lblFind
        '
        Me.lblFind.AutoSize = True
        Me.lblFind.Location = New System.Drawing.Point(7, 7)
        Me.lblFind.Name = "lblFind"
        Me.lblFind.Size = New System.Drawing.Size(60, 13)
        Me.lblFind.TabIndex = 0
        Me.lblFind.Text = "Find in Grid"
        '
        'cmnuFind
        '
        Me.cmnuFind.Items.AddRange(New System.Windows.Forms.ToolStripItem() {Me.mnuFind, Me.mnuNext, Me.mnuPrevious})
        Me.cmnuFind.Name = "cmnuFind"
        Me.cmnuFind.Size = New System.Drawing.Size(161, 70)
        '
        'mnuFind
        '
        Me.mnuFind.Name = "mnuFind"
        Me.mnuFind.ShortcutKeys = CType((System.Windows.Forms.Keys.Control Or System.Windows.Forms.Keys.F), System.Windows.Forms.Keys)
        Me.mnuFind.Size = New System.Drawing.Size(160, 22)
        Me.mnuFind.Text = "Find"
        Me.mnuFind.Visible = False
        '
        'mnuNext
        '
        Me.mnuNext.Name = "mnuNext"
        Me.mnuNext.ShortcutKeys = CType((System.Windows.Forms.Keys.Control Or System.Windows.Forms.Keys.N), System.Windows.Forms.Keys)
        Me.mnuNext.Size = New System.Drawing.Size(160, 22)
        Me.mnuNext.Text = "Next"
        Me.mnuNext.Visible = False
        '
        'mnuPrevious
        '
        Me.mnuPrevious.Name = "mnuPrevious"
        Me.mnuPrevious.ShortcutKeys = CType((System.Windows.Forms.Keys.Control Or System.Windows.Forms.Keys.P), System.Windows.Forms.Keys)
        Me.mnuPrevious.Size = New System.Drawing.Size(160, 22)
        Me.mnuPrevious.Text = "Previous"
        Me.mnuPrevious.Visible = False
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
        Me.xtbClientCode.AutoCompleteMode = System.Windows.Forms.AutoCompleteMode.SuggestAppend
        Me.xtbClientCode.AutoCorrectDates = True
        Me.xtbClientCode.BackColor = System.Drawing.Color.FromArgb(CType(CType(191, Byte), Integer), CType(CType(227, Byte), Integer), CType(CType(247, Byte), Integer))
        Me.xtbClientCode.BorderStyle1 = 1
        Me.xtbClientCode.CaseType = CType(1, Short)
        Me.xtbClientCode.DataType = CType(0, Short)
        Me.xtbClientCode.DateMask = "dd/mm/yyyy"
        Me.xtbClientCode.DecimalPlaces = 2
        Me.xtbClientCode.DefaultText = ""
        Me.xtbClientCode.DisabledColor = System.Drawing.Color.FromArgb(CType(CType(221, Byte), Integer), CType(CType(221, Byte), Integer), CType(CType(221, Byte), Integer))
        Me.xtbClientCode.Editable = True
        Me.xtbClientCode.FieldName = ""
        Me.xtbClientCode.ForeColor = System.Drawing.Color.Gray
        Me.xtbClientCode.GotFocusColor = System.Drawing.Color.FromArgb(CType(CType(192, Byte), Integer), CType(CType(255, Byte), Integer), CType(CType(255, Byte), Integer))
        Me.xtbClientCode.InlineLabel = ""
        Me.xtbClientCode.Location = New System.Drawing.Point(86, 6)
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
        Me.xtbClientCode.Size = New System.Drawing.Size(54, 21)
        Me.xtbClientCode.TabIndex = 1
        Me.xtbClientCode.TabOnReturnKey = True
        Me.xtbClientCode.ValidData = True
        Me.xtbClientCode.ValidKeys = ""
        Me.xtbClientCode.ValidKeysData = Nothing
        Me.xtbClientCode.Visible = False
        '
        'pnlSearchTrades
        '
        Me.pnlSearchTrades.Anchor = CType((System.Windows.Forms.AnchorStyles.Bottom Or System.Windows.Forms.AnchorStyles.Right), System.Windows.Forms.AnchorStyles)
        Me.pnlSearchTrades.BackColor = System.Drawing.Color.Gray
        Me.pnlSearchTrades.Controls.Add(Me.grpSearchTrades)
        Me.pnlSearchTrades.ForeColor = System.Drawing.SystemColors.ControlText
        Me.pnlSearchTrades.Location = New System.Drawing.Point(393, 283)
        Me.pnlSearchTrades.Name = "pnlSearchTrades"
        Me.pnlSearchTrades.Size = New System.Drawing.Size(314, 144)
        Me.pnlSearchTrades.TabIndex = 13
        Me.pnlSearchTrades.Visible = False
        '
        'grpSearchTrades
        '
        Me.grpSearchTrades.Controls.Add(Me.xtbSearch)
        Me.grpSearchTrades.Controls.Add(Me.grbCodeName)
        Me.grpSearchTrades.Controls.Add(Me.grbSegment)
        Me.grpSearchTrades.Location = New System.Drawing.Point(10, 3)
        Me.grpSearchTrades.Name = "grpSearchTrades"
        Me.grpSearchTrades.Size = New System.Drawing.Size(301, 136)
        Me.grpSearchTrades.TabIndex = 0
        Me.grpSearchTrades.TabStop = False
        Me.grpSearchTrades.Text = "Search Trades"
        '
        'xtbSearch
        '
        Me.xtbSearch.BackColor = System.Drawing.Color.FromArgb(CType(CType(191, Byte), Integer), CType(CType(227, Byte), Integer), CType(CType(247, Byte), Integer))
        Me.xtbSearch.Location = New System.Drawing.Point(50, 110)
        Me.xtbSearch.MaxLength = 30
        Me.xtbSearch.Name = "xtbSearch"
        Me.xtbSearch.Size = New System.Drawing.Size(207, 21)
        Me.xtbSearch.TabIndex = 2
        '
        'grbCodeName
        '
        Me.grbCodeName.Controls.Add(Me.optScrip)
        Me.grbCodeName.Controls.Add(Me.optCode)
        Me.grbCodeName.Location = New System.Drawing.Point(6, 60)
        Me.grbCodeName.Name = "grbCodeName"
        Me.grbCodeName.Size = New System.Drawing.Size(287, 44)
        Me.grbCodeName.TabIndex = 1
        Me.grbCodeName.TabStop = False
        Me.grbCodeName.Text = "Code Or Name"
        '
        'optScrip
        '
        Me.optScrip.AutoSize = True
        Me.optScrip.Checked = True
        Me.optScrip.Location = New System.Drawing.Point(123, 14)
        Me.optScrip.Name = "optScrip"
        Me.optScrip.Size = New System.Drawing.Size(78, 17)
        Me.optScrip.TabIndex = 1
        Me.optScrip.TabStop = True
        Me.optScrip.Text = "Scrip Name"
        Me.optScrip.UseVisualStyleBackColor = True
        '
        'optCode
        '
        Me.optCode.AutoSize = True
        Me.optCode.Location = New System.Drawing.Point(41, 14)
        Me.optCode.Name = "optCode"
        Me.optCode.Size = New System.Drawing.Size(76, 17)
        Me.optCode.TabIndex = 0
        Me.optCode.Text = "Scrip Code"
        Me.optCode.UseVisualStyleBackColor = True
        '
        'grbSegment
        '
        Me.grbSegment.Controls.Add(Me.optNseFno)
        Me.grbSegment.Controls.Add(Me.optNSECash)
        Me.grbSegment.Controls.Add(Me.optBseCash)
        Me.grbSegment.Location = New System.Drawing.Point(6, 16)
        Me.grbSegment.Name = "grbSegment"
        Me.grbSegment.Size = New System.Drawing.Size(287, 38)
        Me.grbSegment.TabIndex = 0
        Me.grbSegment.TabStop = False
        Me.grbSegment.Text = "Segment"
        '
        'optNseFno
        '
        Me.optNseFno.AutoSize = True
        Me.optNseFno.Location = New System.Drawing.Point(197, 15)
        Me.optNseFno.Name = "optNseFno"
        Me.optNseFno.Size = New System.Drawing.Size(68, 17)
        Me.optNseFno.TabIndex = 2
        Me.optNseFno.Text = "NSE FNO"
        Me.optNseFno.UseVisualStyleBackColor = True
        '
        'optNSECash
        '
        Me.optNSECash.AutoSize = True
        Me.optNSECash.Location = New System.Drawing.Point(120, 15)
        Me.optNSECash.Name = "optNSECash"
        Me.optNSECash.Size = New System.Drawing.Size(71, 17)
        Me.optNSECash.TabIndex = 1
        Me.optNSECash.Text = "NSE Cash"
        Me.optNSECash.UseVisualStyleBackColor = True
        '
        'optBseCash
        '
        Me.optBseCash.AutoSize = True
        Me.optBseCash.Checked = True
        Me.optBseCash.Location = New System.Drawing.Point(44, 15)
        Me.optBseCash.Name = "optBseCash"
        Me.optBseCash.Size = New System.Drawing.Size(70, 17)
        Me.optBseCash.TabIndex = 0
        Me.optBseCash.TabStop = True
        Me.optBseCash.Text = "BSE Cash"
        Me.optBseCash.UseVisualStyleBackColor = True
        '
        'lblBracketStatus
        '
        Me.lblBracketStatus.AutoSize = True
        Me.lblBracketStatus.Font = New System.Drawing.Font("Tahoma", 8.25!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.lblBracketStatus.ForeColor = System.Drawing.Color.Red
        Me.lblBracketStatus.Location = New System.Drawing.Point(394, 9)
        Me.lblBracketStatus.Name = "lblBracketStatus"
        Me.lblBracketStatus.Size = New System.Drawing.Size(113, 13)
        Me.lblBracketStatus.TabIndex = 8
        Me.lblBracketStatus.Text = "( ) Means Negative"
        Me.lblBracketStatus.Visible = False
        '
        'chkShowAll
        '
        Me.chkShowAll.AutoSize = True
        Me.chkShowAll.Location = New System.Drawing.Point(192, 8)
        Me.chkShowAll.Name = "chkShowAll"
        Me.chkShowAll.Size = New System.Drawing.Size(66, 17)
        Me.chkShowAll.TabIndex = 2
        Me.chkShowAll.Text = "Show All"
        Me.chkShowAll.UseVisualStyleBackColor = True
        Me.chkShowAll.Visible = False
        '
        'tmrClRealTime
        '
        Me.tmrClRealTime.Interval = 60000
        '
        'pnlFilter
        '
        Me.pnlFilter.BorderStyle = System.Windows.Forms.BorderStyle.FixedSingle
        Me.pnlFilter.Controls.Add(Me.xtbStrikePrice)
        Me.pnlFilter.Controls.Add(Me.xtbScripName)
        Me.pnlFilter.Controls.Add(Me.lblExpiry)
        Me.pnlFilter.Controls.Add(Me.chkExpiry)
        Me.pnlFilter.Controls.Add(Me.dtpExpiry)
        Me.pnlFilter.Controls.Add(Me.lblStrikePrice)
        Me.pnlFilter.Controls.Add(Me.btnFilter)
        Me.pnlFilter.Controls.Add(Me.xtbpnlClientcode)
        Me.pnlFilter.Controls.Add(Me.xtbOptionType)
        Me.pnlFilter.Controls.Add(Me.lblOptionType)
        Me.pnlFilter.Controls.Add(Me.lblpnlClientCode)
        Me.pnlFilter.Controls.Add(Me.lblScripName)
        Me.pnlFilter.Controls.Add(Me.lstSegment)
        Me.pnlFilter.Controls.Add(Me.lblSegment)
        Me.pnlFilter.Controls.Add(Me.lstType)
        Me.pnlFilter.Location = New System.Drawing.Point(12, 5)
        Me.pnlFilter.Name = "pnlFilter"
        Me.pnlFilter.Size = New System.Drawing.Size(520, 65)
        Me.pnlFilter.TabIndex = 11
        Me.pnlFilter.Visible = False
        '
        'xtbStrikePrice
        '
        Me.xtbStrikePrice.Alignment = 0
        Me.xtbStrikePrice.AllowDefaultDate = True
        Me.xtbStrikePrice.AllowNegative = False
        Me.xtbStrikePrice.AllowSpaces = False
        Me.xtbStrikePrice.AllowSplChars = False
        Me.xtbStrikePrice.Appearance = 0
        Me.xtbStrikePrice.AssocCtl = ""
        Me.xtbStrikePrice.AutoCorrectDates = True
        Me.xtbStrikePrice.BackColor = System.Drawing.Color.FromArgb(CType(CType(191, Byte), Integer), CType(CType(227, Byte), Integer), CType(CType(247, Byte), Integer))
        Me.xtbStrikePrice.BorderStyle1 = 1
        Me.xtbStrikePrice.CaseType = CType(0, Short)
        Me.xtbStrikePrice.DataType = CType(6, Short)
        Me.xtbStrikePrice.DateMask = "dd/mm/yyyy"
        Me.xtbStrikePrice.DecimalPlaces = 2
        Me.xtbStrikePrice.DefaultText = ""
        Me.xtbStrikePrice.DisabledColor = System.Drawing.Color.FromArgb(CType(CType(221, Byte), Integer), CType(CType(221, Byte), Integer), CType(CType(221, Byte), Integer))
        Me.xtbStrikePrice.Editable = True
        Me.xtbStrikePrice.Enabled = False
        Me.xtbStrikePrice.FieldName = ""
        Me.xtbStrikePrice.ForeColor = System.Drawing.Color.Gray
        Me.xtbStrikePrice.GotFocusColor = System.Drawing.Color.FromArgb(CType(CType(192, Byte), Integer), CType(CType(255, Byte), Integer), CType(CType(255, Byte), Integer))
        Me.xtbStrikePrice.InlineLabel = ""
        Me.xtbStrikePrice.Location = New System.Drawing.Point(59, 39)
        Me.xtbStrikePrice.LockedColor = System.Drawing.Color.FromArgb(CType(CType(190, Byte), Integer), CType(CType(222, Byte), Integer), CType(CType(223, Byte), Integer))
        Me.xtbStrikePrice.LockedForeColor = System.Drawing.Color.FromArgb(CType(CType(0, Byte), Integer), CType(CType(0, Byte), Integer), CType(CType(255, Byte), Integer))
        Me.xtbStrikePrice.LostFocusColor = System.Drawing.Color.FromArgb(CType(CType(220, Byte), Integer), CType(CType(240, Byte), Integer), CType(CType(255, Byte), Integer))
        Me.xtbStrikePrice.MaintainState = True
        Me.xtbStrikePrice.MustFillColor = System.Drawing.Color.FromArgb(CType(CType(191, Byte), Integer), CType(CType(227, Byte), Integer), CType(CType(247, Byte), Integer))
        Me.xtbStrikePrice.Name = "xtbStrikePrice"
        Me.xtbStrikePrice.Persist = False
        Me.xtbStrikePrice.RangeMax = 0.0R
        Me.xtbStrikePrice.RangeMin = 0.0R
        Me.xtbStrikePrice.Required = False
        Me.xtbStrikePrice.SaveData = True
        Me.xtbStrikePrice.Size = New System.Drawing.Size(76, 21)
        Me.xtbStrikePrice.TabIndex = 3
        Me.xtbStrikePrice.TabOnReturnKey = True
        Me.xtbStrikePrice.TextAlign = System.Windows.Forms.HorizontalAlignment.Right
        Me.xtbStrikePrice.ValidData = True
        Me.xtbStrikePrice.ValidKeys = ""
        Me.xtbStrikePrice.ValidKeysData = Nothing
        '
        'xtbScripName
        '
        Me.xtbScripName.Alignment = 0
        Me.xtbScripName.AllowDefaultDate = True
        Me.xtbScripName.AllowNegative = False
        Me.xtbScripName.AllowSpaces = True
        Me.xtbScripName.AllowSplChars = False
        Me.xtbScripName.Appearance = 0
        Me.xtbScripName.AssocCtl = ""
        Me.xtbScripName.AutoCorrectDates = True
        Me.xtbScripName.BackColor = System.Drawing.Color.FromArgb(CType(CType(191, Byte), Integer), CType(CType(227, Byte), Integer), CType(CType(247, Byte), Integer))
        Me.xtbScripName.BorderStyle1 = 1
        Me.xtbScripName.CaseType = CType(1, Short)
        Me.xtbScripName.DataType = CType(0, Short)
        Me.xtbScripName.DateMask = "dd/mm/yyyy"
        Me.xtbScripName.DecimalPlaces = 2
        Me.xtbScripName.DefaultText = ""
        Me.xtbScripName.DisabledColor = System.Drawing.Color.FromArgb(CType(CType(221, Byte), Integer), CType(CType(221, Byte), Integer), CType(CType(221, Byte), Integer))
        Me.xtbScripName.Editable = True
        Me.xtbScripName.FieldName = ""
        Me.xtbScripName.ForeColor = System.Drawing.Color.Gray
        Me.xtbScripName.GotFocusColor = System.Drawing.Color.FromArgb(CType(CType(192, Byte), Integer), CType(CType(255, Byte), Integer), CType(CType(255, Byte), Integer))
        Me.xtbScripName.InlineLabel = ""
        Me.xtbScripName.Location = New System.Drawing.Point(203, 7)
        Me.xtbScripName.LockedColor = System.Drawing.Color.FromArgb(CType(CType(190, Byte), Integer), CType(CType(222, Byte), Integer), CType(CType(223, Byte), Integer))
        Me.xtbScripName.LockedForeColor = System.Drawing.Color.FromArgb(CType(CType(0, Byte), Integer), CType(CType(0, Byte), Integer), CType(CType(255, Byte), Integer))
        Me.xtbScripName.LostFocusColor = System.Drawing.Color.FromArgb(CType(CType(220, Byte), Integer), CType(CType(240, Byte), Integer), CType(CType(255, Byte), Integer))
        Me.xtbScripName.MaintainState = True
        Me.xtbScripName.MustFillColor = System.Drawing.Color.FromArgb(CType(CType(191, Byte), Integer), CType(CType(227, Byte), Integer), CType(CType(247, Byte), Integer))
        Me.xtbScripName.Name = "xtbScripName"
        Me.xtbScripName.Persist = False
        Me.xtbScripName.RangeMax = 0.0R
        Me.xtbScripName.RangeMin = 0.0R
        Me.xtbScripName.Required = False
        Me.xtbScripName.SaveData = True
        Me.xtbScripName.Size = New System.Drawing.Size(83, 21)
        Me.xtbScripName.TabIndex = 5
        Me.xtbScripName.TabOnReturnKey = True
        Me.xtbScripName.ValidData = True
        Me.xtbScripName.ValidKeys = ""
        Me.xtbScripName.ValidKeysData = Nothing
        '
        'lblExpiry
        '
        Me.lblExpiry.AutoSize = True
        Me.lblExpiry.Font = New System.Drawing.Font("Microsoft Sans Serif", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.lblExpiry.Location = New System.Drawing.Point(162, 41)
        Me.lblExpiry.Name = "lblExpiry"
        Me.lblExpiry.Size = New System.Drawing.Size(35, 13)
        Me.lblExpiry.TabIndex = 7
        Me.lblExpiry.Text = "Expiry"
        '
        'chkExpiry
        '
        Me.chkExpiry.AutoSize = True
        Me.chkExpiry.Enabled = False
        Me.chkExpiry.Location = New System.Drawing.Point(141, 41)
        Me.chkExpiry.Name = "chkExpiry"
        Me.chkExpiry.Size = New System.Drawing.Size(15, 14)
        Me.chkExpiry.TabIndex = 6
        Me.chkExpiry.UseVisualStyleBackColor = True
        Me.chkExpiry.Visible = False
        '
        'dtpExpiry
        '
        Me.dtpExpiry.Enabled = False
        Me.dtpExpiry.Format = System.Windows.Forms.DateTimePickerFormat.[Short]
        Me.dtpExpiry.Location = New System.Drawing.Point(203, 39)
        Me.dtpExpiry.MinDate = New Date(1900, 2, 25, 0, 0, 0, 0)
        Me.dtpExpiry.Name = "dtpExpiry"
        Me.dtpExpiry.Size = New System.Drawing.Size(83, 21)
        Me.dtpExpiry.TabIndex = 8
        '
        'lblStrikePrice
        '
        Me.lblStrikePrice.AutoSize = True
        Me.lblStrikePrice.Font = New System.Drawing.Font("Microsoft Sans Serif", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.lblStrikePrice.Location = New System.Drawing.Point(3, 41)
        Me.lblStrikePrice.Name = "lblStrikePrice"
        Me.lblStrikePrice.Size = New System.Drawing.Size(57, 13)
        Me.lblStrikePrice.TabIndex = 2
        Me.lblStrikePrice.Text = "Strikeprice"
        '
        'btnFilter
        '
        Me.btnFilter.Location = New System.Drawing.Point(444, 23)
        Me.btnFilter.Name = "btnFilter"
        Me.btnFilter.Size = New System.Drawing.Size(66, 23)
        Me.btnFilter.TabIndex = 13
        Me.btnFilter.Text = "Filter"
        Me.btnFilter.UseVisualStyleBackColor = True
        '
        'xtbpnlClientcode
        '
        Me.xtbpnlClientcode.Alignment = 0
        Me.xtbpnlClientcode.AllowDefaultDate = True
        Me.xtbpnlClientcode.AllowNegative = False
        Me.xtbpnlClientcode.AllowSpaces = True
        Me.xtbpnlClientcode.AllowSplChars = False
        Me.xtbpnlClientcode.Appearance = 0
        Me.xtbpnlClientcode.AssocCtl = ""
        Me.xtbpnlClientcode.AutoCorrectDates = True
        Me.xtbpnlClientcode.BackColor = System.Drawing.Color.FromArgb(CType(CType(191, Byte), Integer), CType(CType(227, Byte), Integer), CType(CType(247, Byte), Integer))
        Me.xtbpnlClientcode.BorderStyle1 = 1
        Me.xtbpnlClientcode.CaseType = CType(0, Short)
        Me.xtbpnlClientcode.DataType = CType(5, Short)
        Me.xtbpnlClientcode.DateMask = "dd/mm/yyyy"
        Me.xtbpnlClientcode.DecimalPlaces = 0
        Me.xtbpnlClientcode.DefaultText = ""
        Me.xtbpnlClientcode.DisabledColor = System.Drawing.Color.FromArgb(CType(CType(221, Byte), Integer), CType(CType(221, Byte), Integer), CType(CType(221, Byte), Integer))
        Me.xtbpnlClientcode.Editable = True
        Me.xtbpnlClientcode.FieldName = ""
        Me.xtbpnlClientcode.ForeColor = System.Drawing.Color.Gray
        Me.xtbpnlClientcode.GotFocusColor = System.Drawing.Color.FromArgb(CType(CType(192, Byte), Integer), CType(CType(255, Byte), Integer), CType(CType(255, Byte), Integer))
        Me.xtbpnlClientcode.InlineLabel = ""
        Me.xtbpnlClientcode.Location = New System.Drawing.Point(363, 39)
        Me.xtbpnlClientcode.LockedColor = System.Drawing.Color.FromArgb(CType(CType(190, Byte), Integer), CType(CType(222, Byte), Integer), CType(CType(223, Byte), Integer))
        Me.xtbpnlClientcode.LockedForeColor = System.Drawing.Color.FromArgb(CType(CType(0, Byte), Integer), CType(CType(0, Byte), Integer), CType(CType(255, Byte), Integer))
        Me.xtbpnlClientcode.LostFocusColor = System.Drawing.Color.FromArgb(CType(CType(220, Byte), Integer), CType(CType(240, Byte), Integer), CType(CType(255, Byte), Integer))
        Me.xtbpnlClientcode.MaintainState = True
        Me.xtbpnlClientcode.MustFillColor = System.Drawing.Color.FromArgb(CType(CType(191, Byte), Integer), CType(CType(227, Byte), Integer), CType(CType(247, Byte), Integer))
        Me.xtbpnlClientcode.Name = "xtbpnlClientcode"
        Me.xtbpnlClientcode.Persist = False
        Me.xtbpnlClientcode.RangeMax = 0.0R
        Me.xtbpnlClientcode.RangeMin = 0.0R
        Me.xtbpnlClientcode.Required = False
        Me.xtbpnlClientcode.SaveData = True
        Me.xtbpnlClientcode.Size = New System.Drawing.Size(75, 21)
        Me.xtbpnlClientcode.TabIndex = 12
        Me.xtbpnlClientcode.TabOnReturnKey = True
        Me.xtbpnlClientcode.ValidData = True
        Me.xtbpnlClientcode.ValidKeys = ""
        Me.xtbpnlClientcode.ValidKeysData = Nothing
        '
        'xtbOptionType
        '
        Me.xtbOptionType.Alignment = 0
        Me.xtbOptionType.AllowDefaultDate = True
        Me.xtbOptionType.AllowNegative = False
        Me.xtbOptionType.AllowSpaces = True
        Me.xtbOptionType.AllowSplChars = False
        Me.xtbOptionType.Appearance = 0
        Me.xtbOptionType.AssocCtl = ""
        Me.xtbOptionType.AutoCorrectDates = True
        Me.xtbOptionType.BackColor = System.Drawing.Color.FromArgb(CType(CType(191, Byte), Integer), CType(CType(227, Byte), Integer), CType(CType(247, Byte), Integer))
        Me.xtbOptionType.BorderStyle1 = 1
        Me.xtbOptionType.CaseType = CType(0, Short)
        Me.xtbOptionType.DataType = CType(4, Short)
        Me.xtbOptionType.DateMask = "dd/mm/yyyy"
        Me.xtbOptionType.DecimalPlaces = 0
        Me.xtbOptionType.DefaultText = ""
        Me.xtbOptionType.DisabledColor = System.Drawing.Color.FromArgb(CType(CType(221, Byte), Integer), CType(CType(221, Byte), Integer), CType(CType(221, Byte), Integer))
        Me.xtbOptionType.Editable = True
        Me.xtbOptionType.Enabled = False
        Me.xtbOptionType.FieldName = ""
        Me.xtbOptionType.ForeColor = System.Drawing.Color.Gray
        Me.xtbOptionType.GotFocusColor = System.Drawing.Color.FromArgb(CType(CType(192, Byte), Integer), CType(CType(255, Byte), Integer), CType(CType(255, Byte), Integer))
        Me.xtbOptionType.InlineLabel = ""
        Me.xtbOptionType.Location = New System.Drawing.Point(363, 8)
        Me.xtbOptionType.LockedColor = System.Drawing.Color.FromArgb(CType(CType(190, Byte), Integer), CType(CType(222, Byte), Integer), CType(CType(223, Byte), Integer))
        Me.xtbOptionType.LockedForeColor = System.Drawing.Color.FromArgb(CType(CType(0, Byte), Integer), CType(CType(0, Byte), Integer), CType(CType(255, Byte), Integer))
        Me.xtbOptionType.LostFocusColor = System.Drawing.Color.FromArgb(CType(CType(220, Byte), Integer), CType(CType(240, Byte), Integer), CType(CType(255, Byte), Integer))
        Me.xtbOptionType.MaintainState = True
        Me.xtbOptionType.MustFillColor = System.Drawing.Color.FromArgb(CType(CType(191, Byte), Integer), CType(CType(227, Byte), Integer), CType(CType(247, Byte), Integer))
        Me.xtbOptionType.Name = "xtbOptionType"
        Me.xtbOptionType.Persist = False
        Me.xtbOptionType.RangeMax = 3.0R
        Me.xtbOptionType.RangeMin = 0.0R
        Me.xtbOptionType.Required = True
        Me.xtbOptionType.SaveData = True
        Me.xtbOptionType.Size = New System.Drawing.Size(75, 21)
        Me.xtbOptionType.TabIndex = 10
        Me.xtbOptionType.TabOnReturnKey = True
        Me.xtbOptionType.ValidData = True
        Me.xtbOptionType.ValidKeys = ""
        Me.xtbOptionType.ValidKeysData = Nothing
        '
        'lblOptionType
        '
        Me.lblOptionType.AutoSize = True
        Me.lblOptionType.Font = New System.Drawing.Font("Microsoft Sans Serif", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.lblOptionType.Location = New System.Drawing.Point(292, 10)
        Me.lblOptionType.Name = "lblOptionType"
        Me.lblOptionType.Size = New System.Drawing.Size(65, 13)
        Me.lblOptionType.TabIndex = 9
        Me.lblOptionType.Text = "Option Type"
        '
        'lblpnlClientCode
        '
        Me.lblpnlClientCode.AutoSize = True
        Me.lblpnlClientCode.Font = New System.Drawing.Font("Microsoft Sans Serif", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.lblpnlClientCode.Location = New System.Drawing.Point(292, 41)
        Me.lblpnlClientCode.Name = "lblpnlClientCode"
        Me.lblpnlClientCode.Size = New System.Drawing.Size(61, 13)
        Me.lblpnlClientCode.TabIndex = 11
        Me.lblpnlClientCode.Text = "Client Code"
        '
        'lblScripName
        '
        Me.lblScripName.AutoSize = True
        Me.lblScripName.Font = New System.Drawing.Font("Microsoft Sans Serif", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.lblScripName.Location = New System.Drawing.Point(141, 10)
        Me.lblScripName.Name = "lblScripName"
        Me.lblScripName.Size = New System.Drawing.Size(62, 13)
        Me.lblScripName.TabIndex = 4
        Me.lblScripName.Text = "Scrip Name"
        '
        'lstSegment
        '
        Me.lstSegment.BackColor = System.Drawing.Color.FromArgb(CType(CType(191, Byte), Integer), CType(CType(227, Byte), Integer), CType(CType(247, Byte), Integer))
        Me.lstSegment.FormattingEnabled = True
        Me.lstSegment.Location = New System.Drawing.Point(59, 3)
        Me.lstSegment.Name = "lstSegment"
        Me.lstSegment.SelectionMode = System.Windows.Forms.SelectionMode.MultiExtended
        Me.lstSegment.Size = New System.Drawing.Size(76, 30)
        Me.lstSegment.TabIndex = 1
        '
        'lblSegment
        '
        Me.lblSegment.AutoSize = True
        Me.lblSegment.Font = New System.Drawing.Font("Microsoft Sans Serif", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.lblSegment.Location = New System.Drawing.Point(3, 10)
        Me.lblSegment.Name = "lblSegment"
        Me.lblSegment.Size = New System.Drawing.Size(49, 13)
        Me.lblSegment.TabIndex = 0
        Me.lblSegment.Text = "Segment"
        '
        'lstType
        '
        Me.lstType.BackColor = System.Drawing.Color.FromArgb(CType(CType(191, Byte), Integer), CType(CType(227, Byte), Integer), CType(CType(247, Byte), Integer))
        Me.lstType.FormattingEnabled = True
        Me.lstType.Items.AddRange(New Object() {"BOD", "INTRADAY"})
        Me.lstType.Location = New System.Drawing.Point(543, 8)
        Me.lstType.Name = "lstType"
        Me.lstType.Size = New System.Drawing.Size(76, 30)
        Me.lstType.TabIndex = 14
        Me.lstType.Visible = False
        '
        'cmbFilter1
        '
        Me.cmbFilter1.BackColor = System.Drawing.Color.Azure
        Me.cmbFilter1.DropDownStyle = System.Windows.Forms.ComboBoxStyle.DropDownList
        Me.cmbFilter1.FormattingEnabled = True
        Me.cmbFilter1.Location = New System.Drawing.Point(517, 22)
        Me.cmbFilter1.Name = "cmbFilter1"
        Me.cmbFilter1.Size = New System.Drawing.Size(94, 21)
        Me.cmbFilter1.TabIndex = 56
        Me.cmbFilter1.Visible = False
        '
        'chkIlliquidscrips
        '
        Me.chkIlliquidscrips.AutoSize = True
        Me.chkIlliquidscrips.Location = New System.Drawing.Point(264, 8)
        Me.chkIlliquidscrips.Name = "chkIlliquidscrips"
        Me.chkIlliquidscrips.Size = New System.Drawing.Size(87, 17)
        Me.chkIlliquidscrips.TabIndex = 3
        Me.chkIlliquidscrips.Text = "Illiquid Scrips"
        Me.chkIlliquidscrips.UseVisualStyleBackColor = True
        Me.chkIlliquidscrips.Visible = False
        '
        'ToolStripStatusLabel1
        '
        Me.ToolStripStatusLabel1.BackColor = System.Drawing.Color.Black
        Me.ToolStripStatusLabel1.Font = New System.Drawing.Font("Tahoma", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.ToolStripStatusLabel1.ForeColor = System.Drawing.Color.Lime
        Me.ToolStripStatusLabel1.Name = "ToolStripStatusLabel1"
        Me.ToolStripStatusLabel1.RightToLeft = System.Windows.Forms.RightToLeft.No
        Me.ToolStripStatusLabel1.Size = New System.Drawing.Size(88, 17)
        Me.ToolStripStatusLabel1.Text = "Combined LedBal"
        Me.ToolStripStatusLabel1.Visible = False
        '
        'ToolStripStatusLabel4
        '
        Me.ToolStripStatusLabel4.BackColor = System.Drawing.Color.Transparent
        Me.ToolStripStatusLabel4.Name = "ToolStripStatusLabel4"
        Me.ToolStripStatusLabel4.Size = New System.Drawing.Size(22, 17)
        Me.ToolStripStatusLabel4.Text = "     "
        '
        'ToolStripStatusLabel5
        '
        Me.ToolStripStatusLabel5.BackColor = System.Drawing.Color.Transparent
        Me.ToolStripStatusLabel5.Name = "ToolStripStatusLabel5"
        Me.ToolStripStatusLabel5.Size = New System.Drawing.Size(22, 17)
        Me.ToolStripStatusLabel5.Text = "     "
        '
        'ToolStripStatusLabel6
        '
        Me.ToolStripStatusLabel6.BackColor = System.Drawing.Color.Transparent
        Me.ToolStripStatusLabel6.Name = "ToolStripStatusLabel6"
        Me.ToolStripStatusLabel6.Size = New System.Drawing.Size(22, 17)
        Me.ToolStripStatusLabel6.Text = "     "
        '
        'lblSeries
        '
        Me.lblSeries.AutoSize = True
        Me.lblSeries.Font = New System.Drawing.Font("Tahoma", 8.25!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.lblSeries.ForeColor = System.Drawing.SystemColors.ControlText
        Me.lblSeries.Location = New System.Drawing.Point(199, 36)
        Me.lblSeries.Name = "lblSeries"
        Me.lblSeries.Size = New System.Drawing.Size(42, 13)
        Me.lblSeries.TabIndex = 4
        Me.lblSeries.Text = "Series"
        Me.lblSeries.Visible = False
        '
        'cmbFilter
        '
        Me.cmbFilter.BackColor = System.Drawing.Color.Azure
        Me.cmbFilter.DropDownStyle = System.Windows.Forms.ComboBoxStyle.DropDownList
        Me.cmbFilter.FormattingEnabled = True
        Me.cmbFilter.Location = New System.Drawing.Point(251, 31)
        Me.cmbFilter.Name = "cmbFilter"
        Me.cmbFilter.Size = New System.Drawing.Size(94, 21)
        Me.cmbFilter.TabIndex = 5
        Me.cmbFilter.Visible = False
        '
        'lbltemp
        '
        Me.lbltemp.AutoSize = True
        Me.lbltemp.Font = New System.Drawing.Font("Tahoma", 8.25!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.lbltemp.ForeColor = System.Drawing.SystemColors.ControlText
        Me.lbltemp.Location = New System.Drawing.Point(4, 8)
        Me.lbltemp.Name = "lbltemp"
        Me.lbltemp.Size = New System.Drawing.Size(19, 13)
        Me.lbltemp.TabIndex = 7
        Me.lbltemp.Text = "    "
        Me.lbltemp.Visible = False
        '
        'xtbxtra
        '
        Me.xtbxtra.Alignment = 0
        Me.xtbxtra.AllowDefaultDate = True
        Me.xtbxtra.AllowNegative = False
        Me.xtbxtra.AllowSpaces = True
        Me.xtbxtra.AllowSplChars = False
        Me.xtbxtra.Appearance = 0
        Me.xtbxtra.AssocCtl = ""
        Me.xtbxtra.AutoCompleteMode = System.Windows.Forms.AutoCompleteMode.SuggestAppend
        Me.xtbxtra.AutoCorrectDates = True
        Me.xtbxtra.BackColor = System.Drawing.Color.FromArgb(CType(CType(191, Byte), Integer), CType(CType(227, Byte), Integer), CType(CType(247, Byte), Integer))
        Me.xtbxtra.BorderStyle1 = 1
        Me.xtbxtra.CaseType = CType(1, Short)
        Me.xtbxtra.DataType = CType(0, Short)
        Me.xtbxtra.DateMask = "dd/mm/yyyy"
        Me.xtbxtra.DecimalPlaces = 2
        Me.xtbxtra.DefaultText = ""
        Me.xtbxtra.DisabledColor = System.Drawing.Color.FromArgb(CType(CType(221, Byte), Integer), CType(CType(221, Byte), Integer), CType(CType(221, Byte), Integer))
        Me.xtbxtra.Editable = True
        Me.xtbxtra.FieldName = ""
        Me.xtbxtra.ForeColor = System.Drawing.Color.Gray
        Me.xtbxtra.GotFocusColor = System.Drawing.Color.FromArgb(CType(CType(192, Byte), Integer), CType(CType(255, Byte), Integer), CType(CType(255, Byte), Integer))
        Me.xtbxtra.InlineLabel = ""
        Me.xtbxtra.Location = New System.Drawing.Point(86, 31)
        Me.xtbxtra.LockedColor = System.Drawing.Color.FromArgb(CType(CType(190, Byte), Integer), CType(CType(222, Byte), Integer), CType(CType(223, Byte), Integer))
        Me.xtbxtra.LockedForeColor = System.Drawing.Color.FromArgb(CType(CType(0, Byte), Integer), CType(CType(0, Byte), Integer), CType(CType(255, Byte), Integer))
        Me.xtbxtra.LostFocusColor = System.Drawing.Color.FromArgb(CType(CType(220, Byte), Integer), CType(CType(240, Byte), Integer), CType(CType(255, Byte), Integer))
        Me.xtbxtra.MaintainState = True
        Me.xtbxtra.MustFillColor = System.Drawing.Color.FromArgb(CType(CType(191, Byte), Integer), CType(CType(227, Byte), Integer), CType(CType(247, Byte), Integer))
        Me.xtbxtra.Name = "xtbxtra"
        Me.xtbxtra.Persist = False
        Me.xtbxtra.RangeMax = 0.0R
        Me.xtbxtra.RangeMin = 0.0R
        Me.xtbxtra.Required = False
        Me.xtbxtra.SaveData = True
        Me.xtbxtra.Size = New System.Drawing.Size(100, 21)
        Me.xtbxtra.TabIndex = 55
        Me.xtbxtra.TabOnReturnKey = True
        Me.xtbxtra.ValidData = True
        Me.xtbxtra.ValidKeys = ""
        Me.xtbxtra.ValidKeysData = Nothing
        Me.xtbxtra.Visible = False
        '
        'lblxtra
        '
        Me.lblxtra.AutoSize = True
        Me.lblxtra.Font = New System.Drawing.Font("Tahoma", 8.25!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.lblxtra.ForeColor = System.Drawing.SystemColors.ControlText
        Me.lblxtra.Location = New System.Drawing.Point(12, 34)
        Me.lblxtra.Name = "lblxtra"
        Me.lblxtra.Size = New System.Drawing.Size(31, 13)
        Me.lblxtra.TabIndex = 54
        Me.lblxtra.Text = "Xtra"
        Me.lblxtra.Visible = False
        '
        'radLedBal
        '
        Me.radLedBal.AutoSize = True
        Me.radLedBal.Location = New System.Drawing.Point(438, 34)
        Me.radLedBal.Name = "radLedBal"
        Me.radLedBal.Size = New System.Drawing.Size(59, 17)
        Me.radLedBal.TabIndex = 51
        Me.radLedBal.Text = "Led Bal"
        Me.radLedBal.UseVisualStyleBackColor = True
        Me.radLedBal.Visible = False
        '
        'radPerc
        '
        Me.radPerc.AutoSize = True
        Me.radPerc.Location = New System.Drawing.Point(396, 33)
        Me.radPerc.Name = "radPerc"
        Me.radPerc.Size = New System.Drawing.Size(36, 17)
        Me.radPerc.TabIndex = 52
        Me.radPerc.Text = "%"
        Me.radPerc.UseVisualStyleBackColor = True
        Me.radPerc.Visible = False
        '
        'radShowALL
        '
        Me.radShowALL.AutoSize = True
        Me.radShowALL.Checked = True
        Me.radShowALL.Location = New System.Drawing.Point(354, 33)
        Me.radShowALL.Name = "radShowALL"
        Me.radShowALL.Size = New System.Drawing.Size(36, 17)
        Me.radShowALL.TabIndex = 53
        Me.radShowALL.TabStop = True
        Me.radShowALL.Text = "All"
        Me.radShowALL.UseVisualStyleBackColor = True
        Me.radShowALL.Visible = False
        '
        'lblILLiquidScrip
        '
        Me.lblILLiquidScrip.AutoSize = True
        Me.lblILLiquidScrip.Font = New System.Drawing.Font("Tahoma", 8.25!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.lblILLiquidScrip.ForeColor = System.Drawing.Color.Red
        Me.lblILLiquidScrip.Location = New System.Drawing.Point(530, 8)
        Me.lblILLiquidScrip.Name = "lblILLiquidScrip"
        Me.lblILLiquidScrip.Size = New System.Drawing.Size(39, 13)
        Me.lblILLiquidScrip.TabIndex = 57
        Me.lblILLiquidScrip.Text = "Client"
        Me.lblILLiquidScrip.Visible = False
        '
        'chkTMCode
        '
        Me.chkTMCode.AutoSize = True
        Me.chkTMCode.Location = New System.Drawing.Point(521, 13)
        Me.chkTMCode.Name = "chkTMCode"
        Me.chkTMCode.Size = New System.Drawing.Size(68, 17)
        Me.chkTMCode.TabIndex = 15
        Me.chkTMCode.Text = "TM Code"
        Me.chkTMCode.UseVisualStyleBackColor = True
        Me.chkTMCode.Visible = False
        '
        'xtbFamily
        '
        Me.xtbFamily.Alignment = 0
        Me.xtbFamily.AllowDefaultDate = True
        Me.xtbFamily.AllowNegative = False
        Me.xtbFamily.AllowSpaces = True
        Me.xtbFamily.AllowSplChars = False
        Me.xtbFamily.Appearance = 0
        Me.xtbFamily.AssocCtl = ""
        Me.xtbFamily.AutoCorrectDates = True
        Me.xtbFamily.BackColor = System.Drawing.Color.FromArgb(CType(CType(191, Byte), Integer), CType(CType(227, Byte), Integer), CType(CType(247, Byte), Integer))
        Me.xtbFamily.BorderStyle1 = 1
        Me.xtbFamily.CaseType = CType(0, Short)
        Me.xtbFamily.DataType = CType(0, Short)
        Me.xtbFamily.DateMask = "dd/mm/yyyy"
        Me.xtbFamily.DecimalPlaces = 2
        Me.xtbFamily.DefaultText = ""
        Me.xtbFamily.DisabledColor = System.Drawing.Color.FromArgb(CType(CType(221, Byte), Integer), CType(CType(221, Byte), Integer), CType(CType(221, Byte), Integer))
        Me.xtbFamily.Editable = True
        Me.xtbFamily.FieldName = ""
        Me.xtbFamily.ForeColor = System.Drawing.Color.Black
        Me.xtbFamily.GotFocusColor = System.Drawing.Color.FromArgb(CType(CType(192, Byte), Integer), CType(CType(255, Byte), Integer), CType(CType(255, Byte), Integer))
        Me.xtbFamily.InlineLabel = ""
        Me.xtbFamily.Location = New System.Drawing.Point(498, 4)
        Me.xtbFamily.LockedColor = System.Drawing.Color.FromArgb(CType(CType(190, Byte), Integer), CType(CType(222, Byte), Integer), CType(CType(223, Byte), Integer))
        Me.xtbFamily.LockedForeColor = System.Drawing.Color.FromArgb(CType(CType(0, Byte), Integer), CType(CType(0, Byte), Integer), CType(CType(255, Byte), Integer))
        Me.xtbFamily.LostFocusColor = System.Drawing.Color.FromArgb(CType(CType(220, Byte), Integer), CType(CType(240, Byte), Integer), CType(CType(255, Byte), Integer))
        Me.xtbFamily.MaintainState = True
        Me.xtbFamily.MustFillColor = System.Drawing.Color.FromArgb(CType(CType(191, Byte), Integer), CType(CType(227, Byte), Integer), CType(CType(247, Byte), Integer))
        Me.xtbFamily.Name = "xtbFamily"
        Me.xtbFamily.Persist = False
        Me.xtbFamily.RangeMax = 0.0R
        Me.xtbFamily.RangeMin = 0.0R
        Me.xtbFamily.Required = False
        Me.xtbFamily.SaveData = True
        Me.xtbFamily.Size = New System.Drawing.Size(100, 21)
        Me.xtbFamily.TabIndex = 15
        Me.xtbFamily.TabOnReturnKey = True
        Me.xtbFamily.ValidData = True
        Me.xtbFamily.ValidKeys = ""
        Me.xtbFamily.ValidKeysData = Nothing
        Me.xtbFamily.Visible = False
        '
        'cmbSelectColourCol
        '
        Me.cmbSelectColourCol.Anchor = CType((((System.Windows.Forms.AnchorStyles.Top Or System.Windows.Forms.AnchorStyles.Bottom) _
            Or System.Windows.Forms.AnchorStyles.Left) _
            Or System.Windows.Forms.AnchorStyles.Right), System.Windows.Forms.AnchorStyles)
        Me.cmbSelectColourCol.Location = New System.Drawing.Point(860, 29)
        Me.cmbSelectColourCol.Name = "cmbSelectColourCol"
        Me.cmbSelectColourCol.Properties.Appearance.BackColor = System.Drawing.Color.FromArgb(CType(CType(191, Byte), Integer), CType(CType(227, Byte), Integer), CType(CType(247, Byte), Integer))
        Me.cmbSelectColourCol.Properties.Appearance.Options.UseBackColor = True
        Me.cmbSelectColourCol.Properties.Buttons.AddRange(New DevExpress.XtraEditors.Controls.EditorButton() {New DevExpress.XtraEditors.Controls.EditorButton(DevExpress.XtraEditors.Controls.ButtonPredefines.Combo)})
        Me.cmbSelectColourCol.Properties.TextEditStyle = DevExpress.XtraEditors.Controls.TextEditStyles.DisableTextEditor
        Me.cmbSelectColourCol.Size = New System.Drawing.Size(112, 20)
        Me.cmbSelectColourCol.TabIndex = 84
        Me.cmbSelectColourCol.Visible = False
        '
        'lblColour
        '
        Me.lblColour.Anchor = CType((((System.Windows.Forms.AnchorStyles.Top Or System.Windows.Forms.AnchorStyles.Bottom) _
            Or System.Windows.Forms.AnchorStyles.Left) _
            Or System.Windows.Forms.AnchorStyles.Right), System.Windows.Forms.AnchorStyles)
        Me.lblColour.AutoSize = True
        Me.lblColour.Font = New System.Drawing.Font("Tahoma", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.lblColour.Location = New System.Drawing.Point(799, 32)
        Me.lblColour.Name = "lblColour"
        Me.lblColour.Size = New System.Drawing.Size(55, 13)
        Me.lblColour.TabIndex = 9
        Me.lblColour.Text = "Colour On"
        Me.lblColour.Visible = False
        '
        'StatusStrip1
        '
        Me.StatusStrip1.Font = New System.Drawing.Font("Tahoma", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.StatusStrip1.Items.AddRange(New System.Windows.Forms.ToolStripItem() {Me.tlpCashLedBal, Me.tlpSpace2, Me.tlpFNOLedBal, Me.tlpSpace3, Me.tlpCombLedBal, Me.ToolStripStatusLabel11, Me.tlpCurrencyLedBal, Me.ToolStripStatusLabel13, Me.tlpNCDEXLedBal, Me.ToolStripStatusLabel8, Me.tlpMCXLedbal, Me.ToolStripStatusLabel12, Me.tlpLastTradeTime, Me.tlpSpace1, Me.tlpTotalRows, Me.tldDisamtdivd})
        Me.StatusStrip1.Location = New System.Drawing.Point(0, 597)
        Me.StatusStrip1.Name = "StatusStrip1"
        Me.StatusStrip1.Size = New System.Drawing.Size(983, 22)
        Me.StatusStrip1.TabIndex = 85
        Me.StatusStrip1.Text = "StatusStrip1"
        '
        'tlpCashLedBal
        '
        Me.tlpCashLedBal.BackColor = System.Drawing.Color.Black
        Me.tlpCashLedBal.Font = New System.Drawing.Font("Tahoma", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.tlpCashLedBal.ForeColor = System.Drawing.Color.Lime
        Me.tlpCashLedBal.Name = "tlpCashLedBal"
        Me.tlpCashLedBal.RightToLeft = System.Windows.Forms.RightToLeft.No
        Me.tlpCashLedBal.Size = New System.Drawing.Size(65, 17)
        Me.tlpCashLedBal.Text = "Cash LedBal"
        Me.tlpCashLedBal.Visible = False
        '
        'tlpSpace2
        '
        Me.tlpSpace2.BackColor = System.Drawing.Color.Transparent
        Me.tlpSpace2.Name = "tlpSpace2"
        Me.tlpSpace2.Size = New System.Drawing.Size(22, 17)
        Me.tlpSpace2.Text = "     "
        '
        'tlpFNOLedBal
        '
        Me.tlpFNOLedBal.BackColor = System.Drawing.Color.Black
        Me.tlpFNOLedBal.Font = New System.Drawing.Font("Tahoma", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.tlpFNOLedBal.ForeColor = System.Drawing.Color.Lime
        Me.tlpFNOLedBal.Name = "tlpFNOLedBal"
        Me.tlpFNOLedBal.RightToLeft = System.Windows.Forms.RightToLeft.No
        Me.tlpFNOLedBal.Size = New System.Drawing.Size(62, 17)
        Me.tlpFNOLedBal.Text = "FNO LedBal"
        Me.tlpFNOLedBal.Visible = False
        '
        'tlpSpace3
        '
        Me.tlpSpace3.BackColor = System.Drawing.Color.Transparent
        Me.tlpSpace3.Name = "tlpSpace3"
        Me.tlpSpace3.Size = New System.Drawing.Size(22, 17)
        Me.tlpSpace3.Text = "     "
        '
        'tlpCombLedBal
        '
        Me.tlpCombLedBal.BackColor = System.Drawing.Color.Black
        Me.tlpCombLedBal.Font = New System.Drawing.Font("Tahoma", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.tlpCombLedBal.ForeColor = System.Drawing.Color.Lime
        Me.tlpCombLedBal.Name = "tlpCombLedBal"
        Me.tlpCombLedBal.RightToLeft = System.Windows.Forms.RightToLeft.No
        Me.tlpCombLedBal.Size = New System.Drawing.Size(88, 17)
        Me.tlpCombLedBal.Text = "Combined LedBal"
        Me.tlpCombLedBal.Visible = False
        '
        'ToolStripStatusLabel11
        '
        Me.ToolStripStatusLabel11.BackColor = System.Drawing.Color.Transparent
        Me.ToolStripStatusLabel11.Name = "ToolStripStatusLabel11"
        Me.ToolStripStatusLabel11.Size = New System.Drawing.Size(22, 17)
        Me.ToolStripStatusLabel11.Text = "     "
        '
        'tlpCurrencyLedBal
        '
        Me.tlpCurrencyLedBal.BackColor = System.Drawing.Color.Black
        Me.tlpCurrencyLedBal.ForeColor = System.Drawing.Color.Lime
        Me.tlpCurrencyLedBal.Name = "tlpCurrencyLedBal"
        Me.tlpCurrencyLedBal.Size = New System.Drawing.Size(85, 17)
        Me.tlpCurrencyLedBal.Text = "Currency LedBal"
        Me.tlpCurrencyLedBal.Visible = False
        '
        'ToolStripStatusLabel13
        '
        Me.ToolStripStatusLabel13.BackColor = System.Drawing.Color.Transparent
        Me.ToolStripStatusLabel13.Name = "ToolStripStatusLabel13"
        Me.ToolStripStatusLabel13.Size = New System.Drawing.Size(22, 17)
        Me.ToolStripStatusLabel13.Text = "     "
        '
        'tlpNCDEXLedBal
        '
        Me.tlpNCDEXLedBal.BackColor = System.Drawing.Color.Black
        Me.tlpNCDEXLedBal.ForeColor = System.Drawing.Color.Lime
        Me.tlpNCDEXLedBal.Name = "tlpNCDEXLedBal"
        Me.tlpNCDEXLedBal.Size = New System.Drawing.Size(74, 17)
        Me.tlpNCDEXLedBal.Text = "NCDEX LedBal"
        Me.tlpNCDEXLedBal.Visible = False
        '
        'ToolStripStatusLabel8
        '
        Me.ToolStripStatusLabel8.BackColor = System.Drawing.Color.Transparent
        Me.ToolStripStatusLabel8.Name = "ToolStripStatusLabel8"
        Me.ToolStripStatusLabel8.Size = New System.Drawing.Size(22, 17)
        Me.ToolStripStatusLabel8.Text = "     "
        '
        'tlpMCXLedbal
        '
        Me.tlpMCXLedbal.BackColor = System.Drawing.Color.Black
        Me.tlpMCXLedbal.ForeColor = System.Drawing.Color.Lime
        Me.tlpMCXLedbal.Name = "tlpMCXLedbal"
        Me.tlpMCXLedbal.Size = New System.Drawing.Size(62, 17)
        Me.tlpMCXLedbal.Text = "MCX Ledbal"
        Me.tlpMCXLedbal.TextDirection = System.Windows.Forms.ToolStripTextDirection.Horizontal
        Me.tlpMCXLedbal.Visible = False
        '
        'ToolStripStatusLabel12
        '
        Me.ToolStripStatusLabel12.BackColor = System.Drawing.Color.Transparent
        Me.ToolStripStatusLabel12.Name = "ToolStripStatusLabel12"
        Me.ToolStripStatusLabel12.Size = New System.Drawing.Size(22, 17)
        Me.ToolStripStatusLabel12.Text = "     "
        '
        'tlpLastTradeTime
        '
        Me.tlpLastTradeTime.BackColor = System.Drawing.Color.FromArgb(CType(CType(128, Byte), Integer), CType(CType(64, Byte), Integer), CType(CType(0, Byte), Integer))
        Me.tlpLastTradeTime.ForeColor = System.Drawing.Color.FromArgb(CType(CType(255, Byte), Integer), CType(CType(255, Byte), Integer), CType(CType(192, Byte), Integer))
        Me.tlpLastTradeTime.Name = "tlpLastTradeTime"
        Me.tlpLastTradeTime.Size = New System.Drawing.Size(0, 17)
        Me.tlpLastTradeTime.Visible = False
        '
        'tlpSpace1
        '
        Me.tlpSpace1.BackColor = System.Drawing.Color.Transparent
        Me.tlpSpace1.Name = "tlpSpace1"
        Me.tlpSpace1.Size = New System.Drawing.Size(818, 17)
        Me.tlpSpace1.Spring = True
        '
        'tlpTotalRows
        '
        Me.tlpTotalRows.BackColor = System.Drawing.Color.Black
        Me.tlpTotalRows.Font = New System.Drawing.Font("Tahoma", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.tlpTotalRows.ForeColor = System.Drawing.Color.Lime
        Me.tlpTotalRows.Name = "tlpTotalRows"
        Me.tlpTotalRows.Padding = New System.Windows.Forms.Padding(5, 0, 0, 0)
        Me.tlpTotalRows.RightToLeft = System.Windows.Forms.RightToLeft.No
        Me.tlpTotalRows.Size = New System.Drawing.Size(18, 17)
        Me.tlpTotalRows.Text = "0"
        Me.tlpTotalRows.TextAlign = System.Drawing.ContentAlignment.MiddleRight
        '
        'tldDisamtdivd
        '
        Me.tldDisamtdivd.Name = "tldDisamtdivd"
        Me.tldDisamtdivd.RightToLeft = System.Windows.Forms.RightToLeft.No
        Me.tldDisamtdivd.Size = New System.Drawing.Size(0, 17)
        '
        'c1fgClientRealTime
        '
        Me.c1fgClientRealTime.AllowEditing = False
        Me.c1fgClientRealTime.Anchor = CType((((System.Windows.Forms.AnchorStyles.Top Or System.Windows.Forms.AnchorStyles.Bottom) _
            Or System.Windows.Forms.AnchorStyles.Left) _
            Or System.Windows.Forms.AnchorStyles.Right), System.Windows.Forms.AnchorStyles)
        Me.c1fgClientRealTime.AutoClipboard = True
        Me.c1fgClientRealTime.AutoSearch = C1.Win.C1FlexGrid.AutoSearchEnum.FromCursor
        Me.c1fgClientRealTime.AutoSearchDelay = 2.0R
        Me.c1fgClientRealTime.BorderStyle = C1.Win.C1FlexGrid.Util.BaseControls.BorderStyleEnum.FixedSingle
        Me.c1fgClientRealTime.ColumnInfo = "15,0,0,0,0,90,Columns:"
        Me.c1fgClientRealTime.Font = New System.Drawing.Font("Tahoma", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.c1fgClientRealTime.ForeColor = System.Drawing.SystemColors.Window
        Me.c1fgClientRealTime.Location = New System.Drawing.Point(0, 40)
        Me.c1fgClientRealTime.Name = "c1fgClientRealTime"
        Me.c1fgClientRealTime.Rows.Count = 1
        Me.c1fgClientRealTime.Rows.DefaultSize = 18
        Me.c1fgClientRealTime.SelectionMode = C1.Win.C1FlexGrid.SelectionModeEnum.CellRange
        Me.c1fgClientRealTime.Size = New System.Drawing.Size(979, 554)
        Me.c1fgClientRealTime.Styles = New C1.Win.C1FlexGrid.CellStyleCollection(resources.GetString("c1fgClientRealTime.Styles"))
        Me.c1fgClientRealTime.TabIndex = 86
        Me.c1fgClientRealTime.TabStop = False
        '
        'chkBranch
        '
        Me.chkBranch.Location = New System.Drawing.Point(493, 25)
        Me.chkBranch.Name = "chkBranch"
        Me.chkBranch.Properties.Appearance.Font = New System.Drawing.Font("Tahoma", 8.25!, System.Drawing.FontStyle.Bold)
        Me.chkBranch.Properties.Appearance.Options.UseFont = True
        Me.chkBranch.Properties.Caption = "Branch"
        Me.chkBranch.Size = New System.Drawing.Size(75, 19)
        Me.chkBranch.TabIndex = 87
        Me.chkBranch.Visible = False
        '
        'pnlExch
        '
        Me.pnlExch.Controls.Add(Me.lblExch)
        Me.pnlExch.Controls.Add(Me.chkBSE)
        Me.pnlExch.Controls.Add(Me.chkNSE)
        Me.pnlExch.Controls.Add(Me.chkFNO)
        Me.pnlExch.Controls.Add(Me.lblM2M)
        Me.pnlExch.Controls.Add(Me.chkIntraday)
        Me.pnlExch.Controls.Add(Me.chkHolding)
        Me.pnlExch.Controls.Add(Me.lblTradedToDay)
        Me.pnlExch.Controls.Add(Me.chkTradedToday)
        Me.pnlExch.Location = New System.Drawing.Point(2, 76)
        Me.pnlExch.Name = "pnlExch"
        Me.pnlExch.Size = New System.Drawing.Size(586, 26)
        Me.pnlExch.TabIndex = 88
        Me.pnlExch.Visible = False
        '
        'lblExch
        '
        Me.lblExch.AutoSize = True
        Me.lblExch.Font = New System.Drawing.Font("Tahoma", 8.25!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.lblExch.Location = New System.Drawing.Point(3, 5)
        Me.lblExch.Name = "lblExch"
        Me.lblExch.Size = New System.Drawing.Size(58, 13)
        Me.lblExch.TabIndex = 0
        Me.lblExch.Text = "Segment"
        Me.lblExch.Visible = False
        '
        'chkBSE
        '
        Me.chkBSE.AutoSize = True
        Me.chkBSE.Location = New System.Drawing.Point(67, 5)
        Me.chkBSE.Name = "chkBSE"
        Me.chkBSE.Size = New System.Drawing.Size(71, 17)
        Me.chkBSE.TabIndex = 1
        Me.chkBSE.Text = "BSE Cash"
        Me.chkBSE.UseVisualStyleBackColor = True
        Me.chkBSE.Visible = False
        '
        'chkNSE
        '
        Me.chkNSE.AutoSize = True
        Me.chkNSE.Location = New System.Drawing.Point(144, 5)
        Me.chkNSE.Name = "chkNSE"
        Me.chkNSE.Size = New System.Drawing.Size(72, 17)
        Me.chkNSE.TabIndex = 2
        Me.chkNSE.Text = "NSE Cash"
        Me.chkNSE.UseVisualStyleBackColor = True
        Me.chkNSE.Visible = False
        '
        'chkFNO
        '
        Me.chkFNO.AutoSize = True
        Me.chkFNO.Location = New System.Drawing.Point(222, 5)
        Me.chkFNO.Name = "chkFNO"
        Me.chkFNO.Size = New System.Drawing.Size(69, 17)
        Me.chkFNO.TabIndex = 3
        Me.chkFNO.Text = "NSE FNO"
        Me.chkFNO.UseVisualStyleBackColor = True
        Me.chkFNO.Visible = False
        '
        'lblM2M
        '
        Me.lblM2M.AutoSize = True
        Me.lblM2M.Font = New System.Drawing.Font("Tahoma", 8.25!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.lblM2M.Location = New System.Drawing.Point(299, 5)
        Me.lblM2M.Name = "lblM2M"
        Me.lblM2M.Size = New System.Drawing.Size(34, 13)
        Me.lblM2M.TabIndex = 4
        Me.lblM2M.Text = "M2M"
        Me.lblM2M.Visible = False
        '
        'chkIntraday
        '
        Me.chkIntraday.AutoSize = True
        Me.chkIntraday.Location = New System.Drawing.Point(403, 5)
        Me.chkIntraday.Name = "chkIntraday"
        Me.chkIntraday.Size = New System.Drawing.Size(68, 17)
        Me.chkIntraday.TabIndex = 6
        Me.chkIntraday.Text = "Intraday"
        Me.chkIntraday.UseVisualStyleBackColor = True
        Me.chkIntraday.Visible = False
        '
        'chkHolding
        '
        Me.chkHolding.AutoSize = True
        Me.chkHolding.Location = New System.Drawing.Point(339, 5)
        Me.chkHolding.Name = "chkHolding"
        Me.chkHolding.Size = New System.Drawing.Size(61, 17)
        Me.chkHolding.TabIndex = 5
        Me.chkHolding.Text = "Holding"
        Me.chkHolding.UseVisualStyleBackColor = True
        Me.chkHolding.Visible = False
        '
        'lblTradedToDay
        '
        Me.lblTradedToDay.AutoSize = True
        Me.lblTradedToDay.Font = New System.Drawing.Font("Tahoma", 8.25!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.lblTradedToDay.Location = New System.Drawing.Point(477, 5)
        Me.lblTradedToDay.Name = "lblTradedToDay"
        Me.lblTradedToDay.Size = New System.Drawing.Size(78, 13)
        Me.lblTradedToDay.TabIndex = 7
        Me.lblTradedToDay.Text = "Trade Today"
        Me.lblTradedToDay.Visible = False
        '
        'chkTradedToday
        '
        Me.chkTradedToday.AutoSize = True
        Me.chkTradedToday.Location = New System.Drawing.Point(559, 5)
        Me.chkTradedToday.Name = "chkTradedToday"
        Me.chkTradedToday.Size = New System.Drawing.Size(15, 14)
        Me.chkTradedToday.TabIndex = 8
        Me.chkTradedToday.UseVisualStyleBackColor = True
        Me.chkTradedToday.Visible = False
        '
        'chkFunded
        '
        Me.chkFunded.Location = New System.Drawing.Point(597, 78)
        Me.chkFunded.Name = "chkFunded"
        Me.chkFunded.Properties.Appearance.Font = New System.Drawing.Font("Tahoma", 8.25!, System.Drawing.FontStyle.Bold)
        Me.chkFunded.Properties.Appearance.Options.UseFont = True
        Me.chkFunded.Properties.Caption = "Funded"
        Me.chkFunded.Size = New System.Drawing.Size(75, 19)
        Me.chkFunded.TabIndex = 89
        Me.chkFunded.Visible = False
        '
        'chkCollateral
        '
        Me.chkCollateral.Location = New System.Drawing.Point(678, 78)
        Me.chkCollateral.Name = "chkCollateral"
        Me.chkCollateral.Properties.Appearance.Font = New System.Drawing.Font("Tahoma", 8.25!, System.Drawing.FontStyle.Bold)
        Me.chkCollateral.Properties.Appearance.Options.UseFont = True
        Me.chkCollateral.Properties.Caption = "Collateral"
        Me.chkCollateral.Size = New System.Drawing.Size(75, 19)
        Me.chkCollateral.TabIndex = 90
        Me.chkCollateral.Visible = False
        '
        'frmClientRealTime
        '
        Me.AutoScaleDimensions = New System.Drawing.SizeF(6.0!, 13.0!)
        Me.AutoScaleMode = System.Windows.Forms.AutoScaleMode.Font
        Me.BackColor = System.Drawing.Color.Azure
        Me.ClientSize = New System.Drawing.Size(983, 619)
        Me.Controls.Add(Me.chkBranch)
        Me.Controls.Add(Me.StatusStrip1)
        Me.Controls.Add(Me.lblILLiquidScrip)
        Me.Controls.Add(Me.c1fgClientRealTime)
        Me.Controls.Add(Me.cmbFilter1)
        Me.Controls.Add(Me.lblColour)
        Me.Controls.Add(Me.cmbSelectColourCol)
        Me.Controls.Add(Me.chkTMCode)
        Me.Controls.Add(Me.xtbxtra)
        Me.Controls.Add(Me.lblxtra)
        Me.Controls.Add(Me.pnlSearchTrades)
        Me.Controls.Add(Me.radShowALL)
        Me.Controls.Add(Me.radPerc)
        Me.Controls.Add(Me.radLedBal)
        Me.Controls.Add(Me.lbltemp)
        Me.Controls.Add(Me.lblBracketStatus)
        Me.Controls.Add(Me.chkShowAll)
        Me.Controls.Add(Me.chkIlliquidscrips)
        Me.Controls.Add(Me.pnlFind)
        Me.Controls.Add(Me.cmbFilter)
        Me.Controls.Add(Me.lblSeries)
        Me.Controls.Add(Me.xtbClientCode)
        Me.Controls.Add(Me.btnRetrive)
        Me.Controls.Add(Me.lblClientCode)
        Me.Controls.Add(Me.pnlFilter)
        Me.Controls.Add(Me.xtbFamily)
        Me.Controls.Add(Me.pnlExch)
        Me.Controls.Add(Me.chkFunded)
        Me.Controls.Add(Me.chkCollateral)
        Me.Font = New System.Drawing.Font("Tahoma", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.KeyPreview = True
        Me.MinimumSize = New System.Drawing.Size(850, 270)
        Me.Name = "frmClientRealTime"
        Me.StartPosition = System.Windows.Forms.FormStartPosition.CenterScreen
        Me.Text = " "
        Me.cmnuClntRealTime.ResumeLayout(False)
        Me.pnlFind.ResumeLayout(False)
        Me.pnlFind.PerformLayout()
        Me.cmnuFind.ResumeLayout(False)
        Me.pnlSearchTrades.ResumeLayout(False)
        Me.grpSearchTrades.ResumeLayout(False)
        Me.grpSearchTrades.PerformLayout()
        Me.grbCodeName.ResumeLayout(False)
        Me.grbCodeName.PerformLayout()
        Me.grbSegment.ResumeLayout(False)
        Me.grbSegment.PerformLayout()
        Me.pnlFilter.ResumeLayout(False)
        Me.pnlFilter.PerformLayout()
        CType(Me.cmbSelectColourCol.Properties, System.ComponentModel.ISupportInitialize).EndInit()
        Me.StatusStrip1.ResumeLayout(False)
        Me.StatusStrip1.PerformLayout()
        CType(Me.c1fgClientRealTime, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.chkBranch.Properties, System.ComponentModel.ISupportInitialize).EndInit()
        Me.pnlExch.ResumeLayout(False)
        Me.pnlExch.PerformLayout()
        CType(Me.chkFunded.Properties, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.chkCollateral.Properties, System.ComponentModel.ISupportInitialize).EndInit()
        Me.ResumeLayout(False)
        Me.PerformLayout()

    End Sub

End Class
End Namespace
