Namespace xHawkEyeClient
Partial Class frmDevXReport
    Inherits System.Windows.Forms.Form

    'NOTE: The following procedure is required by the Windows Form Designer
    'It can be modified using the Windows Form Designer.  
    'Do not modify it using the code editor.
   
    <System.Diagnostics.DebuggerStepThrough()> _
    Private Sub InitializeComponent()
        Me.components = New System.ComponentModel.Container
        Dim resources As System.ComponentModel.ComponentResourceManager = New System.ComponentModel.ComponentResourceManager(GetType(frmDevXReport))
        Dim StyleFormatCondition1 As DevExpress.XtraGrid.StyleFormatCondition = New DevExpress.XtraGrid.StyleFormatCondition
        Me.StyleController1 = New DevExpress.XtraEditors.StyleController(Me.components)
        Me.lbldisplay = New System.Windows.Forms.Label
        Me.btnShow = New System.Windows.Forms.Button
        Me.cmbTrends = New System.Windows.Forms.ComboBox
        Me.cmnuDevXReport = New System.Windows.Forms.ContextMenuStrip(Me.components)
        Me.cmnuRefresh = New System.Windows.Forms.ToolStripMenuItem
        Me.cmnuLGridSettings = New System.Windows.Forms.ToolStripMenuItem
        Me.cmnuLHide = New System.Windows.Forms.ToolStripMenuItem
        Me.cmnuLUnhide = New System.Windows.Forms.ToolStripMenuItem
        Me.cmnuSaveAs = New System.Windows.Forms.ToolStripMenuItem
        Me.mnuSaveExcel = New System.Windows.Forms.ToolStripMenuItem
        Me.mnuSaveCSV = New System.Windows.Forms.ToolStripMenuItem
        Me.mnuSaveTxt = New System.Windows.Forms.ToolStripMenuItem
        Me.cmnuVerticalView = New System.Windows.Forms.ToolStripMenuItem
        Me.cmnuAddCol = New System.Windows.Forms.ToolStripMenuItem
        Me.tlpSeparator1 = New System.Windows.Forms.ToolStripSeparator
        Me.cmnuCreateMaalFodoFile = New System.Windows.Forms.ToolStripMenuItem
        Me.cmnuCLPosnWithBOD = New System.Windows.Forms.ToolStripMenuItem
        Me.cmnuCLPosnCash = New System.Windows.Forms.ToolStripMenuItem
        Me.cmnuCLPosnFNO = New System.Windows.Forms.ToolStripMenuItem
        Me.cmnuCLPosnSX = New System.Windows.Forms.ToolStripMenuItem
        Me.cmnuCLPosnMCX = New System.Windows.Forms.ToolStripMenuItem
        Me.CmnuCashCollReportNew = New System.Windows.Forms.ToolStripMenuItem
        Me.cmnuCLIntCombined = New System.Windows.Forms.ToolStripMenuItem
        Me.cmnuCLPosnIntCash = New System.Windows.Forms.ToolStripMenuItem
        Me.cmnuCPosnCashSegWise = New System.Windows.Forms.ToolStripMenuItem
        Me.cmnuCLPosnIntFNO = New System.Windows.Forms.ToolStripMenuItem
        Me.cmnuRiskMonitoring = New System.Windows.Forms.ToolStripMenuItem
        Me.cmnuTradeDetails = New System.Windows.Forms.ToolStripMenuItem
        Me.cmnuClientDetails = New System.Windows.Forms.ToolStripMenuItem
        Me.cmnuFnoM2MDetail = New System.Windows.Forms.ToolStripMenuItem
        Me.cmnuScripClMargin = New System.Windows.Forms.ToolStripMenuItem
        Me.cmnuCLIntraBCashQty = New System.Windows.Forms.ToolStripMenuItem
        Me.cmnuCLIntraNCashQty = New System.Windows.Forms.ToolStripMenuItem
        Me.cmnuCLIntraFNOQty = New System.Windows.Forms.ToolStripMenuItem
        Me.cmnuBCashTerminalwiseCl = New System.Windows.Forms.ToolStripMenuItem
        Me.cmnuNCashTerminalwiseCl = New System.Windows.Forms.ToolStripMenuItem
        Me.cmnuNFNOTerminalwiseCl = New System.Windows.Forms.ToolStripMenuItem
        Me.cmnuClWiseBSECashTrades = New System.Windows.Forms.ToolStripMenuItem
        Me.cmnuClWiseNSECashTrades = New System.Windows.Forms.ToolStripMenuItem
        Me.cmnuClWiseNSEFNOTrades = New System.Windows.Forms.ToolStripMenuItem
        Me.cmnuScripWiseTO = New System.Windows.Forms.ToolStripMenuItem
        Me.cmnuBranchPosn = New System.Windows.Forms.ToolStripMenuItem
        Me.cmnuScripWiseBCashQty = New System.Windows.Forms.ToolStripMenuItem
        Me.cmnuScripWiseNCashQty = New System.Windows.Forms.ToolStripMenuItem
        Me.cmnuCurrCombinePosition = New System.Windows.Forms.ToolStripMenuItem
        Me.cmnuScripWiseFNOQty = New System.Windows.Forms.ToolStripMenuItem
        Me.cmnuCashCollateralDetail = New System.Windows.Forms.ToolStripMenuItem
        Me.cmnuClientposnDGCX = New System.Windows.Forms.ToolStripMenuItem
        Me.cmnuCurrClBODPositionforall = New System.Windows.Forms.ToolStripMenuItem
        Me.cmnuCurrClBODPosition = New System.Windows.Forms.ToolStripMenuItem
        Me.cmnuNCMEClientPositionWithBOD = New System.Windows.Forms.ToolStripMenuItem
        Me.cmnuCUclWiseNSECurrTerminal = New System.Windows.Forms.ToolStripMenuItem
        Me.cmnuCUclWiseNSECurrTrades = New System.Windows.Forms.ToolStripMenuItem
        Me.cmnuOptionPremium = New System.Windows.Forms.ToolStripMenuItem
        Me.cmnuMCXClPosnBOD = New System.Windows.Forms.ToolStripMenuItem
        Me.cmnuMCXClWiseTerminal = New System.Windows.Forms.ToolStripMenuItem
        Me.cmnuMCXClWiseTrades = New System.Windows.Forms.ToolStripMenuItem
        Me.cmnuNCDEXClPosnBOD = New System.Windows.Forms.ToolStripMenuItem
        Me.cmnuNCDEXClWiseTerminal = New System.Windows.Forms.ToolStripMenuItem
        Me.cmnuNCDEXClWiseTrades = New System.Windows.Forms.ToolStripMenuItem
        Me.cmnuCollateralData = New System.Windows.Forms.ToolStripMenuItem
        Me.cmnuCashCollateral = New System.Windows.Forms.ToolStripMenuItem
        Me.cmnuFNOCollateral = New System.Windows.Forms.ToolStripMenuItem
        Me.cmnuTerminalWiseFNOSummary = New System.Windows.Forms.ToolStripMenuItem
        Me.cmnuMailIt = New System.Windows.Forms.ToolStripMenuItem
        Me.cmnuMCXCurrencyClPosnWithBOD = New System.Windows.Forms.ToolStripMenuItem
        Me.cmnuMCXCurrencyClWiseTerminal = New System.Windows.Forms.ToolStripMenuItem
        Me.cmnuMCXCurrencyClWiseTrades = New System.Windows.Forms.ToolStripMenuItem
        Me.cmnuSPOTClPosnwithBOD = New System.Windows.Forms.ToolStripMenuItem
        Me.cmnuSPOTClWiseTerminal = New System.Windows.Forms.ToolStripMenuItem
        Me.cmnuSPOTClwiseTrades = New System.Windows.Forms.ToolStripMenuItem
        Me.cmnuArbitRageReport5 = New System.Windows.Forms.ToolStripMenuItem
        Me.cmnuDealerWiseClientIntradayCash = New System.Windows.Forms.ToolStripMenuItem
        Me.cmnuDealerWiseClientIntradayFNO = New System.Windows.Forms.ToolStripMenuItem
        Me.cmnuDealerWiseClientIntradayCombined = New System.Windows.Forms.ToolStripMenuItem
        Me.cmnuCombinedClientPosition = New System.Windows.Forms.ToolStripMenuItem
        Me.rbdClient = New System.Windows.Forms.ToolStripMenuItem
        Me.rbdMember = New System.Windows.Forms.ToolStripMenuItem
        Me.cmnuCashHoldingDetail = New System.Windows.Forms.ToolStripMenuItem
        Me.cmnuBSECashTurnOver = New System.Windows.Forms.ToolStripMenuItem
        Me.cmnuNSECashTurnOver = New System.Windows.Forms.ToolStripMenuItem
        Me.cmnuOverallCashTurnOver = New System.Windows.Forms.ToolStripMenuItem
        Me.cmnuMCXCommTurnOver = New System.Windows.Forms.ToolStripMenuItem
        Me.cmnuMCXSXTurnover = New System.Windows.Forms.ToolStripMenuItem
        Me.cmnuNSEFNOTurnOver = New System.Windows.Forms.ToolStripMenuItem
        Me.cmnuNCDEXTurnOver = New System.Windows.Forms.ToolStripMenuItem
        Me.cmnuNSESXTurnOver = New System.Windows.Forms.ToolStripMenuItem
        Me.cmnuCombineCurrClwiseTO = New System.Windows.Forms.ToolStripMenuItem
        Me.cmnuCombinedCommClwiseTO = New System.Windows.Forms.ToolStripMenuItem
        Me.cmnuNSEFNOClwiseTO = New System.Windows.Forms.ToolStripMenuItem
        Me.cmnuClientRemarks = New System.Windows.Forms.ToolStripMenuItem
        Me.cmnuFundUtilization = New System.Windows.Forms.ToolStripMenuItem
        Me.cmnuEVNOBEXCombinedReport = New System.Windows.Forms.ToolStripMenuItem
        Me.cmnuEVNOBEXCommodityCombined = New System.Windows.Forms.ToolStripMenuItem
        Me.cmnuEVNOBEXCurrencyCombined = New System.Windows.Forms.ToolStripMenuItem
        Me.cmnuCLPosnWithBODTM = New System.Windows.Forms.ToolStripMenuItem
        Me.cmnuCurrCLPosnWithBODTM = New System.Windows.Forms.ToolStripMenuItem
        Me.cmnuCommCLPosnWithBODTM = New System.Windows.Forms.ToolStripMenuItem
        Me.cmnuCommCombScrpiwiseQty = New System.Windows.Forms.ToolStripMenuItem
        Me.cmnuSaveOfflineOrder = New System.Windows.Forms.ToolStripMenuItem
        Me.cmnuGENERATEFILE = New System.Windows.Forms.ToolStripMenuItem
        Me.cmnuApprovedPosition = New System.Windows.Forms.ToolStripMenuItem
        Me.cmnuNonApproved = New System.Windows.Forms.ToolStripMenuItem
        Me.cmnuCombinedReportII = New System.Windows.Forms.ToolStripMenuItem
        Me.cmnuRelTradesDataNew = New System.Windows.Forms.ToolStripMenuItem
        Me.cmnuAllCashQty = New System.Windows.Forms.ToolStripMenuItem
        Me.cmnuAllFnoQty = New System.Windows.Forms.ToolStripMenuItem
        Me.cmnuclientpositionastha = New System.Windows.Forms.ToolStripMenuItem
        Me.cmnuOnlinerRiskMonitor = New System.Windows.Forms.ToolStripMenuItem
        Me.cmnuCombinedPosn = New System.Windows.Forms.ToolStripMenuItem
        Me.cmnuCommodityMargin = New System.Windows.Forms.ToolStripMenuItem
        Me.chkBSE = New System.Windows.Forms.CheckBox
        Me.chkNSE = New System.Windows.Forms.CheckBox
        Me.chkHolding = New System.Windows.Forms.CheckBox
        Me.chkIntraday = New System.Windows.Forms.CheckBox
        Me.chkFNO = New System.Windows.Forms.CheckBox
        Me.chkTradedToday = New System.Windows.Forms.CheckBox
        Me.lbltradetoday = New System.Windows.Forms.Label
        Me.lblM2M = New System.Windows.Forms.Label
        Me.lblHolding = New System.Windows.Forms.Label
        Me.btnRetrive = New System.Windows.Forms.Button
        Me.pnlExch = New System.Windows.Forms.Panel
        Me.chkFilter2 = New System.Windows.Forms.CheckBox
        Me.xtbClientCode = New xtb.xtb(Me.components)
        Me.lblClientCode = New System.Windows.Forms.Label
        Me.stsReports = New System.Windows.Forms.StatusStrip
        Me.tlpCashLedBal = New System.Windows.Forms.ToolStripStatusLabel
        Me.tlpspace3 = New System.Windows.Forms.ToolStripStatusLabel
        Me.tlpFNOLedBal = New System.Windows.Forms.ToolStripStatusLabel
        Me.tlpSpace2 = New System.Windows.Forms.ToolStripStatusLabel
        Me.tlpCombLedBal = New System.Windows.Forms.ToolStripStatusLabel
        Me.stlActivity = New System.Windows.Forms.ToolStripStatusLabel
        Me.ToolStripStatusLabel1 = New System.Windows.Forms.ToolStripStatusLabel
        Me.tlpCorpus = New System.Windows.Forms.ToolStripStatusLabel
        Me.tlpMCXSXLedBal = New System.Windows.Forms.ToolStripStatusLabel
        Me.ToolStripStatusLabel3 = New System.Windows.Forms.ToolStripStatusLabel
        Me.tlpcummulativeamountdeployed = New System.Windows.Forms.ToolStripStatusLabel
        Me.tlpLastTradeTime = New System.Windows.Forms.ToolStripStatusLabel
        Me.tlpNSESXLedBal = New System.Windows.Forms.ToolStripStatusLabel
        Me.ToolStripStatusLabel5 = New System.Windows.Forms.ToolStripStatusLabel
        Me.tlpDailyamountdeployed = New System.Windows.Forms.ToolStripStatusLabel
        Me.tlpNCDEXLedBal = New System.Windows.Forms.ToolStripStatusLabel
        Me.ToolStripStatusLabel7 = New System.Windows.Forms.ToolStripStatusLabel
        Me.TLPBPS = New System.Windows.Forms.ToolStripStatusLabel
        Me.tlpMCXLedbal = New System.Windows.Forms.ToolStripStatusLabel
        Me.ToolStripStatusLabel2 = New System.Windows.Forms.ToolStripStatusLabel
        Me.ToolStripStatusLabel4 = New System.Windows.Forms.ToolStripStatusLabel
        Me.tlpSpace1 = New System.Windows.Forms.ToolStripStatusLabel
        Me.tlpTotalRows = New System.Windows.Forms.ToolStripStatusLabel
        Me.chkShowAll = New System.Windows.Forms.CheckBox
        Me.cmbExpiry = New System.Windows.Forms.ComboBox
        Me.cmbExchange = New System.Windows.Forms.ComboBox
        Me.cmbFilter = New System.Windows.Forms.ComboBox
        Me.lblxtra = New System.Windows.Forms.Label
        Me.xtbxtra = New xtb.xtb(Me.components)
        Me.radPerc = New System.Windows.Forms.RadioButton
        Me.radShowALL = New System.Windows.Forms.RadioButton
        Me.radLedBal = New System.Windows.Forms.RadioButton
        Me.cmbFilter1 = New System.Windows.Forms.ComboBox
        Me.chkFilter1 = New System.Windows.Forms.CheckBox
        Me.chkFilter3 = New System.Windows.Forms.CheckBox
        Me.chkFilter = New System.Windows.Forms.CheckBox
        Me.lblTemp = New System.Windows.Forms.Label
        Me.cmbInstrumentName = New System.Windows.Forms.ComboBox
        Me.lblExpiry = New System.Windows.Forms.Label
        Me.lblInstrumentName = New System.Windows.Forms.Label
        Me.rdbClient = New System.Windows.Forms.RadioButton
        Me.rdbMember = New System.Windows.Forms.RadioButton
        Me.ccbExch = New CheckComboBoxTest.CheckedComboBox
        Me.lblExchange = New System.Windows.Forms.Label
        Me.dtpFromDate = New System.Windows.Forms.DateTimePicker
        Me.dtpToDate = New System.Windows.Forms.DateTimePicker
        Me.btnUpdate = New System.Windows.Forms.Button
        Me.PictrBoxGrefresh = New System.Windows.Forms.PictureBox
        Me.PictrBoxRefresh = New System.Windows.Forms.PictureBox
        Me.txtMaturity = New xtb.xtb(Me.components)
        Me.txtVolatility = New xtb.xtb(Me.components)
        Me.cmbSelectColourCol = New DevExpress.XtraEditors.ComboBoxEdit
        Me.lblColour = New System.Windows.Forms.Label
        Me.grdCtrlRMSReport = New DevExpress.XtraGrid.GridControl
        Me.GridView1 = New DevExpress.XtraGrid.Views.Grid.GridView
        Me.xtbClientCd = New System.Windows.Forms.TextBox
        Me.GroupBox1 = New System.Windows.Forms.GroupBox
        Me.rbDeactive = New System.Windows.Forms.RadioButton
        Me.rbActive = New System.Windows.Forms.RadioButton
        Me.timeTo = New System.Windows.Forms.DateTimePicker
        Me.xtbScripname = New System.Windows.Forms.TextBox
        Me.lblScripname = New System.Windows.Forms.Label
        Me.cmbInterval = New System.Windows.Forms.ComboBox
        Me.GroupBox2 = New System.Windows.Forms.GroupBox
        Me.chbT7 = New System.Windows.Forms.CheckBox
        Me.chbShowAll = New System.Windows.Forms.CheckBox
        Me.GroupBox3 = New System.Windows.Forms.GroupBox
        Me.rbHoldingCL = New System.Windows.Forms.RadioButton
        Me.rbTradeToday = New System.Windows.Forms.RadioButton
        Me.lblStatus = New System.Windows.Forms.Label
        Me.chbSummary = New System.Windows.Forms.CheckBox
        Me.xtbPerc = New System.Windows.Forms.TextBox
        Me.lblPerc = New System.Windows.Forms.Label
        Me.timefrom = New System.Windows.Forms.DateTimePicker
        Me.lblTimeFrom = New System.Windows.Forms.Label
        Me.lblTimeTo = New System.Windows.Forms.Label
        Me.cmbValue = New System.Windows.Forms.ComboBox
        Me.pnlPosn = New System.Windows.Forms.Panel
        Me.chbDP = New System.Windows.Forms.CheckBox
        Me.chbVB = New System.Windows.Forms.CheckBox
        Me.chbSR = New System.Windows.Forms.CheckBox
        Me.chbFunded = New System.Windows.Forms.CheckBox
        Me.chbColl = New System.Windows.Forms.CheckBox
        CType(Me.StyleController1, System.ComponentModel.ISupportInitialize).BeginInit()
        Me.cmnuDevXReport.SuspendLayout()
        Me.pnlExch.SuspendLayout()
        Me.stsReports.SuspendLayout()
        CType(Me.PictrBoxGrefresh, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.PictrBoxRefresh, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.cmbSelectColourCol.Properties, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.grdCtrlRMSReport, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.GridView1, System.ComponentModel.ISupportInitialize).BeginInit()
        Me.GroupBox1.SuspendLayout()
        Me.GroupBox2.SuspendLayout()
        Me.GroupBox3.SuspendLayout()
        Me.pnlPosn.SuspendLayout()
        Me.SuspendLayout()
        'StyleController1
        Me.StyleController1.LookAndFeel.SkinName = "Black"
        'lbldisplay
        Me.lbldisplay.AutoSize = True
        Me.lbldisplay.Font = New System.Drawing.Font("Microsoft Sans Serif", 8.25!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.lbldisplay.Location = New System.Drawing.Point(174, 16)
        Me.lbldisplay.Name = "lbldisplay"
        Me.lbldisplay.Size = New System.Drawing.Size(110, 13)
        Me.lbldisplay.TabIndex = 17
        Me.lbldisplay.Text = "Select The Option"
        'btnShow
        Me.btnShow.Font = New System.Drawing.Font("Microsoft Sans Serif", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.btnShow.Location = New System.Drawing.Point(443, 12)
        Me.btnShow.Name = "btnShow"
        Me.btnShow.Size = New System.Drawing.Size(66, 21)
        Me.btnShow.TabIndex = 16
        Me.btnShow.Text = "Show"
        Me.btnShow.UseVisualStyleBackColor = True
        'cmbTrends
        Me.cmbTrends.BackColor = System.Drawing.Color.Azure
        Me.cmbTrends.DropDownStyle = System.Windows.Forms.ComboBoxStyle.DropDownList
        Me.cmbTrends.FormattingEnabled = True
        Me.cmbTrends.Items.AddRange(New Object() {"Display Data One", "Display Data Two"})
        Me.cmbTrends.Location = New System.Drawing.Point(285, 12)
        Me.cmbTrends.Name = "cmbTrends"
        Me.cmbTrends.Size = New System.Drawing.Size(140, 21)
        Me.cmbTrends.TabIndex = 15
        'cmnuDevXReport
        Me.cmnuDevXReport.Font = New System.Drawing.Font("Tahoma", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.cmnuDevXReport.Items.AddRange(New System.Windows.Forms.ToolStripItem() {Me.cmnuRefresh, Me.cmnuLGridSettings, Me.cmnuSaveAs, Me.cmnuVerticalView, Me.cmnuAddCol, Me.tlpSeparator1, Me.cmnuCreateMaalFodoFile, Me.cmnuCLPosnWithBOD, Me.cmnuCLPosnCash, Me.cmnuCLPosnFNO, Me.cmnuCLPosnSX, Me.cmnuCLPosnMCX, Me.CmnuCashCollReportNew, Me.cmnuCLIntCombined, Me.cmnuCLPosnIntCash, Me.cmnuCPosnCashSegWise, Me.cmnuCLPosnIntFNO, Me.cmnuRiskMonitoring, Me.cmnuTradeDetails, Me.cmnuClientDetails, Me.cmnuFnoM2MDetail, Me.cmnuScripClMargin, Me.cmnuCLIntraBCashQty, Me.cmnuCLIntraNCashQty, Me.cmnuCLIntraFNOQty, Me.cmnuBCashTerminalwiseCl, Me.cmnuNCashTerminalwiseCl, Me.cmnuNFNOTerminalwiseCl, Me.cmnuClWiseBSECashTrades, Me.cmnuClWiseNSECashTrades, Me.cmnuClWiseNSEFNOTrades, Me.cmnuScripWiseTO, Me.cmnuBranchPosn, Me.cmnuScripWiseBCashQty, Me.cmnuScripWiseNCashQty, Me.cmnuCurrCombinePosition, Me.cmnuScripWiseFNOQty, Me.cmnuCashCollateralDetail, Me.cmnuClientposnDGCX, Me.cmnuCurrClBODPositionforall, Me.cmnuCurrClBODPosition, Me.cmnuNCMEClientPositionWithBOD, Me.cmnuCUclWiseNSECurrTerminal, Me.cmnuCUclWiseNSECurrTrades, Me.cmnuOptionPremium, Me.cmnuMCXClPosnBOD, Me.cmnuMCXClWiseTerminal, Me.cmnuMCXClWiseTrades, Me.cmnuNCDEXClPosnBOD, Me.cmnuNCDEXClWiseTerminal, Me.cmnuNCDEXClWiseTrades, Me.cmnuCollateralData, Me.cmnuCashCollateral, Me.cmnuFNOCollateral, Me.cmnuTerminalWiseFNOSummary, Me.cmnuMailIt, Me.cmnuMCXCurrencyClPosnWithBOD, Me.cmnuMCXCurrencyClWiseTerminal, Me.cmnuMCXCurrencyClWiseTrades, Me.cmnuSPOTClPosnwithBOD, Me.cmnuSPOTClWiseTerminal, Me.cmnuSPOTClwiseTrades, Me.cmnuArbitRageReport5, Me.cmnuDealerWiseClientIntradayCash, Me.cmnuDealerWiseClientIntradayFNO, Me.cmnuDealerWiseClientIntradayCombined, Me.cmnuCombinedClientPosition, Me.rbdClient, Me.rbdMember, Me.cmnuCashHoldingDetail, Me.cmnuBSECashTurnOver, Me.cmnuNSECashTurnOver, Me.cmnuOverallCashTurnOver, Me.cmnuMCXCommTurnOver, Me.cmnuMCXSXTurnover, Me.cmnuNSEFNOTurnOver, Me.cmnuNCDEXTurnOver, Me.cmnuNSESXTurnOver, Me.cmnuCombineCurrClwiseTO, Me.cmnuCombinedCommClwiseTO, Me.cmnuNSEFNOClwiseTO, Me.cmnuClientRemarks, Me.cmnuFundUtilization, Me.cmnuEVNOBEXCombinedReport, Me.cmnuEVNOBEXCommodityCombined, Me.cmnuEVNOBEXCurrencyCombined, Me.cmnuCLPosnWithBODTM, Me.cmnuCurrCLPosnWithBODTM, Me.cmnuCommCLPosnWithBODTM, Me.cmnuCommCombScrpiwiseQty, Me.cmnuSaveOfflineOrder, Me.cmnuGENERATEFILE, Me.cmnuApprovedPosition, Me.cmnuNonApproved, Me.cmnuCombinedReportII, Me.cmnuRelTradesDataNew, Me.cmnuAllCashQty, Me.cmnuAllFnoQty, Me.cmnuclientpositionastha, Me.cmnuOnlinerRiskMonitor, Me.cmnuCombinedPosn, Me.cmnuCommodityMargin})
        Me.cmnuDevXReport.Name = "cmnuClntRealTime"
        Me.cmnuDevXReport.Size = New System.Drawing.Size(264, 2232)
        'cmnuRefresh
        Me.cmnuRefresh.Name = "cmnuRefresh"
        Me.cmnuRefresh.ShortcutKeys = System.Windows.Forms.Keys.F5
        Me.cmnuRefresh.Size = New System.Drawing.Size(263, 22)
        Me.cmnuRefresh.Text = "Refresh"
        'cmnuLGridSettings
        Me.cmnuLGridSettings.DropDownItems.AddRange(New System.Windows.Forms.ToolStripItem() {Me.cmnuLHide, Me.cmnuLUnhide})
        Me.cmnuLGridSettings.Name = "cmnuLGridSettings"
        Me.cmnuLGridSettings.Size = New System.Drawing.Size(263, 22)
        Me.cmnuLGridSettings.Text = "Grid Settings"
        'cmnuLHide
        Me.cmnuLHide.Name = "cmnuLHide"
        Me.cmnuLHide.Size = New System.Drawing.Size(150, 22)
        Me.cmnuLHide.Text = "Hide Columns"
        'cmnuLUnhide
        Me.cmnuLUnhide.Name = "cmnuLUnhide"
        Me.cmnuLUnhide.Size = New System.Drawing.Size(150, 22)
        Me.cmnuLUnhide.Text = "Unhide Columns"
        'cmnuSaveAs
        Me.cmnuSaveAs.DropDownItems.AddRange(New System.Windows.Forms.ToolStripItem() {Me.mnuSaveExcel, Me.mnuSaveCSV, Me.mnuSaveTxt})
        Me.cmnuSaveAs.Name = "cmnuSaveAs"
        Me.cmnuSaveAs.Size = New System.Drawing.Size(263, 22)
        Me.cmnuSaveAs.Text = "Save  As"
        'mnuSaveExcel
        Me.mnuSaveExcel.Name = "mnuSaveExcel"
        Me.mnuSaveExcel.Size = New System.Drawing.Size(99, 22)
        Me.mnuSaveExcel.Text = "Excel"
        'mnuSaveCSV
        Me.mnuSaveCSV.Name = "mnuSaveCSV"
        Me.mnuSaveCSV.Size = New System.Drawing.Size(99, 22)
        Me.mnuSaveCSV.Text = "CSV"
        'mnuSaveTxt
        Me.mnuSaveTxt.Name = "mnuSaveTXT"
        Me.mnuSaveTxt.Size = New System.Drawing.Size(99, 22)
        Me.mnuSaveTxt.Text = "TXT"
        'cmnuVerticalView
        Me.cmnuVerticalView.Name = "cmnuVerticalView"
        Me.cmnuVerticalView.Size = New System.Drawing.Size(263, 22)
        Me.cmnuVerticalView.Text = "Vertical View"
        Me.cmnuVerticalView.Visible = False
        'cmnuAddCol
        Me.cmnuAddCol.Name = "cmnuAddCol"
        Me.cmnuAddCol.Size = New System.Drawing.Size(263, 22)
        Me.cmnuAddCol.Text = "Add Column"
        'tlpSeparator1
        Me.tlpSeparator1.Name = "tlpSeparator1"
        Me.tlpSeparator1.Size = New System.Drawing.Size(260, 6)
        'cmnuCreateMaalFodoFile
        Me.cmnuCreateMaalFodoFile.Name = "cmnuCreateMaalFodoFile"
        Me.cmnuCreateMaalFodoFile.Size = New System.Drawing.Size(263, 22)
        Me.cmnuCreateMaalFodoFile.Text = "CreatePriviNex"
        Me.cmnuCreateMaalFodoFile.Visible = False
        'cmnuCLPosnWithBOD
        Me.cmnuCLPosnWithBOD.Name = "cmnuCLPosnWithBOD"
        Me.cmnuCLPosnWithBOD.Size = New System.Drawing.Size(263, 22)
        Me.cmnuCLPosnWithBOD.Text = "Position"
        Me.cmnuCLPosnWithBOD.Visible = False
        'cmnuCLPosnCash
        Me.cmnuCLPosnCash.Name = "cmnuCLPosnCash"
        Me.cmnuCLPosnCash.Size = New System.Drawing.Size(263, 22)
        Me.cmnuCLPosnCash.Text = "Cash Position"
        Me.cmnuCLPosnCash.Visible = False
        'cmnuCLPosnFNO
        Me.cmnuCLPosnFNO.Name = "cmnuCLPosnFNO"
        Me.cmnuCLPosnFNO.Size = New System.Drawing.Size(263, 22)
        Me.cmnuCLPosnFNO.Text = "FNO Position"
        Me.cmnuCLPosnFNO.Visible = False
        'cmnuCLPosnSX
        Me.cmnuCLPosnSX.Name = "cmnuCLPosnSX"
        Me.cmnuCLPosnSX.Size = New System.Drawing.Size(263, 22)
        Me.cmnuCLPosnSX.Text = "SX Position "
        Me.cmnuCLPosnSX.Visible = False
        'cmnuCLPosnMCX
        Me.cmnuCLPosnMCX.Name = "cmnuCLPosnMCX"
        Me.cmnuCLPosnMCX.Size = New System.Drawing.Size(263, 22)
        Me.cmnuCLPosnMCX.Text = "MCX Position"
        'CmnuCashCollReportNew
        Me.CmnuCashCollReportNew.Name = "CmnuCashCollReportNew"
        Me.CmnuCashCollReportNew.Size = New System.Drawing.Size(263, 22)
        Me.CmnuCashCollReportNew.Text = "Cash Collatral Report New"
        Me.CmnuCashCollReportNew.Visible = False
        'cmnuCLIntCombined
        Me.cmnuCLIntCombined.Name = "cmnuCLIntCombined"
        Me.cmnuCLIntCombined.Size = New System.Drawing.Size(263, 22)
        Me.cmnuCLIntCombined.Text = "IntraDay Combined Posn"
        Me.cmnuCLIntCombined.Visible = False
        'cmnuCLPosnIntCash
        Me.cmnuCLPosnIntCash.Name = "cmnuCLPosnIntCash"
        Me.cmnuCLPosnIntCash.Size = New System.Drawing.Size(263, 22)
        Me.cmnuCLPosnIntCash.Text = "IntraDay Cash Position"
        Me.cmnuCLPosnIntCash.Visible = False
        'cmnuCPosnCashSegWise
        Me.cmnuCPosnCashSegWise.Name = "cmnuCPosnCashSegWise"
        Me.cmnuCPosnCashSegWise.Size = New System.Drawing.Size(263, 22)
        Me.cmnuCPosnCashSegWise.Text = "IntraDay Cash Segment Wise Position"
        Me.cmnuCPosnCashSegWise.Visible = False
        'cmnuCLPosnIntFNO
        Me.cmnuCLPosnIntFNO.Name = "cmnuCLPosnIntFNO"
        Me.cmnuCLPosnIntFNO.Size = New System.Drawing.Size(263, 22)
        Me.cmnuCLPosnIntFNO.Text = "IntraDay FNO Position"
        Me.cmnuCLPosnIntFNO.Visible = False
        'cmnuRiskMonitoring
        Me.cmnuRiskMonitoring.Name = "cmnuRiskMonitoring"
        Me.cmnuRiskMonitoring.Size = New System.Drawing.Size(263, 22)
        Me.cmnuRiskMonitoring.Text = "Risk Monitoring"
        Me.cmnuRiskMonitoring.Visible = False
        'cmnuTradeDetails
        Me.cmnuTradeDetails.Name = "cmnuTradeDetails"
        Me.cmnuTradeDetails.Size = New System.Drawing.Size(263, 22)
        Me.cmnuTradeDetails.Text = "Trade Details"
        Me.cmnuTradeDetails.Visible = False
        'cmnuClientDetails
        Me.cmnuClientDetails.Name = "cmnuClientDetails"
        Me.cmnuClientDetails.Size = New System.Drawing.Size(263, 22)
        Me.cmnuClientDetails.Text = "Clients Details"
        'cmnuFnoM2MDetail
        Me.cmnuFnoM2MDetail.Name = "cmnuFnoM2MDetail"
        Me.cmnuFnoM2MDetail.Size = New System.Drawing.Size(263, 22)
        Me.cmnuFnoM2MDetail.Text = "FNO M2M Summary Detail"
        Me.cmnuFnoM2MDetail.Visible = False
        'cmnuScripClMargin
        Me.cmnuScripClMargin.Name = "cmnuScripClMargin"
        Me.cmnuScripClMargin.Size = New System.Drawing.Size(263, 22)
        Me.cmnuScripClMargin.Text = "Scrip Wise Client Margin"
        Me.cmnuScripClMargin.Visible = False
        'cmnuCLIntraBCashQty
        Me.cmnuCLIntraBCashQty.Name = "cmnuCLIntraBCashQty"
        Me.cmnuCLIntraBCashQty.Size = New System.Drawing.Size(263, 22)
        Me.cmnuCLIntraBCashQty.Text = "Intraday Scrip Wise BSE Cash Qty"
        Me.cmnuCLIntraBCashQty.Visible = False
        'cmnuCLIntraNCashQty
        Me.cmnuCLIntraNCashQty.Name = "cmnuCLIntraNCashQty"
        Me.cmnuCLIntraNCashQty.Size = New System.Drawing.Size(263, 22)
        Me.cmnuCLIntraNCashQty.Text = "Intraday Scrip Wise NSE Cash Qty"
        Me.cmnuCLIntraNCashQty.Visible = False
        'cmnuCLIntraFNOQty
        Me.cmnuCLIntraFNOQty.Name = "cmnuCLIntraFNOQty"
        Me.cmnuCLIntraFNOQty.Size = New System.Drawing.Size(263, 22)
        Me.cmnuCLIntraFNOQty.Text = "Intraday Scrip Wise NSE FNO Qty"
        Me.cmnuCLIntraFNOQty.Visible = False
        'cmnuBCashTerminalwiseCl
        Me.cmnuBCashTerminalwiseCl.Name = "cmnuBCashTerminalwiseCl"
        Me.cmnuBCashTerminalwiseCl.Size = New System.Drawing.Size(263, 22)
        Me.cmnuBCashTerminalwiseCl.Text = "Client Wise BSE Cash Terminal"
        Me.cmnuBCashTerminalwiseCl.Visible = False
        'cmnuNCashTerminalwiseCl
        Me.cmnuNCashTerminalwiseCl.Name = "cmnuNCashTerminalwiseCl"
        Me.cmnuNCashTerminalwiseCl.Size = New System.Drawing.Size(263, 22)
        Me.cmnuNCashTerminalwiseCl.Text = "Client Wise NSE Cash Terminal"
        Me.cmnuNCashTerminalwiseCl.Visible = False
        'cmnuNFNOTerminalwiseCl
        Me.cmnuNFNOTerminalwiseCl.Name = "cmnuNFNOTerminalwiseCl"
        Me.cmnuNFNOTerminalwiseCl.Size = New System.Drawing.Size(263, 22)
        Me.cmnuNFNOTerminalwiseCl.Text = "Client Wise NSE FNO Terminal"
        Me.cmnuNFNOTerminalwiseCl.Visible = False
        'cmnuClWiseBSECashTrades
        Me.cmnuClWiseBSECashTrades.Name = "cmnuClWiseBSECashTrades"
        Me.cmnuClWiseBSECashTrades.Size = New System.Drawing.Size(263, 22)
        Me.cmnuClWiseBSECashTrades.Text = "BSE Cash Trades"
        Me.cmnuClWiseBSECashTrades.Visible = False
        'cmnuClWiseNSECashTrades
        Me.cmnuClWiseNSECashTrades.Name = "cmnuClWiseNSECashTrades"
        Me.cmnuClWiseNSECashTrades.Size = New System.Drawing.Size(263, 22)
        Me.cmnuClWiseNSECashTrades.Text = "NSE Cash Trades"
        Me.cmnuClWiseNSECashTrades.Visible = False
        'cmnuClWiseNSEFNOTrades
        Me.cmnuClWiseNSEFNOTrades.Name = "cmnuClWiseNSEFNOTrades"
        Me.cmnuClWiseNSEFNOTrades.Size = New System.Drawing.Size(263, 22)
        Me.cmnuClWiseNSEFNOTrades.Text = "NSE FNO trades"
        Me.cmnuClWiseNSEFNOTrades.Visible = False
        'cmnuScripWiseTO
        Me.cmnuScripWiseTO.Name = "cmnuScripWiseTO"
        Me.cmnuScripWiseTO.Size = New System.Drawing.Size(263, 22)
        Me.cmnuScripWiseTO.Text = "Scrip Wise Turn-Over"
        Me.cmnuScripWiseTO.Visible = False
        'cmnuBranchPosn
        Me.cmnuBranchPosn.Name = "cmnuBranchPosn"
        Me.cmnuBranchPosn.Size = New System.Drawing.Size(263, 22)
        Me.cmnuBranchPosn.Text = "Branch Position"
        Me.cmnuBranchPosn.Visible = False
        'cmnuScripWiseBCashQty
        Me.cmnuScripWiseBCashQty.Name = "cmnuScripWiseBCashQty"
        Me.cmnuScripWiseBCashQty.Size = New System.Drawing.Size(263, 22)
        Me.cmnuScripWiseBCashQty.Text = "Scrip Wise BSE Cash Qty"
        Me.cmnuScripWiseBCashQty.Visible = False
        'cmnuScripWiseNCashQty
        Me.cmnuScripWiseNCashQty.Name = "cmnuScripWiseNCashQty"
        Me.cmnuScripWiseNCashQty.Size = New System.Drawing.Size(263, 22)
        Me.cmnuScripWiseNCashQty.Text = "Scrip Wise NSE Cash Qty "
        Me.cmnuScripWiseNCashQty.Visible = False
        'cmnuCurrCombinePosition
        Me.cmnuCurrCombinePosition.Name = "cmnuCurrCombinePosition"
        Me.cmnuCurrCombinePosition.Size = New System.Drawing.Size(263, 22)
        Me.cmnuCurrCombinePosition.Text = "Combined Currency Position"
        Me.cmnuCurrCombinePosition.Visible = False
        'cmnuScripWiseFNOQty
        Me.cmnuScripWiseFNOQty.Name = "cmnuScripWiseFNOQty"
        Me.cmnuScripWiseFNOQty.Size = New System.Drawing.Size(263, 22)
        Me.cmnuScripWiseFNOQty.Text = "Scrip Wise NSE FNO Qty"
        Me.cmnuScripWiseFNOQty.Visible = False
        'cmnuCashCollateralDetail
        Me.cmnuCashCollateralDetail.Name = "cmnuCashCollateralDetail"
        Me.cmnuCashCollateralDetail.Size = New System.Drawing.Size(263, 22)
        Me.cmnuCashCollateralDetail.Text = "Cash Collateral Detail"
        Me.cmnuCashCollateralDetail.Visible = False
        'cmnuClientposnDGCX
        Me.cmnuClientposnDGCX.Name = "cmnuClientposnDGCX"
        Me.cmnuClientposnDGCX.Size = New System.Drawing.Size(263, 22)
        Me.cmnuClientposnDGCX.Text = "Client Position DGCX"
        Me.cmnuClientposnDGCX.Visible = False
        'cmnuCurrClBODPositionforall
        Me.cmnuCurrClBODPositionforall.Name = "cmnuCurrClBODPositionforall"
        Me.cmnuCurrClBODPositionforall.Size = New System.Drawing.Size(263, 22)
        Me.cmnuCurrClBODPositionforall.Text = "Client BOD Position With Bod For All"
        Me.cmnuCurrClBODPositionforall.Visible = False
        'cmnuCurrClBODPosition
        Me.cmnuCurrClBODPosition.Name = "cmnuCurrClBODPosition"
        Me.cmnuCurrClBODPosition.Size = New System.Drawing.Size(263, 22)
        Me.cmnuCurrClBODPosition.Text = "NSE Currency Client BOD Position"
        Me.cmnuCurrClBODPosition.Visible = False
        'cmnuNCMEClientPositionWithBOD
        Me.cmnuNCMEClientPositionWithBOD.Name = "cmnuNCMEClientPositionWithBOD"
        Me.cmnuNCMEClientPositionWithBOD.Size = New System.Drawing.Size(263, 22)
        Me.cmnuNCMEClientPositionWithBOD.Text = "NCME Client Position With BOD"
        Me.cmnuNCMEClientPositionWithBOD.Visible = False
        'cmnuCUclWiseNSECurrTerminal
        Me.cmnuCUclWiseNSECurrTerminal.Name = "cmnuCUclWiseNSECurrTerminal"
        Me.cmnuCUclWiseNSECurrTerminal.Size = New System.Drawing.Size(263, 22)
        Me.cmnuCUclWiseNSECurrTerminal.Text = "Client Wise NSE Currency Terminal"
        Me.cmnuCUclWiseNSECurrTerminal.Visible = False
        'cmnuCUclWiseNSECurrTrades
        Me.cmnuCUclWiseNSECurrTrades.Name = "cmnuCUclWiseNSECurrTrades"
        Me.cmnuCUclWiseNSECurrTrades.Size = New System.Drawing.Size(263, 22)
        Me.cmnuCUclWiseNSECurrTrades.Text = "Client Wise NSE Currency Trades"
        Me.cmnuCUclWiseNSECurrTrades.Visible = False
        'cmnuOptionPremium
        Me.cmnuOptionPremium.Name = "cmnuOptionPremium"
        Me.cmnuOptionPremium.Size = New System.Drawing.Size(263, 22)
        Me.cmnuOptionPremium.Text = "Option Premium"
        Me.cmnuOptionPremium.Visible = False
        'cmnuMCXClPosnBOD
        Me.cmnuMCXClPosnBOD.Name = "cmnuMCXClPosnBOD"
        Me.cmnuMCXClPosnBOD.Size = New System.Drawing.Size(263, 22)
        Me.cmnuMCXClPosnBOD.Text = "MCX Commodity Client BOD Position"
        Me.cmnuMCXClPosnBOD.Visible = False
        'cmnuMCXClWiseTerminal
        Me.cmnuMCXClWiseTerminal.Name = "cmnuMCXClWiseTerminal"
        Me.cmnuMCXClWiseTerminal.Size = New System.Drawing.Size(263, 22)
        Me.cmnuMCXClWiseTerminal.Text = "Client Wise MCX Terminal"
        Me.cmnuMCXClWiseTerminal.Visible = False
        'cmnuMCXClWiseTrades
        Me.cmnuMCXClWiseTrades.Name = "cmnuMCXClWiseTrades"
        Me.cmnuMCXClWiseTrades.Size = New System.Drawing.Size(263, 22)
        Me.cmnuMCXClWiseTrades.Text = "Client Wise MCX Trades"
        Me.cmnuMCXClWiseTrades.Visible = False
        'cmnuNCDEXClPosnBOD
        Me.cmnuNCDEXClPosnBOD.Name = "cmnuNCDEXClPosnBOD"
        Me.cmnuNCDEXClPosnBOD.Size = New System.Drawing.Size(263, 22)
        Me.cmnuNCDEXClPosnBOD.Text = "NCDEX Client BOD Position"
        Me.cmnuNCDEXClPosnBOD.Visible = False
        'cmnuNCDEXClWiseTerminal
        Me.cmnuNCDEXClWiseTerminal.Name = "cmnuNCDEXClWiseTerminal"
        Me.cmnuNCDEXClWiseTerminal.Size = New System.Drawing.Size(263, 22)
        Me.cmnuNCDEXClWiseTerminal.Text = "Client Wise NCDEX Terminal"
        Me.cmnuNCDEXClWiseTerminal.Visible = False
        'cmnuNCDEXClWiseTrades
        Me.cmnuNCDEXClWiseTrades.Name = "cmnuNCDEXClWiseTrades"
        Me.cmnuNCDEXClWiseTrades.Size = New System.Drawing.Size(263, 22)
        Me.cmnuNCDEXClWiseTrades.Text = "Client Wise NCDEX Trades"
        Me.cmnuNCDEXClWiseTrades.Visible = False
        'cmnuCollateralData
        Me.cmnuCollateralData.Name = "cmnuCollateralData"
        Me.cmnuCollateralData.Size = New System.Drawing.Size(263, 22)
        Me.cmnuCollateralData.Text = "CollateralData"
        Me.cmnuCollateralData.Visible = False
        'cmnuCashCollateral
        Me.cmnuCashCollateral.Name = "cmnuCashCollateral"
        Me.cmnuCashCollateral.Size = New System.Drawing.Size(263, 22)
        Me.cmnuCashCollateral.Text = "Cash Collateral"
        Me.cmnuCashCollateral.Visible = False
        'cmnuFNOCollateral
        Me.cmnuFNOCollateral.Name = "cmnuFNOCollateral"
        Me.cmnuFNOCollateral.Size = New System.Drawing.Size(263, 22)
        Me.cmnuFNOCollateral.Text = "FNO Collateral"
        Me.cmnuFNOCollateral.Visible = False
        'cmnuTerminalWiseFNOSummary
        Me.cmnuTerminalWiseFNOSummary.Name = "cmnuTerminalWiseFNOSummary"
        Me.cmnuTerminalWiseFNOSummary.Size = New System.Drawing.Size(263, 22)
        Me.cmnuTerminalWiseFNOSummary.Text = "Terminal Wise FNO Summary"
        Me.cmnuTerminalWiseFNOSummary.Visible = False
        'cmnuMailIt
        Me.cmnuMailIt.Name = "cmnuMailIt"
        Me.cmnuMailIt.ShortcutKeys = CType((System.Windows.Forms.Keys.Control Or System.Windows.Forms.Keys.M), System.Windows.Forms.Keys)
        Me.cmnuMailIt.Size = New System.Drawing.Size(263, 22)
        Me.cmnuMailIt.Text = "Mail It"
        Me.cmnuMailIt.Visible = False
        'cmnuMCXCurrencyClPosnWithBOD
        Me.cmnuMCXCurrencyClPosnWithBOD.Name = "cmnuMCXCurrencyClPosnWithBOD"
        Me.cmnuMCXCurrencyClPosnWithBOD.Size = New System.Drawing.Size(263, 22)
        Me.cmnuMCXCurrencyClPosnWithBOD.Text = "MCX Currency Client Position BOD"
        Me.cmnuMCXCurrencyClPosnWithBOD.Visible = False
        'cmnuMCXCurrencyClWiseTerminal
        Me.cmnuMCXCurrencyClWiseTerminal.Name = "cmnuMCXCurrencyClWiseTerminal"
        Me.cmnuMCXCurrencyClWiseTerminal.Size = New System.Drawing.Size(263, 22)
        Me.cmnuMCXCurrencyClWiseTerminal.Text = "MCX Currency Client Wise Terminal"
        Me.cmnuMCXCurrencyClWiseTerminal.Visible = False
        'cmnuMCXCurrencyClWiseTrades
        Me.cmnuMCXCurrencyClWiseTrades.Name = "cmnuMCXCurrencyClWiseTrades"
        Me.cmnuMCXCurrencyClWiseTrades.Size = New System.Drawing.Size(263, 22)
        Me.cmnuMCXCurrencyClWiseTrades.Text = "MCX Currency Client Wise Trades"
        Me.cmnuMCXCurrencyClWiseTrades.Visible = False
        'cmnuSPOTClPosnwithBOD
        Me.cmnuSPOTClPosnwithBOD.Name = "cmnuSPOTClPosnwithBOD"
        Me.cmnuSPOTClPosnwithBOD.Size = New System.Drawing.Size(263, 22)
        Me.cmnuSPOTClPosnwithBOD.Text = "SPOT-Client Position With BOD"
        Me.cmnuSPOTClPosnwithBOD.Visible = False
        'cmnuSPOTClWiseTerminal
        Me.cmnuSPOTClWiseTerminal.Name = "cmnuSPOTClWiseTerminal"
        Me.cmnuSPOTClWiseTerminal.Size = New System.Drawing.Size(263, 22)
        Me.cmnuSPOTClWiseTerminal.Text = "SPOT Client WiseTerminal"
        Me.cmnuSPOTClWiseTerminal.Visible = False
        'cmnuSPOTClwiseTrades
        Me.cmnuSPOTClwiseTrades.Name = "cmnuSPOTClwiseTrades"
        Me.cmnuSPOTClwiseTrades.Size = New System.Drawing.Size(263, 22)
        Me.cmnuSPOTClwiseTrades.Text = "SPOT Client Wise Trades"
        Me.cmnuSPOTClwiseTrades.Visible = False
        'cmnuArbitRageReport5
        Me.cmnuArbitRageReport5.Name = "cmnuArbitRageReport5"
        Me.cmnuArbitRageReport5.Size = New System.Drawing.Size(263, 22)
        Me.cmnuArbitRageReport5.Text = "ArbitRageReport5"
        Me.cmnuArbitRageReport5.Visible = False
        'cmnuDealerWiseClientIntradayCash
        Me.cmnuDealerWiseClientIntradayCash.Name = "cmnuDealerWiseClientIntradayCash"
        Me.cmnuDealerWiseClientIntradayCash.Size = New System.Drawing.Size(263, 22)
        Me.cmnuDealerWiseClientIntradayCash.Text = "Dealer Wise Client Intraday Cash"
        Me.cmnuDealerWiseClientIntradayCash.Visible = False
        'cmnuDealerWiseClientIntradayFNO
        Me.cmnuDealerWiseClientIntradayFNO.Name = "cmnuDealerWiseClientIntradayFNO"
        Me.cmnuDealerWiseClientIntradayFNO.Size = New System.Drawing.Size(263, 22)
        Me.cmnuDealerWiseClientIntradayFNO.Text = "Dealer Wise Client Intraday FNO"
        Me.cmnuDealerWiseClientIntradayFNO.Visible = False
        'cmnuDealerWiseClientIntradayCombined
        Me.cmnuDealerWiseClientIntradayCombined.Name = "cmnuDealerWiseClientIntradayCombined"
        Me.cmnuDealerWiseClientIntradayCombined.Size = New System.Drawing.Size(263, 22)
        Me.cmnuDealerWiseClientIntradayCombined.Text = "Dealer Wise Client Intraday Combined"
        Me.cmnuDealerWiseClientIntradayCombined.Visible = False
        'cmnuCombinedClientPosition
        Me.cmnuCombinedClientPosition.Name = "cmnuCombinedClientPosition"
        Me.cmnuCombinedClientPosition.Size = New System.Drawing.Size(263, 22)
        Me.cmnuCombinedClientPosition.Text = "Combined Commodity Position"
        Me.cmnuCombinedClientPosition.Visible = False
        'rbdClient
        Me.rbdClient.Name = "rbdClient"
        Me.rbdClient.Size = New System.Drawing.Size(263, 22)
        Me.rbdClient.Text = "Client"
        Me.rbdClient.Visible = False
        'rbdMember
        Me.rbdMember.Name = "rbdMember"
        Me.rbdMember.Size = New System.Drawing.Size(263, 22)
        Me.rbdMember.Text = "Member"
        Me.rbdMember.Visible = False
        'cmnuCashHoldingDetail
        Me.cmnuCashHoldingDetail.Name = "cmnuCashHoldingDetail"
        Me.cmnuCashHoldingDetail.Size = New System.Drawing.Size(263, 22)
        Me.cmnuCashHoldingDetail.Text = "Cash Holding Detail"
        Me.cmnuCashHoldingDetail.Visible = False
        'cmnuBSECashTurnOver
        Me.cmnuBSECashTurnOver.Name = "cmnuBSECashTurnOver"
        Me.cmnuBSECashTurnOver.Size = New System.Drawing.Size(263, 22)
        Me.cmnuBSECashTurnOver.Text = "BSE Cash Turn Over"
        Me.cmnuBSECashTurnOver.Visible = False
        'cmnuNSECashTurnOver
        Me.cmnuNSECashTurnOver.Name = "cmnuNSECashTurnOver"
        Me.cmnuNSECashTurnOver.Size = New System.Drawing.Size(263, 22)
        Me.cmnuNSECashTurnOver.Text = "NSE Cash Turn Over"
        Me.cmnuNSECashTurnOver.Visible = False
        'cmnuOverallCashTurnOver
        Me.cmnuOverallCashTurnOver.Name = "cmnuOverallCashTurnOver"
        Me.cmnuOverallCashTurnOver.Size = New System.Drawing.Size(263, 22)
        Me.cmnuOverallCashTurnOver.Text = "Over All Cash Turn Over"
        Me.cmnuOverallCashTurnOver.Visible = False
        'cmnuMCXCommTurnOver
        Me.cmnuMCXCommTurnOver.Name = "cmnuMCXCommTurnOver"
        Me.cmnuMCXCommTurnOver.Size = New System.Drawing.Size(263, 22)
        Me.cmnuMCXCommTurnOver.Text = "MCX Commodity Turn Over"
        Me.cmnuMCXCommTurnOver.Visible = False
        'cmnuMCXSXTurnover
        Me.cmnuMCXSXTurnover.Name = "cmnuMCXSXTurnover"
        Me.cmnuMCXSXTurnover.Size = New System.Drawing.Size(263, 22)
        Me.cmnuMCXSXTurnover.Text = "MCX-SX Turn Over"
        Me.cmnuMCXSXTurnover.Visible = False
        'cmnuNSEFNOTurnOver
        Me.cmnuNSEFNOTurnOver.Name = "cmnuNSEFNOTurnOver"
        Me.cmnuNSEFNOTurnOver.Size = New System.Drawing.Size(263, 22)
        Me.cmnuNSEFNOTurnOver.Text = "NSE FNO Turn Over"
        Me.cmnuNSEFNOTurnOver.Visible = False
        'cmnuNCDEXTurnOver
        Me.cmnuNCDEXTurnOver.Name = "cmnuNCDEXTurnOver"
        Me.cmnuNCDEXTurnOver.Size = New System.Drawing.Size(263, 22)
        Me.cmnuNCDEXTurnOver.Text = "NCDEX Turn Over"
        Me.cmnuNCDEXTurnOver.Visible = False
        'cmnuNSESXTurnOver
        Me.cmnuNSESXTurnOver.Name = "cmnuNSESXTurnOver"
        Me.cmnuNSESXTurnOver.Size = New System.Drawing.Size(263, 22)
        Me.cmnuNSESXTurnOver.Text = "NSE-SX Turn Over"
        Me.cmnuNSESXTurnOver.Visible = False
        'cmnuCombineCurrClwiseTO
        Me.cmnuCombineCurrClwiseTO.Name = "cmnuCombineCurrClwiseTO"
        Me.cmnuCombineCurrClwiseTO.Size = New System.Drawing.Size(263, 22)
        Me.cmnuCombineCurrClwiseTO.Text = "Combine Currency Client wise TO"
        Me.cmnuCombineCurrClwiseTO.Visible = False
        'cmnuCombinedCommClwiseTO
        Me.cmnuCombinedCommClwiseTO.Name = "cmnuCombinedCommClwiseTO"
        Me.cmnuCombinedCommClwiseTO.Size = New System.Drawing.Size(263, 22)
        Me.cmnuCombinedCommClwiseTO.Text = "Combined Commodity Client wise TO"
        Me.cmnuCombinedCommClwiseTO.Visible = False
        'cmnuNSEFNOClwiseTO
        Me.cmnuNSEFNOClwiseTO.Name = "cmnuNSEFNOClwiseTO"
        Me.cmnuNSEFNOClwiseTO.Size = New System.Drawing.Size(263, 22)
        Me.cmnuNSEFNOClwiseTO.Text = "NSE FNO Client wise TO"
        Me.cmnuNSEFNOClwiseTO.Visible = False
        'cmnuClientRemarks
        Me.cmnuClientRemarks.Name = "cmnuClientRemarks"
        Me.cmnuClientRemarks.Size = New System.Drawing.Size(263, 22)
        Me.cmnuClientRemarks.Text = "Client Remarks"
        Me.cmnuClientRemarks.Visible = False
        'cmnuFundUtilization
        Me.cmnuFundUtilization.Name = "cmnuFundUtilization"
        Me.cmnuFundUtilization.Size = New System.Drawing.Size(263, 22)
        Me.cmnuFundUtilization.Text = "Funds PayIn/Out Utilization"
        Me.cmnuFundUtilization.Visible = False
        'cmnuEVNOBEXCombinedReport
        Me.cmnuEVNOBEXCombinedReport.Name = "cmnuEVNOBEXCombinedReport"
        Me.cmnuEVNOBEXCombinedReport.Size = New System.Drawing.Size(263, 22)
        Me.cmnuEVNOBEXCombinedReport.Text = "EVNOBEX Combined Report"
        Me.cmnuEVNOBEXCombinedReport.Visible = False
        'cmnuEVNOBEXCommodityCombined
        Me.cmnuEVNOBEXCommodityCombined.Name = "cmnuEVNOBEXCommodityCombined"
        Me.cmnuEVNOBEXCommodityCombined.Size = New System.Drawing.Size(263, 22)
        Me.cmnuEVNOBEXCommodityCombined.Text = "EvnoBex Commodity Combined Report"
        Me.cmnuEVNOBEXCommodityCombined.Visible = False
        'cmnuEVNOBEXCurrencyCombined
        Me.cmnuEVNOBEXCurrencyCombined.Name = "cmnuEVNOBEXCurrencyCombined"
        Me.cmnuEVNOBEXCurrencyCombined.Size = New System.Drawing.Size(263, 22)
        Me.cmnuEVNOBEXCurrencyCombined.Text = "EVNOBEX CurrencyCombined"
        Me.cmnuEVNOBEXCurrencyCombined.Visible = False
        'cmnuCLPosnWithBODTM
        Me.cmnuCLPosnWithBODTM.Name = "cmnuCLPosnWithBODTM"
        Me.cmnuCLPosnWithBODTM.Size = New System.Drawing.Size(263, 22)
        Me.cmnuCLPosnWithBODTM.Text = "Client Position with BOD TM"
        Me.cmnuCLPosnWithBODTM.Visible = False
        'cmnuCurrCLPosnWithBODTM
        Me.cmnuCurrCLPosnWithBODTM.Name = "cmnuCurrCLPosnWithBODTM"
        Me.cmnuCurrCLPosnWithBODTM.Size = New System.Drawing.Size(263, 22)
        Me.cmnuCurrCLPosnWithBODTM.Text = "Currency Client Position with BOD TM"
        Me.cmnuCurrCLPosnWithBODTM.Visible = False
        'cmnuCommCLPosnWithBODTM
        Me.cmnuCommCLPosnWithBODTM.Name = "cmnuCommCLPosnWithBODTM"
        Me.cmnuCommCLPosnWithBODTM.Size = New System.Drawing.Size(263, 22)
        Me.cmnuCommCLPosnWithBODTM.Text = "Commodity Client Position With BOD TM"
        Me.cmnuCommCLPosnWithBODTM.Visible = False
        'cmnuCommCombScrpiwiseQty
        Me.cmnuCommCombScrpiwiseQty.Name = "cmnuCommCombScrpiwiseQty"
        Me.cmnuCommCombScrpiwiseQty.Size = New System.Drawing.Size(263, 22)
        Me.cmnuCommCombScrpiwiseQty.Text = "Combined Scrip wise Qty"
        Me.cmnuCommCombScrpiwiseQty.Visible = False
        'cmnuSaveOfflineOrder
        Me.cmnuSaveOfflineOrder.Name = "cmnuSaveOfflineOrder"
        Me.cmnuSaveOfflineOrder.Size = New System.Drawing.Size(263, 22)
        Me.cmnuSaveOfflineOrder.Text = "SaveOfflineOrder"
        Me.cmnuSaveOfflineOrder.Visible = False
        'cmnuGENERATEFILE
        Me.cmnuGENERATEFILE.Name = "cmnuGENERATEFILE"
        Me.cmnuGENERATEFILE.Size = New System.Drawing.Size(263, 22)
        Me.cmnuGENERATEFILE.Text = "Generate File"
        Me.cmnuGENERATEFILE.Visible = False
        'cmnuApprovedPosition
        Me.cmnuApprovedPosition.Name = "cmnuApprovedPosition"
        Me.cmnuApprovedPosition.Size = New System.Drawing.Size(263, 22)
        Me.cmnuApprovedPosition.Text = "Approved Position"
        Me.cmnuApprovedPosition.Visible = False
        'cmnuNonApproved
        Me.cmnuNonApproved.Name = "cmnuNonApproved"
        Me.cmnuNonApproved.Size = New System.Drawing.Size(263, 22)
        Me.cmnuNonApproved.Text = "Non Approved Position"
        Me.cmnuNonApproved.Visible = False
        'cmnuCombinedReportII
        Me.cmnuCombinedReportII.Name = "cmnuCombinedReportII"
        Me.cmnuCombinedReportII.Size = New System.Drawing.Size(263, 22)
        Me.cmnuCombinedReportII.Text = "Combined Report II"
        Me.cmnuCombinedReportII.Visible = False
        'cmnuRelTradesDataNew
        Me.cmnuRelTradesDataNew.Name = "cmnuRelTradesDataNew"
        Me.cmnuRelTradesDataNew.Size = New System.Drawing.Size(263, 22)
        Me.cmnuRelTradesDataNew.Text = "Trades Data New"
        Me.cmnuRelTradesDataNew.Visible = False
        'cmnuAllCashQty
        Me.cmnuAllCashQty.Name = "cmnuAllCashQty"
        Me.cmnuAllCashQty.Size = New System.Drawing.Size(263, 22)
        Me.cmnuAllCashQty.Text = "Client Position All (Cash Qty)"
        Me.cmnuAllCashQty.Visible = False
        'cmnuAllFnoQty
        Me.cmnuAllFnoQty.Name = "cmnuAllFnoQty"
        Me.cmnuAllFnoQty.Size = New System.Drawing.Size(263, 22)
        Me.cmnuAllFnoQty.Text = "Client Position (FNO Qty)"
        Me.cmnuAllFnoQty.Visible = False
        'cmnuclientpositionastha
        Me.cmnuclientpositionastha.Name = "cmnuclientpositionastha"
        Me.cmnuclientpositionastha.Size = New System.Drawing.Size(263, 22)
        Me.cmnuclientpositionastha.Text = "Client Position"
        Me.cmnuclientpositionastha.Visible = False
        'cmnuOnlinerRiskMonitor
        Me.cmnuOnlinerRiskMonitor.Name = "cmnuOnlinerRiskMonitor"
        Me.cmnuOnlinerRiskMonitor.Size = New System.Drawing.Size(263, 22)
        Me.cmnuOnlinerRiskMonitor.Text = "Online Risk Monitor"
        Me.cmnuOnlinerRiskMonitor.Visible = False
        'cmnuCombinedPosn
        Me.cmnuCombinedPosn.Name = "cmnuCombinedPosn"
        Me.cmnuCombinedPosn.Size = New System.Drawing.Size(263, 22)
        Me.cmnuCombinedPosn.Text = "Combined Position Data"
        'cmnuCommodityMargin
        Me.cmnuCommodityMargin.Name = "cmnuCommodityMargin"
        Me.cmnuCommodityMargin.Size = New System.Drawing.Size(263, 22)
        Me.cmnuCommodityMargin.Text = "Combined Margin Data"
        'chkBSE
        Me.chkBSE.AutoSize = True
        Me.chkBSE.Location = New System.Drawing.Point(59, 5)
        Me.chkBSE.Name = "chkBSE"
        Me.chkBSE.Size = New System.Drawing.Size(47, 17)
        Me.chkBSE.TabIndex = 18
        Me.chkBSE.Text = "BSE"
        Me.chkBSE.UseVisualStyleBackColor = True
        Me.chkBSE.Visible = False
        'chkNSE
        Me.chkNSE.AutoSize = True
        Me.chkNSE.Location = New System.Drawing.Point(112, 5)
        Me.chkNSE.Name = "chkNSE"
        Me.chkNSE.Size = New System.Drawing.Size(48, 17)
        Me.chkNSE.TabIndex = 19
        Me.chkNSE.Text = "NSE"
        Me.chkNSE.UseVisualStyleBackColor = True
        Me.chkNSE.Visible = False
        'chkHolding
        Me.chkHolding.AutoSize = True
        Me.chkHolding.Location = New System.Drawing.Point(265, 5)
        Me.chkHolding.Name = "chkHolding"
        Me.chkHolding.Size = New System.Drawing.Size(62, 17)
        Me.chkHolding.TabIndex = 21
        Me.chkHolding.Text = "Holding"
        Me.chkHolding.UseVisualStyleBackColor = True
        Me.chkHolding.Visible = False
        'chkIntraday
        Me.chkIntraday.AutoSize = True
        Me.chkIntraday.Location = New System.Drawing.Point(333, 5)
        Me.chkIntraday.Name = "chkIntraday"
        Me.chkIntraday.Size = New System.Drawing.Size(61, 17)
        Me.chkIntraday.TabIndex = 22
        Me.chkIntraday.Text = "Inraday"
        Me.chkIntraday.UseVisualStyleBackColor = True
        Me.chkIntraday.Visible = False
        'chkFNO
        Me.chkFNO.AutoSize = True
        Me.chkFNO.Location = New System.Drawing.Point(166, 5)
        Me.chkFNO.Name = "chkFNO"
        Me.chkFNO.Size = New System.Drawing.Size(48, 17)
        Me.chkFNO.TabIndex = 23
        Me.chkFNO.Text = "FNO"
        Me.chkFNO.UseVisualStyleBackColor = True
        Me.chkFNO.Visible = False
        'chkTradedToday
        Me.chkTradedToday.AutoSize = True
        Me.chkTradedToday.Location = New System.Drawing.Point(489, 4)
        Me.chkTradedToday.Name = "chkTradedToday"
        Me.chkTradedToday.Size = New System.Drawing.Size(93, 17)
        Me.chkTradedToday.TabIndex = 24
        Me.chkTradedToday.Text = "Traded Today"
        Me.chkTradedToday.UseVisualStyleBackColor = True
        Me.chkTradedToday.Visible = False
        'lbltradetoday
        Me.lbltradetoday.AutoSize = True
        Me.lbltradetoday.Font = New System.Drawing.Font("Microsoft Sans Serif", 8.25!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.lbltradetoday.Location = New System.Drawing.Point(404, 6)
        Me.lbltradetoday.Name = "lbltradetoday"
        Me.lbltradetoday.Size = New System.Drawing.Size(79, 13)
        Me.lbltradetoday.TabIndex = 25
        Me.lbltradetoday.Text = "Trade Today"
        Me.lbltradetoday.Visible = False
        'lblM2M
        Me.lblM2M.AutoSize = True
        Me.lblM2M.Font = New System.Drawing.Font("Microsoft Sans Serif", 8.25!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.lblM2M.Location = New System.Drawing.Point(225, 6)
        Me.lblM2M.Name = "lblM2M"
        Me.lblM2M.Size = New System.Drawing.Size(34, 13)
        Me.lblM2M.TabIndex = 26
        Me.lblM2M.Text = "M2M"
        Me.lblM2M.Visible = False
        'lblHolding
        Me.lblHolding.AutoSize = True
        Me.lblHolding.Font = New System.Drawing.Font("Microsoft Sans Serif", 8.25!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.lblHolding.Location = New System.Drawing.Point(3, 6)
        Me.lblHolding.Name = "lblHolding"
        Me.lblHolding.Size = New System.Drawing.Size(50, 13)
        Me.lblHolding.TabIndex = 27
        Me.lblHolding.Text = "Holding"
        Me.lblHolding.Visible = False
        'btnRetrive
        Me.btnRetrive.Location = New System.Drawing.Point(823, 5)
        Me.btnRetrive.Name = "btnRetrive"
        Me.btnRetrive.Size = New System.Drawing.Size(75, 23)
        Me.btnRetrive.TabIndex = 28
        Me.btnRetrive.Text = "Retrieve"
        Me.btnRetrive.UseVisualStyleBackColor = True
        Me.btnRetrive.Visible = False
        'pnlExch
        Me.pnlExch.Controls.Add(Me.lblHolding)
        Me.pnlExch.Controls.Add(Me.chkBSE)
        Me.pnlExch.Controls.Add(Me.chkNSE)
        Me.pnlExch.Controls.Add(Me.chkTradedToday)
        Me.pnlExch.Controls.Add(Me.lbltradetoday)
        Me.pnlExch.Controls.Add(Me.lblM2M)
        Me.pnlExch.Controls.Add(Me.chkIntraday)
        Me.pnlExch.Controls.Add(Me.chkFNO)
        Me.pnlExch.Controls.Add(Me.chkHolding)
        Me.pnlExch.Location = New System.Drawing.Point(36, 39)
        Me.pnlExch.Name = "pnlExch"
        Me.pnlExch.Size = New System.Drawing.Size(581, 26)
        Me.pnlExch.TabIndex = 29
        Me.pnlExch.Visible = False
        'chkFilter2
        Me.chkFilter2.AutoSize = True
        Me.chkFilter2.Font = New System.Drawing.Font("Microsoft Sans Serif", 8.25!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.chkFilter2.Location = New System.Drawing.Point(823, 30)
        Me.chkFilter2.Name = "chkFilter2"
        Me.chkFilter2.Size = New System.Drawing.Size(61, 17)
        Me.chkFilter2.TabIndex = 62
        Me.chkFilter2.Text = "Filter2"
        Me.chkFilter2.UseVisualStyleBackColor = True
        Me.chkFilter2.Visible = False
        'xtbClientCode
        Me.xtbClientCode.AccessibleRole = System.Windows.Forms.AccessibleRole.Text
        Me.xtbClientCode.Alignment = 0
        Me.xtbClientCode.AllowDefaultDate = True
        Me.xtbClientCode.AllowNegative = False
        Me.xtbClientCode.AllowSpaces = True
        Me.xtbClientCode.AllowSplChars = False
        Me.xtbClientCode.Appearance = 0
        Me.xtbClientCode.AssocCtl = ""
        Me.xtbClientCode.AutoCompleteMode = System.Windows.Forms.AutoCompleteMode.SuggestAppend
        Me.xtbClientCode.AutoCompleteSource = System.Windows.Forms.AutoCompleteSource.CustomSource
        Me.xtbClientCode.AutoCorrectDates = True
        Me.xtbClientCode.BackColor = System.Drawing.Color.FromArgb(CType(CType(191, Byte), Integer), CType(CType(227, Byte), Integer), CType(CType(247, Byte), Integer))
        Me.xtbClientCode.BorderStyle1 = CType(1, Short)
        Me.xtbClientCode.CaseType = xtb.xtb.eCaseType.UpperCase
        Me.xtbClientCode.DataType = xtb.xtb.eDataType.XTBChar
        Me.xtbClientCode.DateMask = "dd/mm/yyyy"
        Me.xtbClientCode.DecimalPlaces = 2
        Me.xtbClientCode.DefaultText = ""
        Me.xtbClientCode.DisabledColor = System.Drawing.Color.FromArgb(CType(CType(221, Byte), Integer), CType(CType(221, Byte), Integer), CType(CType(221, Byte), Integer))
        Me.xtbClientCode.Editable = True
        Me.xtbClientCode.FieldName = ""
        Me.xtbClientCode.ForeColor = System.Drawing.Color.Gray
        Me.xtbClientCode.GotFocusColor = System.Drawing.Color.FromArgb(CType(CType(192, Byte), Integer), CType(CType(255, Byte), Integer), CType(CType(255, Byte), Integer))
        Me.xtbClientCode.InlineLabel = ""
        Me.xtbClientCode.Location = New System.Drawing.Point(102, 12)
        Me.xtbClientCode.LockedColor = System.Drawing.Color.FromArgb(CType(CType(190, Byte), Integer), CType(CType(222, Byte), Integer), CType(CType(223, Byte), Integer))
        Me.xtbClientCode.LockedForeColor = System.Drawing.Color.FromArgb(CType(CType(0, Byte), Integer), CType(CType(0, Byte), Integer), CType(CType(255, Byte), Integer))
        Me.xtbClientCode.LostFocusColor = System.Drawing.Color.FromArgb(CType(CType(220, Byte), Integer), CType(CType(240, Byte), Integer), CType(CType(255, Byte), Integer))
        Me.xtbClientCode.MaintainState = True
        Me.xtbClientCode.MustFillColor = System.Drawing.Color.FromArgb(CType(CType(191, Byte), Integer), CType(CType(227, Byte), Integer), CType(CType(247, Byte), Integer))
        Me.xtbClientCode.Name = "xtbClientCode"
        Me.xtbClientCode.Persist = False
        Me.xtbClientCode.RangeMax = 0
        Me.xtbClientCode.RangeMin = 0
        Me.xtbClientCode.Required = False
        Me.xtbClientCode.SaveData = True
        Me.xtbClientCode.Size = New System.Drawing.Size(100, 20)
        Me.xtbClientCode.TabIndex = 31
        Me.xtbClientCode.TabOnReturnKey = True
        Me.xtbClientCode.ValidData = True
        Me.xtbClientCode.ValidKeys = ""
        Me.xtbClientCode.ValidKeysData = Nothing
        Me.xtbClientCode.Visible = False
        'lblClientCode
        Me.lblClientCode.AutoSize = True
        Me.lblClientCode.Font = New System.Drawing.Font("Tahoma", 8.25!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.lblClientCode.ForeColor = System.Drawing.SystemColors.ControlText
        Me.lblClientCode.Location = New System.Drawing.Point(22, 14)
        Me.lblClientCode.Name = "lblClientCode"
        Me.lblClientCode.Size = New System.Drawing.Size(70, 13)
        Me.lblClientCode.TabIndex = 32
        Me.lblClientCode.Text = "Client Code"
        Me.lblClientCode.Visible = False
        'stsReports
        Me.stsReports.BackColor = System.Drawing.Color.WhiteSmoke
        Me.stsReports.Items.AddRange(New System.Windows.Forms.ToolStripItem() {Me.tlpCashLedBal, Me.tlpspace3, Me.tlpFNOLedBal, Me.tlpSpace2, Me.tlpCombLedBal, Me.stlActivity, Me.ToolStripStatusLabel1, Me.tlpCorpus, Me.tlpMCXSXLedBal, Me.ToolStripStatusLabel3, Me.tlpcummulativeamountdeployed, Me.tlpLastTradeTime, Me.tlpNSESXLedBal, Me.ToolStripStatusLabel5, Me.tlpDailyamountdeployed, Me.tlpNCDEXLedBal, Me.ToolStripStatusLabel7, Me.TLPBPS, Me.tlpMCXLedbal, Me.ToolStripStatusLabel2, Me.ToolStripStatusLabel4, Me.tlpSpace1, Me.tlpTotalRows})
        Me.stsReports.Location = New System.Drawing.Point(0, 606)
        Me.stsReports.Name = "stsReports"
        Me.stsReports.Size = New System.Drawing.Size(994, 22)
        Me.stsReports.TabIndex = 33
        Me.stsReports.Text = "StatusStrip1"
        'tlpCashLedBal
        Me.tlpCashLedBal.BackColor = System.Drawing.Color.Black
        Me.tlpCashLedBal.ForeColor = System.Drawing.Color.Lime
        Me.tlpCashLedBal.Name = "tlpCashLedBal"
        Me.tlpCashLedBal.Size = New System.Drawing.Size(71, 17)
        Me.tlpCashLedBal.Text = "Cash LedBal"
        Me.tlpCashLedBal.Visible = False
        'tlpspace3
        Me.tlpspace3.BackColor = System.Drawing.Color.Transparent
        Me.tlpspace3.Name = "tlpspace3"
        Me.tlpspace3.Size = New System.Drawing.Size(22, 17)
        Me.tlpspace3.Text = "     "
        'tlpFNOLedBal
        Me.tlpFNOLedBal.BackColor = System.Drawing.Color.Black
        Me.tlpFNOLedBal.ForeColor = System.Drawing.Color.Lime
        Me.tlpFNOLedBal.Name = "tlpFNOLedBal"
        Me.tlpFNOLedBal.Size = New System.Drawing.Size(69, 17)
        Me.tlpFNOLedBal.Text = "FNO LedBal"
        Me.tlpFNOLedBal.Visible = False
        'tlpSpace2
        Me.tlpSpace2.BackColor = System.Drawing.Color.Transparent
        Me.tlpSpace2.Name = "tlpSpace2"
        Me.tlpSpace2.Size = New System.Drawing.Size(22, 17)
        Me.tlpSpace2.Text = "     "
        'tlpCombLedBal
        Me.tlpCombLedBal.BackColor = System.Drawing.Color.Black
        Me.tlpCombLedBal.ForeColor = System.Drawing.Color.Lime
        Me.tlpCombLedBal.Name = "tlpCombLedBal"
        Me.tlpCombLedBal.Size = New System.Drawing.Size(101, 17)
        Me.tlpCombLedBal.Text = "Combined Ledbal"
        Me.tlpCombLedBal.Visible = False
        'stlActivity
        Me.stlActivity.Name = "stlActivity"
        Me.stlActivity.Size = New System.Drawing.Size(0, 17)
        'ToolStripStatusLabel1
        Me.ToolStripStatusLabel1.BackColor = System.Drawing.Color.Transparent
        Me.ToolStripStatusLabel1.Name = "ToolStripStatusLabel1"
        Me.ToolStripStatusLabel1.Size = New System.Drawing.Size(22, 17)
        Me.ToolStripStatusLabel1.Text = "     "
        'tlpCorpus
        Me.tlpCorpus.BackColor = System.Drawing.Color.Black
        Me.tlpCorpus.ForeColor = System.Drawing.Color.Lime
        Me.tlpCorpus.Name = "tlpCorpus"
        Me.tlpCorpus.Size = New System.Drawing.Size(45, 17)
        Me.tlpCorpus.Text = "Corpus"
        Me.tlpCorpus.Visible = False
        'tlpMCXSXLedBal
        Me.tlpMCXSXLedBal.BackColor = System.Drawing.Color.Black
        Me.tlpMCXSXLedBal.ForeColor = System.Drawing.Color.Lime
        Me.tlpMCXSXLedBal.Name = "tlpMCXSXLedBal"
        Me.tlpMCXSXLedBal.Size = New System.Drawing.Size(0, 17)
        Me.tlpMCXSXLedBal.Visible = False
        'ToolStripStatusLabel3
        Me.ToolStripStatusLabel3.BackColor = System.Drawing.Color.Transparent
        Me.ToolStripStatusLabel3.Name = "ToolStripStatusLabel3"
        Me.ToolStripStatusLabel3.Size = New System.Drawing.Size(22, 17)
        Me.ToolStripStatusLabel3.Text = "     "
        'tlpcummulativeamountdeployed
        Me.tlpcummulativeamountdeployed.BackColor = System.Drawing.Color.Black
        Me.tlpcummulativeamountdeployed.ForeColor = System.Drawing.Color.Lime
        Me.tlpcummulativeamountdeployed.Name = "tlpcummulativeamountdeployed"
        Me.tlpcummulativeamountdeployed.Size = New System.Drawing.Size(179, 17)
        Me.tlpcummulativeamountdeployed.Text = "Cummulative Amount Deployed"
        Me.tlpcummulativeamountdeployed.Visible = False
        'tlpLastTradeTime
        Me.tlpLastTradeTime.BackColor = System.Drawing.Color.FromArgb(CType(CType(128, Byte), Integer), CType(CType(64, Byte), Integer), CType(CType(0, Byte), Integer))
        Me.tlpLastTradeTime.ForeColor = System.Drawing.Color.FromArgb(CType(CType(255, Byte), Integer), CType(CType(255, Byte), Integer), CType(CType(192, Byte), Integer))
        Me.tlpLastTradeTime.Name = "tlpLastTradeTime"
        Me.tlpLastTradeTime.Size = New System.Drawing.Size(0, 17)
        Me.tlpLastTradeTime.Visible = False
        'tlpNSESXLedBal
        Me.tlpNSESXLedBal.BackColor = System.Drawing.Color.Black
        Me.tlpNSESXLedBal.ForeColor = System.Drawing.Color.Lime
        Me.tlpNSESXLedBal.Name = "tlpNSESXLedBal"
        Me.tlpNSESXLedBal.Size = New System.Drawing.Size(0, 17)
        Me.tlpNSESXLedBal.Visible = False
        'ToolStripStatusLabel5
        Me.ToolStripStatusLabel5.BackColor = System.Drawing.Color.Transparent
        Me.ToolStripStatusLabel5.Name = "ToolStripStatusLabel5"
        Me.ToolStripStatusLabel5.Size = New System.Drawing.Size(22, 17)
        Me.ToolStripStatusLabel5.Text = "     "
        'tlpDailyamountdeployed
        Me.tlpDailyamountdeployed.BackColor = System.Drawing.Color.Black
        Me.tlpDailyamountdeployed.ForeColor = System.Drawing.Color.Lime
        Me.tlpDailyamountdeployed.Name = "tlpDailyamountdeployed"
        Me.tlpDailyamountdeployed.Size = New System.Drawing.Size(133, 17)
        Me.tlpDailyamountdeployed.Text = "Daily Amount Deployed"
        Me.tlpDailyamountdeployed.Visible = False
        'tlpNCDEXLedBal
        Me.tlpNCDEXLedBal.BackColor = System.Drawing.Color.Black
        Me.tlpNCDEXLedBal.ForeColor = System.Drawing.Color.Lime
        Me.tlpNCDEXLedBal.Name = "tlpNCDEXLedBal"
        Me.tlpNCDEXLedBal.Size = New System.Drawing.Size(0, 17)
        Me.tlpNCDEXLedBal.Visible = False
        'ToolStripStatusLabel7
        Me.ToolStripStatusLabel7.BackColor = System.Drawing.Color.Transparent
        Me.ToolStripStatusLabel7.Name = "ToolStripStatusLabel7"
        Me.ToolStripStatusLabel7.Size = New System.Drawing.Size(22, 17)
        Me.ToolStripStatusLabel7.Text = "     "
        'TLPBPS
        Me.TLPBPS.BackColor = System.Drawing.Color.Black
        Me.TLPBPS.ForeColor = System.Drawing.Color.Lime
        Me.TLPBPS.Name = "TLPBPS"
        Me.TLPBPS.Size = New System.Drawing.Size(27, 17)
        Me.TLPBPS.Text = "BPS"
        Me.TLPBPS.Visible = False
        'tlpMCXLedbal
        Me.tlpMCXLedbal.BackColor = System.Drawing.Color.Black
        Me.tlpMCXLedbal.ForeColor = System.Drawing.Color.Lime
        Me.tlpMCXLedbal.Name = "tlpMCXLedbal"
        Me.tlpMCXLedbal.Size = New System.Drawing.Size(0, 17)
        Me.tlpMCXLedbal.TextDirection = System.Windows.Forms.ToolStripTextDirection.Horizontal
        Me.tlpMCXLedbal.Visible = False
        'ToolStripStatusLabel2
        Me.ToolStripStatusLabel2.BackColor = System.Drawing.Color.Transparent
        Me.ToolStripStatusLabel2.Name = "ToolStripStatusLabel2"
        Me.ToolStripStatusLabel2.Size = New System.Drawing.Size(22, 17)
        Me.ToolStripStatusLabel2.Text = "     "
        'ToolStripStatusLabel4
        Me.ToolStripStatusLabel4.BackColor = System.Drawing.Color.Transparent
        Me.ToolStripStatusLabel4.Name = "ToolStripStatusLabel4"
        Me.ToolStripStatusLabel4.Size = New System.Drawing.Size(22, 17)
        Me.ToolStripStatusLabel4.Text = "     "
        'tlpSpace1
        Me.tlpSpace1.AccessibleDescription = "c"
        Me.tlpSpace1.BackColor = System.Drawing.Color.Transparent
        Me.tlpSpace1.Name = "tlpSpace1"
        Me.tlpSpace1.Size = New System.Drawing.Size(785, 17)
        Me.tlpSpace1.Spring = True
        'tlpTotalRows
        Me.tlpTotalRows.AccessibleDescription = "c"
        Me.tlpTotalRows.BackColor = System.Drawing.Color.Black
        Me.tlpTotalRows.Font = New System.Drawing.Font("Tahoma", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.tlpTotalRows.ForeColor = System.Drawing.Color.Lime
        Me.tlpTotalRows.Name = "tlpTotalRows"
        Me.tlpTotalRows.Padding = New System.Windows.Forms.Padding(5, 0, 0, 0)
        Me.tlpTotalRows.RightToLeft = System.Windows.Forms.RightToLeft.No
        Me.tlpTotalRows.Size = New System.Drawing.Size(18, 17)
        Me.tlpTotalRows.Text = "0"
        Me.tlpTotalRows.TextAlign = System.Drawing.ContentAlignment.MiddleRight
        'chkShowAll
        Me.chkShowAll.AutoSize = True
        Me.chkShowAll.Font = New System.Drawing.Font("Microsoft Sans Serif", 8.25!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.chkShowAll.Location = New System.Drawing.Point(208, 12)
        Me.chkShowAll.Name = "chkShowAll"
        Me.chkShowAll.Size = New System.Drawing.Size(75, 17)
        Me.chkShowAll.TabIndex = 34
        Me.chkShowAll.Text = "Show All"
        Me.chkShowAll.UseVisualStyleBackColor = True
        Me.chkShowAll.Visible = False
        'cmbExpiry
        Me.cmbExpiry.BackColor = System.Drawing.Color.Azure
        Me.cmbExpiry.DropDownStyle = System.Windows.Forms.ComboBoxStyle.DropDownList
        Me.cmbExpiry.FormattingEnabled = True
        Me.cmbExpiry.Location = New System.Drawing.Point(639, 1)
        Me.cmbExpiry.Name = "cmbExpiry"
        Me.cmbExpiry.Size = New System.Drawing.Size(94, 21)
        Me.cmbExpiry.TabIndex = 35
        Me.cmbExpiry.Tag = ""
        Me.cmbExpiry.Visible = False
        'cmbExchange
        Me.cmbExchange.BackColor = System.Drawing.Color.Azure
        Me.cmbExchange.DropDownStyle = System.Windows.Forms.ComboBoxStyle.DropDownList
        Me.cmbExchange.FormattingEnabled = True
        Me.cmbExchange.Location = New System.Drawing.Point(743, 3)
        Me.cmbExchange.Name = "cmbExchange"
        Me.cmbExchange.Size = New System.Drawing.Size(47, 21)
        Me.cmbExchange.TabIndex = 36
        Me.cmbExchange.Visible = False
        'cmbFilter
        Me.cmbFilter.BackColor = System.Drawing.Color.Azure
        Me.cmbFilter.DropDownStyle = System.Windows.Forms.ComboBoxStyle.DropDownList
        Me.cmbFilter.FormattingEnabled = True
        Me.cmbFilter.Location = New System.Drawing.Point(639, 28)
        Me.cmbFilter.Name = "cmbFilter"
        Me.cmbFilter.Size = New System.Drawing.Size(94, 21)
        Me.cmbFilter.TabIndex = 37
        Me.cmbFilter.Visible = False
        'lblxtra
        Me.lblxtra.AutoSize = True
        Me.lblxtra.Font = New System.Drawing.Font("Tahoma", 8.25!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.lblxtra.ForeColor = System.Drawing.SystemColors.ControlText
        Me.lblxtra.Location = New System.Drawing.Point(759, 52)
        Me.lblxtra.Name = "lblxtra"
        Me.lblxtra.Size = New System.Drawing.Size(31, 13)
        Me.lblxtra.TabIndex = 55
        Me.lblxtra.Text = "Xtra"
        Me.lblxtra.Visible = False
        'xtbxtra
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
        Me.xtbxtra.BorderStyle1 = CType(1, Short)
        Me.xtbxtra.CaseType = xtb.xtb.eCaseType.UpperCase
        Me.xtbxtra.DataType = xtb.xtb.eDataType.XTBChar
        Me.xtbxtra.DateMask = "dd/mm/yyyy"
        Me.xtbxtra.DecimalPlaces = 2
        Me.xtbxtra.DefaultText = ""
        Me.xtbxtra.DisabledColor = System.Drawing.Color.FromArgb(CType(CType(221, Byte), Integer), CType(CType(221, Byte), Integer), CType(CType(221, Byte), Integer))
        Me.xtbxtra.Editable = True
        Me.xtbxtra.FieldName = ""
        Me.xtbxtra.ForeColor = System.Drawing.Color.Gray
        Me.xtbxtra.GotFocusColor = System.Drawing.Color.FromArgb(CType(CType(192, Byte), Integer), CType(CType(255, Byte), Integer), CType(CType(255, Byte), Integer))
        Me.xtbxtra.InlineLabel = ""
        Me.xtbxtra.Location = New System.Drawing.Point(796, 49)
        Me.xtbxtra.LockedColor = System.Drawing.Color.FromArgb(CType(CType(190, Byte), Integer), CType(CType(222, Byte), Integer), CType(CType(223, Byte), Integer))
        Me.xtbxtra.LockedForeColor = System.Drawing.Color.FromArgb(CType(CType(0, Byte), Integer), CType(CType(0, Byte), Integer), CType(CType(255, Byte), Integer))
        Me.xtbxtra.LostFocusColor = System.Drawing.Color.FromArgb(CType(CType(220, Byte), Integer), CType(CType(240, Byte), Integer), CType(CType(255, Byte), Integer))
        Me.xtbxtra.MaintainState = True
        Me.xtbxtra.MustFillColor = System.Drawing.Color.FromArgb(CType(CType(191, Byte), Integer), CType(CType(227, Byte), Integer), CType(CType(247, Byte), Integer))
        Me.xtbxtra.Name = "xtbxtra"
        Me.xtbxtra.Persist = False
        Me.xtbxtra.RangeMax = 0
        Me.xtbxtra.RangeMin = 0
        Me.xtbxtra.Required = False
        Me.xtbxtra.SaveData = True
        Me.xtbxtra.Size = New System.Drawing.Size(100, 20)
        Me.xtbxtra.TabIndex = 56
        Me.xtbxtra.TabOnReturnKey = True
        Me.xtbxtra.ValidData = True
        Me.xtbxtra.ValidKeys = ""
        Me.xtbxtra.ValidKeysData = Nothing
        Me.xtbxtra.Visible = False
        'radPerc
        Me.radPerc.AutoSize = True
        Me.radPerc.Location = New System.Drawing.Point(904, 8)
        Me.radPerc.Name = "radPerc"
        Me.radPerc.Size = New System.Drawing.Size(33, 17)
        Me.radPerc.TabIndex = 57
        Me.radPerc.Text = "%"
        Me.radPerc.UseVisualStyleBackColor = True
        Me.radPerc.Visible = False
        'radShowALL
        Me.radShowALL.AutoSize = True
        Me.radShowALL.Checked = True
        Me.radShowALL.Location = New System.Drawing.Point(904, 28)
        Me.radShowALL.Name = "radShowALL"
        Me.radShowALL.Size = New System.Drawing.Size(36, 17)
        Me.radShowALL.TabIndex = 58
        Me.radShowALL.TabStop = True
        Me.radShowALL.Text = "All"
        Me.radShowALL.UseVisualStyleBackColor = True
        Me.radShowALL.Visible = False
        'radLedBal
        Me.radLedBal.AutoSize = True
        Me.radLedBal.Location = New System.Drawing.Point(904, 50)
        Me.radLedBal.Name = "radLedBal"
        Me.radLedBal.Size = New System.Drawing.Size(61, 17)
        Me.radLedBal.TabIndex = 59
        Me.radLedBal.Text = "Led Bal"
        Me.radLedBal.UseVisualStyleBackColor = True
        Me.radLedBal.Visible = False
        'cmbFilter1
        Me.cmbFilter1.BackColor = System.Drawing.Color.Azure
        Me.cmbFilter1.DropDownStyle = System.Windows.Forms.ComboBoxStyle.DropDownList
        Me.cmbFilter1.FormattingEnabled = True
        Me.cmbFilter1.Location = New System.Drawing.Point(639, 55)
        Me.cmbFilter1.Name = "cmbFilter1"
        Me.cmbFilter1.Size = New System.Drawing.Size(94, 21)
        Me.cmbFilter1.TabIndex = 60
        Me.cmbFilter1.Visible = False
        'chkFilter1
        Me.chkFilter1.AutoSize = True
        Me.chkFilter1.Font = New System.Drawing.Font("Microsoft Sans Serif", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.chkFilter1.Location = New System.Drawing.Point(208, 12)
        Me.chkFilter1.Name = "chkFilter1"
        Me.chkFilter1.Size = New System.Drawing.Size(54, 17)
        Me.chkFilter1.TabIndex = 61
        Me.chkFilter1.Text = "Filter1"
        Me.chkFilter1.UseVisualStyleBackColor = True
        Me.chkFilter1.Visible = False
        'chkFilter3
        Me.chkFilter3.AutoSize = True
        Me.chkFilter3.Font = New System.Drawing.Font("Microsoft Sans Serif", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.chkFilter3.Location = New System.Drawing.Point(762, 28)
        Me.chkFilter3.Name = "chkFilter3"
        Me.chkFilter3.Size = New System.Drawing.Size(54, 17)
        Me.chkFilter3.TabIndex = 62
        Me.chkFilter3.Text = "Filter3"
        Me.chkFilter3.UseVisualStyleBackColor = True
        Me.chkFilter3.Visible = False
        'chkFilter
        Me.chkFilter.AutoSize = True
        Me.chkFilter.Font = New System.Drawing.Font("Microsoft Sans Serif", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.chkFilter.Location = New System.Drawing.Point(796, 75)
        Me.chkFilter.Name = "chkFilter"
        Me.chkFilter.Size = New System.Drawing.Size(48, 17)
        Me.chkFilter.TabIndex = 63
        Me.chkFilter.Text = "Filter"
        Me.chkFilter.UseVisualStyleBackColor = True
        Me.chkFilter.Visible = False
        'lblTemp
        Me.lblTemp.AutoSize = True
        Me.lblTemp.Font = New System.Drawing.Font("Tahoma", 8.25!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.lblTemp.ForeColor = System.Drawing.SystemColors.ControlText
        Me.lblTemp.Location = New System.Drawing.Point(740, 102)
        Me.lblTemp.Name = "lblTemp"
        Me.lblTemp.Size = New System.Drawing.Size(39, 13)
        Me.lblTemp.TabIndex = 65
        Me.lblTemp.Text = "Temp"
        Me.lblTemp.Visible = False
        'cmbInstrumentName
        Me.cmbInstrumentName.BackColor = System.Drawing.Color.Azure
        Me.cmbInstrumentName.DropDownStyle = System.Windows.Forms.ComboBoxStyle.DropDownList
        Me.cmbInstrumentName.FormattingEnabled = True
        Me.cmbInstrumentName.Location = New System.Drawing.Point(812, 102)
        Me.cmbInstrumentName.Name = "cmbInstrumentName"
        Me.cmbInstrumentName.Size = New System.Drawing.Size(65, 21)
        Me.cmbInstrumentName.TabIndex = 66
        Me.cmbInstrumentName.Visible = False
        'lblExpiry
        Me.lblExpiry.AutoSize = True
        Me.lblExpiry.Font = New System.Drawing.Font("Tahoma", 8.25!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.lblExpiry.ForeColor = System.Drawing.SystemColors.ControlText
        Me.lblExpiry.Location = New System.Drawing.Point(910, 110)
        Me.lblExpiry.Name = "lblExpiry"
        Me.lblExpiry.Size = New System.Drawing.Size(42, 13)
        Me.lblExpiry.TabIndex = 67
        Me.lblExpiry.Text = "Expiry"
        Me.lblExpiry.Visible = False
        'lblInstrumentName
        Me.lblInstrumentName.AutoSize = True
        Me.lblInstrumentName.Font = New System.Drawing.Font("Tahoma", 8.25!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.lblInstrumentName.ForeColor = System.Drawing.SystemColors.ControlText
        Me.lblInstrumentName.Location = New System.Drawing.Point(636, 102)
        Me.lblInstrumentName.Name = "lblInstrumentName"
        Me.lblInstrumentName.Size = New System.Drawing.Size(72, 13)
        Me.lblInstrumentName.TabIndex = 68
        Me.lblInstrumentName.Text = "Instrument"
        Me.lblInstrumentName.Visible = False
        'rdbClient
        Me.rdbClient.AutoSize = True
        Me.rdbClient.Location = New System.Drawing.Point(541, 8)
        Me.rdbClient.Name = "rdbClient"
        Me.rdbClient.Size = New System.Drawing.Size(51, 17)
        Me.rdbClient.TabIndex = 69
        Me.rdbClient.TabStop = True
        Me.rdbClient.Text = "Client"
        Me.rdbClient.UseVisualStyleBackColor = True
        Me.rdbClient.Visible = False
        'rdbMember
        Me.rdbMember.AutoSize = True
        Me.rdbMember.Location = New System.Drawing.Point(12, 2)
        Me.rdbMember.Name = "rdbMember"
        Me.rdbMember.Size = New System.Drawing.Size(63, 17)
        Me.rdbMember.TabIndex = 70
        Me.rdbMember.TabStop = True
        Me.rdbMember.Text = "Member"
        Me.rdbMember.UseVisualStyleBackColor = True
        Me.rdbMember.Visible = False
        'ccbExch
        Me.ccbExch.BackColor = System.Drawing.Color.FromArgb(CType(CType(220, Byte), Integer), CType(CType(240, Byte), Integer), CType(CType(255, Byte), Integer))
        Me.ccbExch.CheckOnClick = True
        Me.ccbExch.DrawMode = System.Windows.Forms.DrawMode.OwnerDrawVariable
        Me.ccbExch.DropDownHeight = 1
        Me.ccbExch.FormattingEnabled = True
        Me.ccbExch.IntegralHeight = False
        Me.ccbExch.Location = New System.Drawing.Point(262, -2)
        Me.ccbExch.Name = "ccbExch"
        Me.ccbExch.Size = New System.Drawing.Size(175, 21)
        Me.ccbExch.TabIndex = 71
        Me.ccbExch.ValueSeparator = ", "
        Me.ccbExch.Visible = False
        'lblExchange
        Me.lblExchange.AutoSize = True
        Me.lblExchange.Font = New System.Drawing.Font("Tahoma", 8.25!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.lblExchange.ForeColor = System.Drawing.SystemColors.ControlText
        Me.lblExchange.Location = New System.Drawing.Point(449, 2)
        Me.lblExchange.Name = "lblExchange"
        Me.lblExchange.Size = New System.Drawing.Size(61, 13)
        Me.lblExchange.TabIndex = 72
        Me.lblExchange.Text = "Exchange"
        Me.lblExchange.Visible = False
        'dtpFromDate
        Me.dtpFromDate.CustomFormat = "dd/MM/yyyy"
        Me.dtpFromDate.Format = System.Windows.Forms.DateTimePickerFormat.Custom
        Me.dtpFromDate.Location = New System.Drawing.Point(95, 106)
        Me.dtpFromDate.Name = "dtpFromDate"
        Me.dtpFromDate.Size = New System.Drawing.Size(86, 20)
        Me.dtpFromDate.TabIndex = 74
        Me.dtpFromDate.Value = New Date(2012, 12, 20, 0, 0, 0, 0)
        Me.dtpFromDate.Visible = False
        'dtpToDate
        Me.dtpToDate.CustomFormat = "dd/MM/yyyy"
        Me.dtpToDate.Format = System.Windows.Forms.DateTimePickerFormat.Custom
        Me.dtpToDate.Location = New System.Drawing.Point(209, 106)
        Me.dtpToDate.Name = "dtpToDate"
        Me.dtpToDate.Size = New System.Drawing.Size(86, 20)
        Me.dtpToDate.TabIndex = 75
        Me.dtpToDate.Value = New Date(2012, 12, 20, 0, 0, 0, 0)
        Me.dtpToDate.Visible = False
        'btnUpdate
        Me.btnUpdate.Enabled = False
        Me.btnUpdate.Location = New System.Drawing.Point(321, 105)
        Me.btnUpdate.Name = "btnUpdate"
        Me.btnUpdate.Size = New System.Drawing.Size(75, 23)
        Me.btnUpdate.TabIndex = 78
        Me.btnUpdate.Text = "&Update"
        Me.btnUpdate.UseVisualStyleBackColor = True
        Me.btnUpdate.Visible = False
        'PictrBoxGrefresh
        Me.PictrBoxGrefresh.Anchor = CType((System.Windows.Forms.AnchorStyles.Top Or System.Windows.Forms.AnchorStyles.Right), System.Windows.Forms.AnchorStyles)
        Me.PictrBoxGrefresh.BackColor = System.Drawing.Color.LavenderBlush
        Me.PictrBoxGrefresh.Image = CType(resources.GetObject("PictrBoxGrefresh.Image"), System.Drawing.Image)
        Me.PictrBoxGrefresh.Location = New System.Drawing.Point(968, 4)
        Me.PictrBoxGrefresh.Name = "PictrBoxGrefresh"
        Me.PictrBoxGrefresh.Size = New System.Drawing.Size(25, 24)
        Me.PictrBoxGrefresh.TabIndex = 79
        Me.PictrBoxGrefresh.TabStop = False
        Me.PictrBoxGrefresh.Visible = False
        'PictrBoxRefresh
        Me.PictrBoxRefresh.Anchor = CType((System.Windows.Forms.AnchorStyles.Top Or System.Windows.Forms.AnchorStyles.Right), System.Windows.Forms.AnchorStyles)
        Me.PictrBoxRefresh.BackColor = System.Drawing.Color.LavenderBlush
        Me.PictrBoxRefresh.Image = CType(resources.GetObject("PictrBoxRefresh.Image"), System.Drawing.Image)
        Me.PictrBoxRefresh.Location = New System.Drawing.Point(968, 5)
        Me.PictrBoxRefresh.Name = "PictrBoxRefresh"
        Me.PictrBoxRefresh.Size = New System.Drawing.Size(25, 24)
        Me.PictrBoxRefresh.TabIndex = 80
        Me.PictrBoxRefresh.TabStop = False
        Me.PictrBoxRefresh.Visible = False
        'txtMaturity
        Me.txtMaturity.Alignment = 0
        Me.txtMaturity.AllowDefaultDate = True
        Me.txtMaturity.AllowNegative = False
        Me.txtMaturity.AllowSpaces = True
        Me.txtMaturity.AllowSplChars = False
        Me.txtMaturity.Appearance = 0
        Me.txtMaturity.AssocCtl = ""
        Me.txtMaturity.AutoCompleteMode = System.Windows.Forms.AutoCompleteMode.SuggestAppend
        Me.txtMaturity.AutoCorrectDates = True
        Me.txtMaturity.BackColor = System.Drawing.Color.FromArgb(CType(CType(191, Byte), Integer), CType(CType(227, Byte), Integer), CType(CType(247, Byte), Integer))
        Me.txtMaturity.BorderStyle1 = CType(1, Short)
        Me.txtMaturity.CaseType = xtb.xtb.eCaseType.UpperCase
        Me.txtMaturity.DataType = xtb.xtb.eDataType.XTBChar
        Me.txtMaturity.DateMask = "dd/mm/yyyy"
        Me.txtMaturity.DecimalPlaces = 2
        Me.txtMaturity.DefaultText = ""
        Me.txtMaturity.DisabledColor = System.Drawing.Color.FromArgb(CType(CType(221, Byte), Integer), CType(CType(221, Byte), Integer), CType(CType(221, Byte), Integer))
        Me.txtMaturity.Editable = True
        Me.txtMaturity.FieldName = ""
        Me.txtMaturity.ForeColor = System.Drawing.Color.Gray
        Me.txtMaturity.GotFocusColor = System.Drawing.Color.FromArgb(CType(CType(192, Byte), Integer), CType(CType(255, Byte), Integer), CType(CType(255, Byte), Integer))
        Me.txtMaturity.InlineLabel = ""
        Me.txtMaturity.Location = New System.Drawing.Point(419, 110)
        Me.txtMaturity.LockedColor = System.Drawing.Color.FromArgb(CType(CType(190, Byte), Integer), CType(CType(222, Byte), Integer), CType(CType(223, Byte), Integer))
        Me.txtMaturity.LockedForeColor = System.Drawing.Color.FromArgb(CType(CType(0, Byte), Integer), CType(CType(0, Byte), Integer), CType(CType(255, Byte), Integer))
        Me.txtMaturity.LostFocusColor = System.Drawing.Color.FromArgb(CType(CType(220, Byte), Integer), CType(CType(240, Byte), Integer), CType(CType(255, Byte), Integer))
        Me.txtMaturity.MaintainState = True
        Me.txtMaturity.MustFillColor = System.Drawing.Color.FromArgb(CType(CType(191, Byte), Integer), CType(CType(227, Byte), Integer), CType(CType(247, Byte), Integer))
        Me.txtMaturity.Name = "txtMaturity"
        Me.txtMaturity.Persist = False
        Me.txtMaturity.RangeMax = 0
        Me.txtMaturity.RangeMin = 0
        Me.txtMaturity.Required = False
        Me.txtMaturity.SaveData = True
        Me.txtMaturity.Size = New System.Drawing.Size(59, 20)
        Me.txtMaturity.TabIndex = 81
        Me.txtMaturity.TabOnReturnKey = True
        Me.txtMaturity.ValidData = True
        Me.txtMaturity.ValidKeys = ""
        Me.txtMaturity.ValidKeysData = Nothing
        Me.txtMaturity.Visible = False
        'txtVolatility
        Me.txtVolatility.Alignment = 0
        Me.txtVolatility.AllowDefaultDate = True
        Me.txtVolatility.AllowNegative = False
        Me.txtVolatility.AllowSpaces = True
        Me.txtVolatility.AllowSplChars = False
        Me.txtVolatility.Appearance = 0
        Me.txtVolatility.AssocCtl = ""
        Me.txtVolatility.AutoCompleteMode = System.Windows.Forms.AutoCompleteMode.SuggestAppend
        Me.txtVolatility.AutoCorrectDates = True
        Me.txtVolatility.BackColor = System.Drawing.Color.FromArgb(CType(CType(191, Byte), Integer), CType(CType(227, Byte), Integer), CType(CType(247, Byte), Integer))
        Me.txtVolatility.BorderStyle1 = CType(1, Short)
        Me.txtVolatility.CaseType = xtb.xtb.eCaseType.UpperCase
        Me.txtVolatility.DataType = xtb.xtb.eDataType.XTBChar
        Me.txtVolatility.DateMask = "dd/mm/yyyy"
        Me.txtVolatility.DecimalPlaces = 2
        Me.txtVolatility.DefaultText = ""
        Me.txtVolatility.DisabledColor = System.Drawing.Color.FromArgb(CType(CType(221, Byte), Integer), CType(CType(221, Byte), Integer), CType(CType(221, Byte), Integer))
        Me.txtVolatility.Editable = True
        Me.txtVolatility.FieldName = ""
        Me.txtVolatility.ForeColor = System.Drawing.Color.Gray
        Me.txtVolatility.GotFocusColor = System.Drawing.Color.FromArgb(CType(CType(192, Byte), Integer), CType(CType(255, Byte), Integer), CType(CType(255, Byte), Integer))
        Me.txtVolatility.InlineLabel = ""
        Me.txtVolatility.Location = New System.Drawing.Point(525, 110)
        Me.txtVolatility.LockedColor = System.Drawing.Color.FromArgb(CType(CType(190, Byte), Integer), CType(CType(222, Byte), Integer), CType(CType(223, Byte), Integer))
        Me.txtVolatility.LockedForeColor = System.Drawing.Color.FromArgb(CType(CType(0, Byte), Integer), CType(CType(0, Byte), Integer), CType(CType(255, Byte), Integer))
        Me.txtVolatility.LostFocusColor = System.Drawing.Color.FromArgb(CType(CType(220, Byte), Integer), CType(CType(240, Byte), Integer), CType(CType(255, Byte), Integer))
        Me.txtVolatility.MaintainState = True
        Me.txtVolatility.MustFillColor = System.Drawing.Color.FromArgb(CType(CType(191, Byte), Integer), CType(CType(227, Byte), Integer), CType(CType(247, Byte), Integer))
        Me.txtVolatility.Name = "txtVolatility"
        Me.txtVolatility.Persist = False
        Me.txtVolatility.RangeMax = 0
        Me.txtVolatility.RangeMin = 0
        Me.txtVolatility.Required = False
        Me.txtVolatility.SaveData = True
        Me.txtVolatility.Size = New System.Drawing.Size(53, 20)
        Me.txtVolatility.TabIndex = 82
        Me.txtVolatility.TabOnReturnKey = True
        Me.txtVolatility.ValidData = True
        Me.txtVolatility.ValidKeys = ""
        Me.txtVolatility.ValidKeysData = Nothing
        Me.txtVolatility.Visible = False
        'cmbSelectColourCol
        Me.cmbSelectColourCol.Anchor = CType((System.Windows.Forms.AnchorStyles.Top Or System.Windows.Forms.AnchorStyles.Right), System.Windows.Forms.AnchorStyles)
        Me.cmbSelectColourCol.Location = New System.Drawing.Point(852, 17)
        Me.cmbSelectColourCol.Name = "cmbSelectColourCol"
        Me.cmbSelectColourCol.Properties.Appearance.BackColor = System.Drawing.Color.FromArgb(CType(CType(191, Byte), Integer), CType(CType(227, Byte), Integer), CType(CType(247, Byte), Integer))
        Me.cmbSelectColourCol.Properties.Appearance.Options.UseBackColor = True
        Me.cmbSelectColourCol.Properties.Buttons.AddRange(New DevExpress.XtraEditors.Controls.EditorButton() {New DevExpress.XtraEditors.Controls.EditorButton(DevExpress.XtraEditors.Controls.ButtonPredefines.Combo)})
        Me.cmbSelectColourCol.Properties.TextEditStyle = DevExpress.XtraEditors.Controls.TextEditStyles.DisableTextEditor
        Me.cmbSelectColourCol.Size = New System.Drawing.Size(100, 20)
        Me.cmbSelectColourCol.TabIndex = 83
        Me.cmbSelectColourCol.Visible = False
        'lblColour
        Me.lblColour.Anchor = CType((System.Windows.Forms.AnchorStyles.Top Or System.Windows.Forms.AnchorStyles.Right), System.Windows.Forms.AnchorStyles)
        Me.lblColour.AutoSize = True
        Me.lblColour.Font = New System.Drawing.Font("Tahoma", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.lblColour.Location = New System.Drawing.Point(754, 10)
        Me.lblColour.Name = "lblColour"
        Me.lblColour.Size = New System.Drawing.Size(92, 13)
        Me.lblColour.TabIndex = 84
        Me.lblColour.Text = "Colour Setting On"
        Me.lblColour.Visible = False
        'grdCtrlRMSReport
        Me.grdCtrlRMSReport.Anchor = CType((((System.Windows.Forms.AnchorStyles.Top Or System.Windows.Forms.AnchorStyles.Bottom) _
                    Or System.Windows.Forms.AnchorStyles.Left) _
                    Or System.Windows.Forms.AnchorStyles.Right), System.Windows.Forms.AnchorStyles)
        Me.grdCtrlRMSReport.Location = New System.Drawing.Point(0, 42)
        Me.grdCtrlRMSReport.MainView = Me.GridView1
        Me.grdCtrlRMSReport.Name = "grdCtrlRMSReport"
        Me.grdCtrlRMSReport.Size = New System.Drawing.Size(994, 562)
        Me.grdCtrlRMSReport.TabIndex = 97
        Me.grdCtrlRMSReport.ViewCollection.AddRange(New DevExpress.XtraGrid.Views.Base.BaseView() {Me.GridView1})
        'GridView1
        Me.GridView1.Appearance.ColumnFilterButton.BackColor = System.Drawing.Color.FromArgb(CType(CType(221, Byte), Integer), CType(CType(236, Byte), Integer), CType(CType(254, Byte), Integer))
        Me.GridView1.Appearance.ColumnFilterButton.BackColor2 = System.Drawing.Color.FromArgb(CType(CType(132, Byte), Integer), CType(CType(171, Byte), Integer), CType(CType(228, Byte), Integer))
        Me.GridView1.Appearance.ColumnFilterButton.BorderColor = System.Drawing.Color.FromArgb(CType(CType(221, Byte), Integer), CType(CType(236, Byte), Integer), CType(CType(254, Byte), Integer))
        Me.GridView1.Appearance.ColumnFilterButton.ForeColor = System.Drawing.Color.Black
        Me.GridView1.Appearance.ColumnFilterButton.GradientMode = System.Drawing.Drawing2D.LinearGradientMode.Vertical
        Me.GridView1.Appearance.ColumnFilterButton.Options.UseBackColor = True
        Me.GridView1.Appearance.ColumnFilterButton.Options.UseBorderColor = True
        Me.GridView1.Appearance.ColumnFilterButton.Options.UseForeColor = True
        Me.GridView1.Appearance.ColumnFilterButtonActive.BackColor = System.Drawing.Color.FromArgb(CType(CType(247, Byte), Integer), CType(CType(251, Byte), Integer), CType(CType(255, Byte), Integer))
        Me.GridView1.Appearance.ColumnFilterButtonActive.BackColor2 = System.Drawing.Color.FromArgb(CType(CType(154, Byte), Integer), CType(CType(190, Byte), Integer), CType(CType(243, Byte), Integer))
        Me.GridView1.Appearance.ColumnFilterButtonActive.BorderColor = System.Drawing.Color.FromArgb(CType(CType(247, Byte), Integer), CType(CType(251, Byte), Integer), CType(CType(255, Byte), Integer))
        Me.GridView1.Appearance.ColumnFilterButtonActive.ForeColor = System.Drawing.Color.Black
        Me.GridView1.Appearance.ColumnFilterButtonActive.GradientMode = System.Drawing.Drawing2D.LinearGradientMode.Vertical
        Me.GridView1.Appearance.ColumnFilterButtonActive.Options.UseBackColor = True
        Me.GridView1.Appearance.ColumnFilterButtonActive.Options.UseBorderColor = True
        Me.GridView1.Appearance.ColumnFilterButtonActive.Options.UseForeColor = True
        Me.GridView1.Appearance.Empty.BackColor = System.Drawing.Color.White
        Me.GridView1.Appearance.Empty.BackColor2 = System.Drawing.Color.White
        Me.GridView1.Appearance.Empty.Options.UseBackColor = True
        Me.GridView1.Appearance.EvenRow.BackColor = System.Drawing.Color.White
        Me.GridView1.Appearance.EvenRow.ForeColor = System.Drawing.Color.Black
        Me.GridView1.Appearance.EvenRow.Options.UseBackColor = True
        Me.GridView1.Appearance.EvenRow.Options.UseForeColor = True
        Me.GridView1.Appearance.FilterCloseButton.BackColor = System.Drawing.Color.FromArgb(CType(CType(221, Byte), Integer), CType(CType(236, Byte), Integer), CType(CType(254, Byte), Integer))
        Me.GridView1.Appearance.FilterCloseButton.BackColor2 = System.Drawing.Color.FromArgb(CType(CType(132, Byte), Integer), CType(CType(171, Byte), Integer), CType(CType(228, Byte), Integer))
        Me.GridView1.Appearance.FilterCloseButton.BorderColor = System.Drawing.Color.FromArgb(CType(CType(221, Byte), Integer), CType(CType(236, Byte), Integer), CType(CType(254, Byte), Integer))
        Me.GridView1.Appearance.FilterCloseButton.ForeColor = System.Drawing.Color.Black
        Me.GridView1.Appearance.FilterCloseButton.GradientMode = System.Drawing.Drawing2D.LinearGradientMode.Vertical
        Me.GridView1.Appearance.FilterCloseButton.Options.UseBackColor = True
        Me.GridView1.Appearance.FilterCloseButton.Options.UseBorderColor = True
        Me.GridView1.Appearance.FilterCloseButton.Options.UseForeColor = True
        Me.GridView1.Appearance.FilterPanel.BackColor = System.Drawing.Color.FromArgb(CType(CType(62, Byte), Integer), CType(CType(109, Byte), Integer), CType(CType(185, Byte), Integer))
        Me.GridView1.Appearance.FilterPanel.BackColor2 = System.Drawing.Color.White
        Me.GridView1.Appearance.FilterPanel.ForeColor = System.Drawing.Color.Black
        Me.GridView1.Appearance.FilterPanel.Options.UseBackColor = True
        Me.GridView1.Appearance.FilterPanel.Options.UseForeColor = True
        Me.GridView1.Appearance.FixedLine.BackColor = System.Drawing.Color.FromArgb(CType(CType(59, Byte), Integer), CType(CType(97, Byte), Integer), CType(CType(156, Byte), Integer))
        Me.GridView1.Appearance.FixedLine.Options.UseBackColor = True
        Me.GridView1.Appearance.FocusedCell.BackColor = System.Drawing.Color.White
        Me.GridView1.Appearance.FocusedCell.ForeColor = System.Drawing.Color.Black
        Me.GridView1.Appearance.FocusedCell.Options.UseBackColor = True
        Me.GridView1.Appearance.FocusedCell.Options.UseForeColor = True
        Me.GridView1.Appearance.FocusedRow.BackColor = System.Drawing.Color.FromArgb(CType(CType(49, Byte), Integer), CType(CType(106, Byte), Integer), CType(CType(197, Byte), Integer))
        Me.GridView1.Appearance.FocusedRow.BorderColor = System.Drawing.Color.White
        Me.GridView1.Appearance.FocusedRow.ForeColor = System.Drawing.Color.White
        Me.GridView1.Appearance.FocusedRow.Options.UseBackColor = True
        Me.GridView1.Appearance.FocusedRow.Options.UseBorderColor = True
        Me.GridView1.Appearance.FocusedRow.Options.UseForeColor = True
        Me.GridView1.Appearance.FooterPanel.BackColor = System.Drawing.Color.FromArgb(CType(CType(221, Byte), Integer), CType(CType(236, Byte), Integer), CType(CType(254, Byte), Integer))
        Me.GridView1.Appearance.FooterPanel.BackColor2 = System.Drawing.Color.FromArgb(CType(CType(132, Byte), Integer), CType(CType(171, Byte), Integer), CType(CType(228, Byte), Integer))
        Me.GridView1.Appearance.FooterPanel.BorderColor = System.Drawing.Color.FromArgb(CType(CType(221, Byte), Integer), CType(CType(236, Byte), Integer), CType(CType(254, Byte), Integer))
        Me.GridView1.Appearance.FooterPanel.ForeColor = System.Drawing.Color.Black
        Me.GridView1.Appearance.FooterPanel.GradientMode = System.Drawing.Drawing2D.LinearGradientMode.Vertical
        Me.GridView1.Appearance.FooterPanel.Options.UseBackColor = True
        Me.GridView1.Appearance.FooterPanel.Options.UseBorderColor = True
        Me.GridView1.Appearance.FooterPanel.Options.UseForeColor = True
        Me.GridView1.Appearance.FooterPanel.Options.UseTextOptions = True
        Me.GridView1.Appearance.GroupButton.BackColor = System.Drawing.Color.FromArgb(CType(CType(193, Byte), Integer), CType(CType(216, Byte), Integer), CType(CType(247, Byte), Integer))
        Me.GridView1.Appearance.GroupButton.BorderColor = System.Drawing.Color.FromArgb(CType(CType(193, Byte), Integer), CType(CType(216, Byte), Integer), CType(CType(247, Byte), Integer))
        Me.GridView1.Appearance.GroupButton.ForeColor = System.Drawing.Color.Black
        Me.GridView1.Appearance.GroupButton.Options.UseBackColor = True
        Me.GridView1.Appearance.GroupButton.Options.UseBorderColor = True
        Me.GridView1.Appearance.GroupButton.Options.UseForeColor = True
        Me.GridView1.Appearance.GroupFooter.BackColor = System.Drawing.Color.FromArgb(CType(CType(193, Byte), Integer), CType(CType(216, Byte), Integer), CType(CType(247, Byte), Integer))
        Me.GridView1.Appearance.GroupFooter.BorderColor = System.Drawing.Color.FromArgb(CType(CType(193, Byte), Integer), CType(CType(216, Byte), Integer), CType(CType(247, Byte), Integer))
        Me.GridView1.Appearance.GroupFooter.ForeColor = System.Drawing.Color.Black
        Me.GridView1.Appearance.GroupFooter.Options.UseBackColor = True
        Me.GridView1.Appearance.GroupFooter.Options.UseBorderColor = True
        Me.GridView1.Appearance.GroupFooter.Options.UseForeColor = True
        Me.GridView1.Appearance.GroupPanel.BackColor = System.Drawing.Color.FromArgb(CType(CType(62, Byte), Integer), CType(CType(109, Byte), Integer), CType(CType(185, Byte), Integer))
        Me.GridView1.Appearance.GroupPanel.BackColor2 = System.Drawing.Color.White
        Me.GridView1.Appearance.GroupPanel.ForeColor = System.Drawing.Color.FromArgb(CType(CType(221, Byte), Integer), CType(CType(236, Byte), Integer), CType(CType(254, Byte), Integer))
        Me.GridView1.Appearance.GroupPanel.Options.UseBackColor = True
        Me.GridView1.Appearance.GroupPanel.Options.UseForeColor = True
        Me.GridView1.Appearance.GroupRow.BackColor = System.Drawing.Color.FromArgb(CType(CType(193, Byte), Integer), CType(CType(216, Byte), Integer), CType(CType(247, Byte), Integer))
        Me.GridView1.Appearance.GroupRow.BorderColor = System.Drawing.Color.FromArgb(CType(CType(193, Byte), Integer), CType(CType(216, Byte), Integer), CType(CType(247, Byte), Integer))
        Me.GridView1.Appearance.GroupRow.ForeColor = System.Drawing.Color.Black
        Me.GridView1.Appearance.GroupRow.Options.UseBackColor = True
        Me.GridView1.Appearance.GroupRow.Options.UseBorderColor = True
        Me.GridView1.Appearance.GroupRow.Options.UseForeColor = True
        Me.GridView1.Appearance.HeaderPanel.BackColor = System.Drawing.Color.FromArgb(CType(CType(221, Byte), Integer), CType(CType(236, Byte), Integer), CType(CType(254, Byte), Integer))
        Me.GridView1.Appearance.HeaderPanel.BackColor2 = System.Drawing.Color.FromArgb(CType(CType(132, Byte), Integer), CType(CType(171, Byte), Integer), CType(CType(228, Byte), Integer))
        Me.GridView1.Appearance.HeaderPanel.BorderColor = System.Drawing.Color.FromArgb(CType(CType(221, Byte), Integer), CType(CType(236, Byte), Integer), CType(CType(254, Byte), Integer))
        Me.GridView1.Appearance.HeaderPanel.ForeColor = System.Drawing.Color.Black
        Me.GridView1.Appearance.HeaderPanel.GradientMode = System.Drawing.Drawing2D.LinearGradientMode.Vertical
        Me.GridView1.Appearance.HeaderPanel.Options.UseBackColor = True
        Me.GridView1.Appearance.HeaderPanel.Options.UseBorderColor = True
        Me.GridView1.Appearance.HeaderPanel.Options.UseForeColor = True
        Me.GridView1.Appearance.HideSelectionRow.BackColor = System.Drawing.Color.FromArgb(CType(CType(106, Byte), Integer), CType(CType(153, Byte), Integer), CType(CType(228, Byte), Integer))
        Me.GridView1.Appearance.HideSelectionRow.BorderColor = System.Drawing.Color.White
        Me.GridView1.Appearance.HideSelectionRow.ForeColor = System.Drawing.Color.FromArgb(CType(CType(208, Byte), Integer), CType(CType(224, Byte), Integer), CType(CType(251, Byte), Integer))
        Me.GridView1.Appearance.HideSelectionRow.Options.UseBackColor = True
        Me.GridView1.Appearance.HideSelectionRow.Options.UseBorderColor = True
        Me.GridView1.Appearance.HideSelectionRow.Options.UseForeColor = True
        Me.GridView1.Appearance.HorzLine.BackColor = System.Drawing.Color.FromArgb(CType(CType(221, Byte), Integer), CType(CType(236, Byte), Integer), CType(CType(254, Byte), Integer))
        Me.GridView1.Appearance.HorzLine.Options.UseBackColor = True
        Me.GridView1.Appearance.OddRow.BackColor = System.Drawing.Color.FromArgb(CType(CType(208, Byte), Integer), CType(CType(224, Byte), Integer), CType(CType(251, Byte), Integer))
        Me.GridView1.Appearance.OddRow.BackColor2 = System.Drawing.Color.FromArgb(CType(CType(208, Byte), Integer), CType(CType(224, Byte), Integer), CType(CType(251, Byte), Integer))
        Me.GridView1.Appearance.OddRow.BorderColor = System.Drawing.Color.White
        Me.GridView1.Appearance.OddRow.ForeColor = System.Drawing.Color.Black
        Me.GridView1.Appearance.OddRow.Options.UseBackColor = True
        Me.GridView1.Appearance.OddRow.Options.UseBorderColor = True
        Me.GridView1.Appearance.OddRow.Options.UseForeColor = True
        Me.GridView1.Appearance.Preview.BackColor = System.Drawing.Color.FromArgb(CType(CType(249, Byte), Integer), CType(CType(252, Byte), Integer), CType(CType(255, Byte), Integer))
        Me.GridView1.Appearance.Preview.Font = New System.Drawing.Font("Verdana", 7.5!)
        Me.GridView1.Appearance.Preview.ForeColor = System.Drawing.Color.FromArgb(CType(CType(88, Byte), Integer), CType(CType(129, Byte), Integer), CType(CType(185, Byte), Integer))
        Me.GridView1.Appearance.Preview.Options.UseBackColor = True
        Me.GridView1.Appearance.Preview.Options.UseFont = True
        Me.GridView1.Appearance.Preview.Options.UseForeColor = True
        Me.GridView1.Appearance.Row.BackColor = System.Drawing.Color.White
        Me.GridView1.Appearance.Row.ForeColor = System.Drawing.Color.Black
        Me.GridView1.Appearance.Row.Options.UseBackColor = True
        Me.GridView1.Appearance.Row.Options.UseForeColor = True
        Me.GridView1.Appearance.RowSeparator.BackColor = System.Drawing.Color.White
        Me.GridView1.Appearance.RowSeparator.BackColor2 = System.Drawing.Color.White
        Me.GridView1.Appearance.RowSeparator.Options.UseBackColor = True
        Me.GridView1.Appearance.SelectedRow.BackColor = System.Drawing.Color.FromArgb(CType(CType(69, Byte), Integer), CType(CType(126, Byte), Integer), CType(CType(217, Byte), Integer))
        Me.GridView1.Appearance.SelectedRow.BorderColor = System.Drawing.Color.White
        Me.GridView1.Appearance.SelectedRow.ForeColor = System.Drawing.Color.White
        Me.GridView1.Appearance.SelectedRow.Options.UseBackColor = True
        Me.GridView1.Appearance.SelectedRow.Options.UseBorderColor = True
        Me.GridView1.Appearance.SelectedRow.Options.UseForeColor = True
        Me.GridView1.Appearance.TopNewRow.BackColor = System.Drawing.Color.White
        Me.GridView1.Appearance.TopNewRow.Options.UseBackColor = True
        Me.GridView1.Appearance.VertLine.BackColor = System.Drawing.Color.FromArgb(CType(CType(221, Byte), Integer), CType(CType(236, Byte), Integer), CType(CType(254, Byte), Integer))
        Me.GridView1.Appearance.VertLine.Options.UseBackColor = True
        Me.GridView1.FormatConditions.AddRange(New DevExpress.XtraGrid.StyleFormatCondition() {StyleFormatCondition1})
        Me.GridView1.GridControl = Me.grdCtrlRMSReport
        Me.GridView1.GroupFooterShowMode = DevExpress.XtraGrid.Views.Grid.GroupFooterShowMode.VisibleAlways
        Me.GridView1.HorzScrollVisibility = DevExpress.XtraGrid.Views.Base.ScrollVisibility.Always
        Me.GridView1.Name = "GridView1"
        Me.GridView1.OptionsNavigation.AutoMoveRowFocus = False
        Me.GridView1.OptionsPrint.EnableAppearanceEvenRow = True
        Me.GridView1.OptionsPrint.EnableAppearanceOddRow = True
        Me.GridView1.OptionsPrint.UsePrintStyles = True
        Me.GridView1.OptionsView.EnableAppearanceEvenRow = True
        Me.GridView1.OptionsView.EnableAppearanceOddRow = True
        Me.GridView1.OptionsView.ShowAutoFilterRow = True
        Me.GridView1.OptionsView.ShowGroupPanel = False
        Me.GridView1.ShowButtonMode = DevExpress.XtraGrid.Views.Base.ShowButtonModeEnum.ShowOnlyInEditor
        Me.GridView1.VertScrollVisibility = DevExpress.XtraGrid.Views.Base.ScrollVisibility.Always
        'xtbClientCd
        Me.xtbClientCd.AutoCompleteCustomSource.AddRange(New String() {"A", "B", "C", "D", "E", "F"})
        Me.xtbClientCd.AutoCompleteMode = System.Windows.Forms.AutoCompleteMode.SuggestAppend
        Me.xtbClientCd.AutoCompleteSource = System.Windows.Forms.AutoCompleteSource.CustomSource
        Me.xtbClientCd.Location = New System.Drawing.Point(102, 11)
        Me.xtbClientCd.MaxLength = 10
        Me.xtbClientCd.Name = "xtbClientCd"
        Me.xtbClientCd.Size = New System.Drawing.Size(85, 20)
        Me.xtbClientCd.TabIndex = 98
        Me.xtbClientCd.Visible = False
        'GroupBox1
        Me.GroupBox1.Controls.Add(Me.rbDeactive)
        Me.GroupBox1.Controls.Add(Me.rbActive)
        Me.GroupBox1.Location = New System.Drawing.Point(256, 3)
        Me.GroupBox1.Name = "GroupBox1"
        Me.GroupBox1.Size = New System.Drawing.Size(181, 32)
        Me.GroupBox1.TabIndex = 99
        Me.GroupBox1.TabStop = False
        Me.GroupBox1.Visible = False
        'rbDeactive
        Me.rbDeactive.AutoSize = True
        Me.rbDeactive.Font = New System.Drawing.Font("Microsoft Sans Serif", 8.25!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.rbDeactive.Location = New System.Drawing.Point(99, 11)
        Me.rbDeactive.Name = "rbDeactive"
        Me.rbDeactive.Size = New System.Drawing.Size(76, 17)
        Me.rbDeactive.TabIndex = 1
        Me.rbDeactive.Text = "Deactive"
        Me.rbDeactive.UseVisualStyleBackColor = True
        Me.rbDeactive.Visible = False
        'rbActive
        Me.rbActive.AutoSize = True
        Me.rbActive.Checked = True
        Me.rbActive.Font = New System.Drawing.Font("Microsoft Sans Serif", 8.25!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.rbActive.Location = New System.Drawing.Point(7, 10)
        Me.rbActive.Name = "rbActive"
        Me.rbActive.Size = New System.Drawing.Size(61, 17)
        Me.rbActive.TabIndex = 0
        Me.rbActive.TabStop = True
        Me.rbActive.Text = "Active"
        Me.rbActive.UseVisualStyleBackColor = True
        Me.rbActive.Visible = False
        'timeTo
        Me.timeTo.Location = New System.Drawing.Point(233, 12)
        Me.timeTo.Name = "timeTo"
        Me.timeTo.Size = New System.Drawing.Size(96, 20)
        Me.timeTo.TabIndex = 101
        Me.timeTo.Visible = False
        'xtbScripname
        Me.xtbScripname.AutoCompleteMode = System.Windows.Forms.AutoCompleteMode.Suggest
        Me.xtbScripname.Location = New System.Drawing.Point(356, 10)
        Me.xtbScripname.Name = "xtbScripname"
        Me.xtbScripname.Size = New System.Drawing.Size(100, 20)
        Me.xtbScripname.TabIndex = 2
        Me.xtbScripname.Visible = False
        'lblScripname
        Me.lblScripname.AutoSize = True
        Me.lblScripname.Font = New System.Drawing.Font("Microsoft Sans Serif", 8.25!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.lblScripname.Location = New System.Drawing.Point(282, 13)
        Me.lblScripname.Name = "lblScripname"
        Me.lblScripname.Size = New System.Drawing.Size(68, 13)
        Me.lblScripname.TabIndex = 2
        Me.lblScripname.Text = "ScripName"
        Me.lblScripname.Visible = False
        'cmbInterval
        Me.cmbInterval.Font = New System.Drawing.Font("Microsoft Sans Serif", 8.25!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.cmbInterval.FormattingEnabled = True
        Me.cmbInterval.Location = New System.Drawing.Point(7, 10)
        Me.cmbInterval.Name = "cmbInterval"
        Me.cmbInterval.Size = New System.Drawing.Size(147, 21)
        Me.cmbInterval.TabIndex = 100
        Me.cmbInterval.Visible = False
        'GroupBox2
        Me.GroupBox2.Controls.Add(Me.cmbInterval)
        Me.GroupBox2.Location = New System.Drawing.Point(461, 0)
        Me.GroupBox2.Name = "GroupBox2"
        Me.GroupBox2.Size = New System.Drawing.Size(161, 35)
        Me.GroupBox2.TabIndex = 102
        Me.GroupBox2.TabStop = False
        Me.GroupBox2.Visible = False
        'chbT7
        Me.chbT7.AutoSize = True
        Me.chbT7.Font = New System.Drawing.Font("Microsoft Sans Serif", 8.25!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.chbT7.Location = New System.Drawing.Point(431, 14)
        Me.chbT7.Name = "chbT7"
        Me.chbT7.Size = New System.Drawing.Size(45, 17)
        Me.chbT7.TabIndex = 101
        Me.chbT7.Text = "T-7"
        Me.chbT7.UseVisualStyleBackColor = True
        Me.chbT7.Visible = False
        'chbShowAll
        Me.chbShowAll.AutoSize = True
        Me.chbShowAll.Font = New System.Drawing.Font("Microsoft Sans Serif", 8.25!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.chbShowAll.Location = New System.Drawing.Point(162, 21)
        Me.chbShowAll.Name = "chbShowAll"
        Me.chbShowAll.Size = New System.Drawing.Size(71, 17)
        Me.chbShowAll.TabIndex = 103
        Me.chbShowAll.Text = "ShowAll"
        Me.chbShowAll.UseVisualStyleBackColor = True
        Me.chbShowAll.Visible = False
        'GroupBox3
        Me.GroupBox3.Controls.Add(Me.rbHoldingCL)
        Me.GroupBox3.Controls.Add(Me.chbShowAll)
        Me.GroupBox3.Controls.Add(Me.rbTradeToday)
        Me.GroupBox3.Location = New System.Drawing.Point(71, 132)
        Me.GroupBox3.Name = "GroupBox3"
        Me.GroupBox3.Size = New System.Drawing.Size(239, 35)
        Me.GroupBox3.TabIndex = 104
        Me.GroupBox3.TabStop = False
        Me.GroupBox3.Visible = False
        'rbHoldingCL
        Me.rbHoldingCL.AutoSize = True
        Me.rbHoldingCL.Font = New System.Drawing.Font("Microsoft Sans Serif", 8.25!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.rbHoldingCL.Location = New System.Drawing.Point(115, 13)
        Me.rbHoldingCL.Name = "rbHoldingCL"
        Me.rbHoldingCL.Size = New System.Drawing.Size(110, 17)
        Me.rbHoldingCL.TabIndex = 1
        Me.rbHoldingCL.TabStop = True
        Me.rbHoldingCL.Text = "Holding Clients"
        Me.rbHoldingCL.UseVisualStyleBackColor = True
        'rbTradeToday
        Me.rbTradeToday.AutoSize = True
        Me.rbTradeToday.Checked = True
        Me.rbTradeToday.Font = New System.Drawing.Font("Microsoft Sans Serif", 8.25!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.rbTradeToday.Location = New System.Drawing.Point(6, 12)
        Me.rbTradeToday.Name = "rbTradeToday"
        Me.rbTradeToday.Size = New System.Drawing.Size(97, 17)
        Me.rbTradeToday.TabIndex = 0
        Me.rbTradeToday.TabStop = True
        Me.rbTradeToday.Text = "Trade Today"
        Me.rbTradeToday.UseVisualStyleBackColor = True
        'lblStatus
        Me.lblStatus.AutoSize = True
        Me.lblStatus.Font = New System.Drawing.Font("Microsoft Sans Serif", 8.25!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.lblStatus.Location = New System.Drawing.Point(239, 14)
        Me.lblStatus.Name = "lblStatus"
        Me.lblStatus.Size = New System.Drawing.Size(0, 13)
        Me.lblStatus.TabIndex = 105
        Me.lblStatus.Visible = False
        'chbSummary
        Me.chbSummary.AutoSize = True
        Me.chbSummary.Font = New System.Drawing.Font("Microsoft Sans Serif", 8.25!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.chbSummary.Location = New System.Drawing.Point(628, 13)
        Me.chbSummary.Name = "chbSummary"
        Me.chbSummary.Size = New System.Drawing.Size(76, 17)
        Me.chbSummary.TabIndex = 106
        Me.chbSummary.Text = "Summary"
        Me.chbSummary.UseVisualStyleBackColor = True
        Me.chbSummary.Visible = False
        'xtbPerc
        Me.xtbPerc.Location = New System.Drawing.Point(918, 24)
        Me.xtbPerc.Name = "xtbPerc"
        Me.xtbPerc.Size = New System.Drawing.Size(47, 20)
        Me.xtbPerc.TabIndex = 107
        Me.xtbPerc.Visible = False
        'lblPerc
        Me.lblPerc.AutoSize = True
        Me.lblPerc.Font = New System.Drawing.Font("Microsoft Sans Serif", 8.25!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.lblPerc.Location = New System.Drawing.Point(12, 15)
        Me.lblPerc.Name = "lblPerc"
        Me.lblPerc.Size = New System.Drawing.Size(46, 13)
        Me.lblPerc.TabIndex = 108
        Me.lblPerc.Tag = "P"
        Me.lblPerc.Text = "Perc %"
        Me.lblPerc.Visible = False
        'timefrom
        Me.timefrom.Location = New System.Drawing.Point(71, 12)
        Me.timefrom.Name = "timefrom"
        Me.timefrom.Size = New System.Drawing.Size(90, 20)
        Me.timefrom.TabIndex = 109
        Me.timefrom.Visible = False
        'lblTimeFrom
        Me.lblTimeFrom.AutoSize = True
        Me.lblTimeFrom.Font = New System.Drawing.Font("Microsoft Sans Serif", 8.25!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.lblTimeFrom.Location = New System.Drawing.Point(6, 16)
        Me.lblTimeFrom.Name = "lblTimeFrom"
        Me.lblTimeFrom.Size = New System.Drawing.Size(65, 13)
        Me.lblTimeFrom.TabIndex = 111
        Me.lblTimeFrom.Text = "Time From"
        Me.lblTimeFrom.Visible = False
        'lblTimeTo
        Me.lblTimeTo.AutoSize = True
        Me.lblTimeTo.Font = New System.Drawing.Font("Microsoft Sans Serif", 8.25!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.lblTimeTo.Location = New System.Drawing.Point(167, 15)
        Me.lblTimeTo.Name = "lblTimeTo"
        Me.lblTimeTo.Size = New System.Drawing.Size(53, 13)
        Me.lblTimeTo.TabIndex = 112
        Me.lblTimeTo.Text = "Time To"
        Me.lblTimeTo.Visible = False
        'cmbValue
        Me.cmbValue.FormattingEnabled = True
        Me.cmbValue.Location = New System.Drawing.Point(711, 12)
        Me.cmbValue.Name = "cmbValue"
        Me.cmbValue.Size = New System.Drawing.Size(45, 21)
        Me.cmbValue.TabIndex = 113
        Me.cmbValue.Visible = False
        'pnlPosn
        Me.pnlPosn.Controls.Add(Me.chbDP)
        Me.pnlPosn.Controls.Add(Me.chbVB)
        Me.pnlPosn.Controls.Add(Me.chbSR)
        Me.pnlPosn.Controls.Add(Me.chbFunded)
        Me.pnlPosn.Controls.Add(Me.chbColl)
        Me.pnlPosn.Location = New System.Drawing.Point(208, 8)
        Me.pnlPosn.Name = "pnlPosn"
        Me.pnlPosn.Size = New System.Drawing.Size(320, 28)
        Me.pnlPosn.TabIndex = 114
        Me.pnlPosn.Visible = False
        'chbDP
        Me.chbDP.AutoSize = True
        Me.chbDP.Font = New System.Drawing.Font("Microsoft Sans Serif", 8.25!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.chbDP.Location = New System.Drawing.Point(6, 6)
        Me.chbDP.Name = "chbDP"
        Me.chbDP.Size = New System.Drawing.Size(43, 17)
        Me.chbDP.TabIndex = 0
        Me.chbDP.Text = "DP"
        Me.chbDP.UseVisualStyleBackColor = True
        'chbVB
        Me.chbVB.AutoSize = True
        Me.chbVB.Font = New System.Drawing.Font("Microsoft Sans Serif", 8.25!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.chbVB.Location = New System.Drawing.Point(57, 6)
        Me.chbVB.Name = "chbVB"
        Me.chbVB.Size = New System.Drawing.Size(42, 17)
        Me.chbVB.TabIndex = 1
        Me.chbVB.Text = "VB"
        Me.chbVB.UseVisualStyleBackColor = True
        'chbSR
        Me.chbSR.AutoSize = True
        Me.chbSR.Font = New System.Drawing.Font("Microsoft Sans Serif", 8.25!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.chbSR.Location = New System.Drawing.Point(108, 6)
        Me.chbSR.Name = "chbSR"
        Me.chbSR.Size = New System.Drawing.Size(43, 17)
        Me.chbSR.TabIndex = 2
        Me.chbSR.Text = "SR"
        Me.chbSR.UseVisualStyleBackColor = True
        'chbFunded
        Me.chbFunded.AutoSize = True
        Me.chbFunded.Font = New System.Drawing.Font("Microsoft Sans Serif", 8.25!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.chbFunded.Location = New System.Drawing.Point(160, 5)
        Me.chbFunded.Name = "chbFunded"
        Me.chbFunded.Size = New System.Drawing.Size(68, 17)
        Me.chbFunded.TabIndex = 3
        Me.chbFunded.Text = "Funded"
        Me.chbFunded.UseVisualStyleBackColor = True
        'chbColl
        Me.chbColl.AutoSize = True
        Me.chbColl.Font = New System.Drawing.Font("Microsoft Sans Serif", 8.25!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.chbColl.Location = New System.Drawing.Point(236, 6)
        Me.chbColl.Name = "chbColl"
        Me.chbColl.Size = New System.Drawing.Size(79, 17)
        Me.chbColl.TabIndex = 4
        Me.chbColl.Text = "Collateral"
        Me.chbColl.UseVisualStyleBackColor = True
        'frmDevXReport
        Me.AutoScaleDimensions = New System.Drawing.SizeF(6.0!, 13.0!)
        Me.AutoScaleMode = System.Windows.Forms.AutoScaleMode.Font
        Me.BackColor = System.Drawing.Color.WhiteSmoke
        Me.ClientSize = New System.Drawing.Size(994, 628)
        Me.Controls.Add(Me.grdCtrlRMSReport)
        Me.Controls.Add(Me.pnlPosn)
        Me.Controls.Add(Me.cmbValue)
        Me.Controls.Add(Me.chbT7)
        Me.Controls.Add(Me.chbSummary)
        Me.Controls.Add(Me.timeTo)
        Me.Controls.Add(Me.txtVolatility)
        Me.Controls.Add(Me.lblPerc)
        Me.Controls.Add(Me.lblTimeTo)
        Me.Controls.Add(Me.lblStatus)
        Me.Controls.Add(Me.GroupBox2)
        Me.Controls.Add(Me.xtbScripname)
        Me.Controls.Add(Me.lblTimeFrom)
        Me.Controls.Add(Me.xtbClientCd)
        Me.Controls.Add(Me.txtMaturity)
        Me.Controls.Add(Me.GroupBox3)
        Me.Controls.Add(Me.PictrBoxGrefresh)
        Me.Controls.Add(Me.cmbSelectColourCol)
        Me.Controls.Add(Me.lblColour)
        Me.Controls.Add(Me.lblScripname)
        Me.Controls.Add(Me.PictrBoxRefresh)
        Me.Controls.Add(Me.timefrom)
        Me.Controls.Add(Me.btnUpdate)
        Me.Controls.Add(Me.xtbPerc)
        Me.Controls.Add(Me.dtpToDate)
        Me.Controls.Add(Me.dtpFromDate)
        Me.Controls.Add(Me.lblExchange)
        Me.Controls.Add(Me.lbldisplay)
        Me.Controls.Add(Me.rdbMember)
        Me.Controls.Add(Me.ccbExch)
        Me.Controls.Add(Me.rdbClient)
        Me.Controls.Add(Me.lblInstrumentName)
        Me.Controls.Add(Me.lblExpiry)
        Me.Controls.Add(Me.cmbInstrumentName)
        Me.Controls.Add(Me.lblTemp)
        Me.Controls.Add(Me.chkFilter2)
        Me.Controls.Add(Me.chkFilter)
        Me.Controls.Add(Me.chkFilter3)
        Me.Controls.Add(Me.cmbFilter1)
        Me.Controls.Add(Me.chkFilter1)
        Me.Controls.Add(Me.radLedBal)
        Me.Controls.Add(Me.GroupBox1)
        Me.Controls.Add(Me.radShowALL)
        Me.Controls.Add(Me.radPerc)
        Me.Controls.Add(Me.xtbxtra)
        Me.Controls.Add(Me.lblxtra)
        Me.Controls.Add(Me.cmbFilter)
        Me.Controls.Add(Me.cmbExchange)
        Me.Controls.Add(Me.cmbExpiry)
        Me.Controls.Add(Me.chkShowAll)
        Me.Controls.Add(Me.pnlExch)
        Me.Controls.Add(Me.xtbClientCode)
        Me.Controls.Add(Me.btnRetrive)
        Me.Controls.Add(Me.lblClientCode)
        Me.Controls.Add(Me.btnShow)
        Me.Controls.Add(Me.cmbTrends)
        Me.Controls.Add(Me.stsReports)
        Me.KeyPreview = True
        Me.Name = "frmDevXReport"
        Me.Text = "frmDevXReport"
        CType(Me.StyleController1, System.ComponentModel.ISupportInitialize).EndInit()
        Me.cmnuDevXReport.ResumeLayout(False)
        Me.pnlExch.ResumeLayout(False)
        Me.pnlExch.PerformLayout()
        Me.stsReports.ResumeLayout(False)
        Me.stsReports.PerformLayout()
        CType(Me.PictrBoxGrefresh, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.PictrBoxRefresh, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.cmbSelectColourCol.Properties, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.grdCtrlRMSReport, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.GridView1, System.ComponentModel.ISupportInitialize).EndInit()
        Me.GroupBox1.ResumeLayout(False)
        Me.GroupBox1.PerformLayout()
        Me.GroupBox2.ResumeLayout(False)
        Me.GroupBox3.ResumeLayout(False)
        Me.GroupBox3.PerformLayout()
        Me.pnlPosn.ResumeLayout(False)
        Me.pnlPosn.PerformLayout()
        Me.ResumeLayout(False)
        Me.PerformLayout()

    End Sub
End Class
End Namespace
