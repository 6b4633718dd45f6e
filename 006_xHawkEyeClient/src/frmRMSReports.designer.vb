Namespace xHawkEyeClient
Partial Class frmRMSReports
    Inherits System.Windows.Forms.Form

    'NOTE: The following procedure is required by the Windows Form Designer
    'It can be modified using the Windows Form Designer.  
    'Do not modify it using the code editor.
    <System.Diagnostics.DebuggerStepThrough()> _
    Private Sub InitializeComponent()
        Me.components = New System.ComponentModel.Container()
        Dim resources As System.ComponentModel.ComponentResourceManager = New System.ComponentModel.ComponentResourceManager(GetType(frmRMSReports))
        Me.cfgReport = New C1.Win.C1FlexGrid.C1FlexGrid()
        Me.cmnuClntRealTime = New System.Windows.Forms.ContextMenuStrip(Me.components)
        Me.cmnuSaveAs = New System.Windows.Forms.ToolStripMenuItem()
        Me.cmnuSaveAsExcel = New System.Windows.Forms.ToolStripMenuItem()
        Me.cmnuSaveAsCSV = New System.Windows.Forms.ToolStripMenuItem()
        Me.cmnuVerticalView = New System.Windows.Forms.ToolStripMenuItem()
        Me.cmnuRefresh = New System.Windows.Forms.ToolStripMenuItem()
        Me.tlpSeparator1 = New System.Windows.Forms.ToolStripSeparator()
        Me.cmnuCreateMaalFodoFile = New System.Windows.Forms.ToolStripMenuItem()
        Me.cmnuCLPosnWithBOD = New System.Windows.Forms.ToolStripMenuItem()
        Me.cmnuCurrCLPosnWithBODTM = New System.Windows.Forms.ToolStripMenuItem()
        Me.cmnuCommCLPosnWithBODTM = New System.Windows.Forms.ToolStripMenuItem()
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
        Me.cmnuACEClPosnBOD = New System.Windows.Forms.ToolStripMenuItem()
        Me.cmnuACEClWiseTerminal = New System.Windows.Forms.ToolStripMenuItem()
        Me.cmnuACEClWiseTrades = New System.Windows.Forms.ToolStripMenuItem()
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
        Me.cmnuScripWiseNcurrQty = New System.Windows.Forms.ToolStripMenuItem()
        Me.stsReports = New System.Windows.Forms.StatusStrip()
        Me.stlActivity = New System.Windows.Forms.ToolStripStatusLabel()
        Me.xtbClientCode = New xtb.xtb(Me.components)
        Me.lblClientCode = New System.Windows.Forms.Label()
        Me.cmbExchange = New System.Windows.Forms.ComboBox()
        Me.cmbInstrumentName = New System.Windows.Forms.ComboBox()
        Me.lblInstrumentName = New System.Windows.Forms.Label()
        Me.cmbExpiry = New System.Windows.Forms.ComboBox()
        Me.lblExpiry = New System.Windows.Forms.Label()
        Me.cmbTrends = New System.Windows.Forms.ComboBox()
        Me.lblTrends = New System.Windows.Forms.Label()
        Me.lblNoOfRecords = New System.Windows.Forms.Label()
        Me.btnRetrive = New System.Windows.Forms.Button()
        Me.lblNoRecs = New System.Windows.Forms.Label()
        Me.chkFilter1 = New System.Windows.Forms.CheckBox()
        Me.chkFilter2 = New System.Windows.Forms.CheckBox()
        Me.chkFilter3 = New System.Windows.Forms.CheckBox()
        Me.pnlExch = New System.Windows.Forms.Panel()
        Me.chkBSECash = New System.Windows.Forms.CheckBox()
        Me.chkCash = New System.Windows.Forms.CheckBox()
        Me.chkFNO = New System.Windows.Forms.CheckBox()
        Me.chkNSECurr = New System.Windows.Forms.CheckBox()
        Me.chkMCXCurr = New System.Windows.Forms.CheckBox()
        Me.chkMCX = New System.Windows.Forms.CheckBox()
        Me.chkNCDEX = New System.Windows.Forms.CheckBox()
        Me.rdbClient = New System.Windows.Forms.RadioButton()
        Me.rdbMember = New System.Windows.Forms.RadioButton()
        Me.lblTemp = New System.Windows.Forms.Label()
        Me.pnlFind = New System.Windows.Forms.Panel()
        Me.btnHide = New System.Windows.Forms.Button()
        Me.btnPrevious = New System.Windows.Forms.Button()
        Me.btnNext = New System.Windows.Forms.Button()
        Me.btnFind = New System.Windows.Forms.Button()
        Me.xtbFind = New xtb.xtb(Me.components)
        Me.lblFind = New System.Windows.Forms.Label()
        Me.CfgReport1 = New C1.Win.C1FlexGrid.C1FlexGrid()
        Me.btnGetData = New System.Windows.Forms.Button()
        Me.chkTradeToday = New System.Windows.Forms.CheckBox()
        Me.xtbxtra = New xtb.xtb(Me.components)
        Me.xtbGroupType = New xtb.xtb(Me.components)
        Me.cmbFilter1 = New System.Windows.Forms.ComboBox()
        CType(Me.cfgReport, System.ComponentModel.ISupportInitialize).BeginInit()
        Me.cmnuClntRealTime.SuspendLayout()
        Me.stsReports.SuspendLayout()
        Me.pnlExch.SuspendLayout()
        Me.pnlFind.SuspendLayout()
        CType(Me.CfgReport1, System.ComponentModel.ISupportInitialize).BeginInit()
        Me.SuspendLayout()
        '
        'cfgReport
        '
        Me.cfgReport.Anchor = CType((((System.Windows.Forms.AnchorStyles.Top Or System.Windows.Forms.AnchorStyles.Bottom) _
            Or System.Windows.Forms.AnchorStyles.Left) _
            Or System.Windows.Forms.AnchorStyles.Right), System.Windows.Forms.AnchorStyles)
        Me.cfgReport.AutoSearch = C1.Win.C1FlexGrid.AutoSearchEnum.FromCursor
        Me.cfgReport.ColumnInfo = "2,1,0,0,0,90,Columns:"
        Me.cfgReport.Location = New System.Drawing.Point(0, 32)
        Me.cfgReport.Name = "cfgReport"
        Me.cfgReport.Rows.Count = 5
        Me.cfgReport.Rows.DefaultSize = 18
        Me.cfgReport.SelectionMode = C1.Win.C1FlexGrid.SelectionModeEnum.CellRange
        Me.cfgReport.Size = New System.Drawing.Size(1156, 545)
        Me.cfgReport.Styles = New C1.Win.C1FlexGrid.CellStyleCollection(resources.GetString("cfgReport.Styles"))
        Me.cfgReport.TabIndex = 0
        '
        'cmnuClntRealTime
        '
        Me.cmnuClntRealTime.Font = New System.Drawing.Font("Tahoma", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.cmnuClntRealTime.Items.AddRange(New System.Windows.Forms.ToolStripItem() {Me.cmnuSaveAs, Me.cmnuVerticalView, Me.cmnuRefresh, Me.tlpSeparator1, Me.cmnuCreateMaalFodoFile, Me.cmnuCLPosnWithBOD, Me.cmnuCurrCLPosnWithBODTM, Me.cmnuCommCLPosnWithBODTM, Me.cmnuCLPosnCash, Me.cmnuCLPosnFNO, Me.cmnuCLIntCombined, Me.cmnuCLPosnIntCash, Me.cmnuCPosnCashSegWise, Me.cmnuCLPosnIntFNO, Me.cmnuTradeDetails, Me.cmnuFnoM2MDetail, Me.cmnuScripClMargin, Me.cmnuCLIntraBCashQty, Me.cmnuCLIntraNCashQty, Me.cmnuCLIntraFNOQty, Me.cmnuBCashTerminalwiseCl, Me.cmnuNCashTerminalwiseCl, Me.cmnuNFNOTerminalwiseCl, Me.cmnuClWiseBSECashTrades, Me.cmnuClWiseNSECashTrades, Me.cmnuCurrCombinePosition, Me.cmnuClWiseNSEFNOTrades, Me.cmnuScripWiseTO, Me.cmnuACEClPosnBOD, Me.cmnuACEClWiseTerminal, Me.cmnuACEClWiseTrades, Me.cmnuBranchPosn, Me.cmnuScripWiseBCashQty, Me.cmnuScripWiseNCashQty, Me.cmnuScripWiseFNOQty, Me.cmnuCurrClBODPosition, Me.cmnuCUclWiseNSECurrTerminal, Me.cmnuCUclWiseNSECurrTrades, Me.cmnuOptionPremium, Me.cmnuMCXClPosnBOD, Me.cmnuMCXClWiseTerminal, Me.cmnuMCXClWiseTrades, Me.cmnuNCDEXClPosnBOD, Me.cmnuNCDEXClWiseTerminal, Me.cmnuNCDEXClWiseTrades, Me.cmnuCollateralData, Me.cmnuCashCollateral, Me.cmnuFNOCollateral, Me.cmnuTerminalWiseFNOSummary, Me.cmnuMailIt, Me.cmnuMCXCurrencyClPosnWithBOD, Me.cmnuMCXCurrencyClWiseTerminal, Me.cmnuMCXCurrencyClWiseTrades, Me.cmnuArbitRageReport5, Me.cmnuDealerWiseClientIntradayCash, Me.cmnuDealerWiseClientIntradayFNO, Me.cmnuDealerWiseClientIntradayCombined, Me.cmnuCombinedClientPosition, Me.cmnu_Commodity_CombScripWiseQty, Me.cmnuICEXClWiseTrades, Me.cmnuICEXClPosnBOD, Me.cmnuICEXClWiseTerminal, Me.cmnuScripWiseNcurrQty})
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
        'cmnuVerticalView
        '
        Me.cmnuVerticalView.Name = "cmnuVerticalView"
        Me.cmnuVerticalView.Size = New System.Drawing.Size(256, 22)
        Me.cmnuVerticalView.Text = "Vertical View"
        Me.cmnuVerticalView.Visible = False
        '
        'cmnuRefresh
        '
        Me.cmnuRefresh.Name = "cmnuRefresh"
        Me.cmnuRefresh.ShortcutKeys = System.Windows.Forms.Keys.F5
        Me.cmnuRefresh.Size = New System.Drawing.Size(256, 22)
        Me.cmnuRefresh.Text = "Refresh"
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
        'cmnuCurrCLPosnWithBODTM
        '
        Me.cmnuCurrCLPosnWithBODTM.Name = "cmnuCurrCLPosnWithBODTM"
        Me.cmnuCurrCLPosnWithBODTM.Size = New System.Drawing.Size(256, 22)
        Me.cmnuCurrCLPosnWithBODTM.Text = "Client Position Currency TM"
        Me.cmnuCurrCLPosnWithBODTM.Visible = False
        '
        'cmnuCommCLPosnWithBODTM
        '
        Me.cmnuCommCLPosnWithBODTM.Name = "cmnuCommCLPosnWithBODTM"
        Me.cmnuCommCLPosnWithBODTM.Size = New System.Drawing.Size(256, 22)
        Me.cmnuCommCLPosnWithBODTM.Text = "Client Position Commodity TM"
        Me.cmnuCommCLPosnWithBODTM.Visible = False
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
        'cmnuACEClPosnBOD
        '
        Me.cmnuACEClPosnBOD.Name = "cmnuACEClPosnBOD"
        Me.cmnuACEClPosnBOD.Size = New System.Drawing.Size(256, 22)
        Me.cmnuACEClPosnBOD.Text = "ACE Client BOD Position"
        Me.cmnuACEClPosnBOD.Visible = False
        '
        'cmnuACEClWiseTerminal
        '
        Me.cmnuACEClWiseTerminal.Name = "cmnuACEClWiseTerminal"
        Me.cmnuACEClWiseTerminal.Size = New System.Drawing.Size(256, 22)
        Me.cmnuACEClWiseTerminal.Text = "Client Wise ACE Terminal"
        Me.cmnuACEClWiseTerminal.Visible = False
        '
        'cmnuACEClWiseTrades
        '
        Me.cmnuACEClWiseTrades.Name = "cmnuACEClWiseTrades"
        Me.cmnuACEClWiseTrades.Size = New System.Drawing.Size(256, 22)
        Me.cmnuACEClWiseTrades.Text = "Client Wise ACE Trades"
        Me.cmnuACEClWiseTrades.Visible = False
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
        'cmnuScripWiseNcurrQty
        '
        Me.cmnuScripWiseNcurrQty.Name = "cmnuScripWiseNcurrQty"
        Me.cmnuScripWiseNcurrQty.Size = New System.Drawing.Size(256, 22)
        Me.cmnuScripWiseNcurrQty.Text = "Combined Scrip Wise Qty"
        Me.cmnuScripWiseNcurrQty.Visible = False
        '
        'stsReports
        '
        Me.stsReports.Items.AddRange(New System.Windows.Forms.ToolStripItem() {Me.stlActivity})
        Me.stsReports.Location = New System.Drawing.Point(0, 579)
        Me.stsReports.Name = "stsReports"
        Me.stsReports.Size = New System.Drawing.Size(1156, 22)
        Me.stsReports.TabIndex = 2
        Me.stsReports.Text = "StatusStrip1"
        '
        'stlActivity
        '
        Me.stlActivity.Name = "stlActivity"
        Me.stlActivity.Size = New System.Drawing.Size(0, 17)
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
        Me.xtbClientCode.CaseType = xtb.xtb.eCaseType.UpperCase
        Me.xtbClientCode.DataType = xtb.xtb.eDataType.StringData
        Me.xtbClientCode.DateMask = "dd/mm/yyyy"
        Me.xtbClientCode.DecimalPlaces = 2
        Me.xtbClientCode.DefaultText = ""
        Me.xtbClientCode.DisabledColor = System.Drawing.Color.FromArgb(CType(CType(221, Byte), Integer), CType(CType(221, Byte), Integer), CType(CType(221, Byte), Integer))
        Me.xtbClientCode.Editable = True
        Me.xtbClientCode.FieldName = ""
        Me.xtbClientCode.ForeColor = System.Drawing.Color.Gray
        Me.xtbClientCode.GotFocusColor = System.Drawing.Color.FromArgb(CType(CType(192, Byte), Integer), CType(CType(255, Byte), Integer), CType(CType(255, Byte), Integer))
        Me.xtbClientCode.InlineLabel = ""
        Me.xtbClientCode.Location = New System.Drawing.Point(82, 6)
        Me.xtbClientCode.LockedColor = System.Drawing.Color.FromArgb(CType(CType(190, Byte), Integer), CType(CType(222, Byte), Integer), CType(CType(223, Byte), Integer))
        Me.xtbClientCode.LockedForeColor = System.Drawing.Color.FromArgb(CType(CType(0, Byte), Integer), CType(CType(0, Byte), Integer), CType(CType(255, Byte), Integer))
        Me.xtbClientCode.LostFocusColor = System.Drawing.Color.FromArgb(CType(CType(220, Byte), Integer), CType(CType(240, Byte), Integer), CType(CType(255, Byte), Integer))
        Me.xtbClientCode.MaintainState = True
        Me.xtbClientCode.MustFillColor = System.Drawing.Color.FromArgb(CType(CType(191, Byte), Integer), CType(CType(227, Byte), Integer), CType(CType(247, Byte), Integer))
        Me.xtbClientCode.Name = "xtbClientCode"
        Me.xtbClientCode.Persist = False
        Me.xtbClientCode.RangeMax = 0R
        Me.xtbClientCode.RangeMin = 0R
        Me.xtbClientCode.Required = False
        Me.xtbClientCode.SaveData = True
        Me.xtbClientCode.Size = New System.Drawing.Size(100, 21)
        Me.xtbClientCode.TabIndex = 4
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
        Me.lblClientCode.ForeColor = System.Drawing.SystemColors.ControlText
        Me.lblClientCode.Location = New System.Drawing.Point(10, 9)
        Me.lblClientCode.Name = "lblClientCode"
        Me.lblClientCode.Size = New System.Drawing.Size(70, 13)
        Me.lblClientCode.TabIndex = 3
        Me.lblClientCode.Text = "Client Code"
        Me.lblClientCode.Visible = False
        '
        'cmbExchange
        '
        Me.cmbExchange.BackColor = System.Drawing.Color.Azure
        Me.cmbExchange.DropDownStyle = System.Windows.Forms.ComboBoxStyle.DropDownList
        Me.cmbExchange.FormattingEnabled = True
        Me.cmbExchange.Location = New System.Drawing.Point(85, 5)
        Me.cmbExchange.Name = "cmbExchange"
        Me.cmbExchange.Size = New System.Drawing.Size(47, 21)
        Me.cmbExchange.TabIndex = 5
        Me.cmbExchange.Visible = False
        '
        'cmbInstrumentName
        '
        Me.cmbInstrumentName.BackColor = System.Drawing.Color.Azure
        Me.cmbInstrumentName.DropDownStyle = System.Windows.Forms.ComboBoxStyle.DropDownList
        Me.cmbInstrumentName.FormattingEnabled = True
        Me.cmbInstrumentName.Location = New System.Drawing.Point(220, 5)
        Me.cmbInstrumentName.Name = "cmbInstrumentName"
        Me.cmbInstrumentName.Size = New System.Drawing.Size(65, 21)
        Me.cmbInstrumentName.TabIndex = 7
        Me.cmbInstrumentName.Visible = False
        '
        'lblInstrumentName
        '
        Me.lblInstrumentName.AutoSize = True
        Me.lblInstrumentName.Font = New System.Drawing.Font("Tahoma", 8.25!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.lblInstrumentName.ForeColor = System.Drawing.SystemColors.ControlText
        Me.lblInstrumentName.Location = New System.Drawing.Point(142, 9)
        Me.lblInstrumentName.Name = "lblInstrumentName"
        Me.lblInstrumentName.Size = New System.Drawing.Size(72, 13)
        Me.lblInstrumentName.TabIndex = 6
        Me.lblInstrumentName.Text = "Instrument"
        Me.lblInstrumentName.Visible = False
        '
        'cmbExpiry
        '
        Me.cmbExpiry.BackColor = System.Drawing.Color.Azure
        Me.cmbExpiry.DropDownStyle = System.Windows.Forms.ComboBoxStyle.DropDownList
        Me.cmbExpiry.FormattingEnabled = True
        Me.cmbExpiry.Location = New System.Drawing.Point(336, 6)
        Me.cmbExpiry.Name = "cmbExpiry"
        Me.cmbExpiry.Size = New System.Drawing.Size(89, 21)
        Me.cmbExpiry.TabIndex = 9
        Me.cmbExpiry.Tag = ""
        Me.cmbExpiry.Visible = False
        '
        'lblExpiry
        '
        Me.lblExpiry.AutoSize = True
        Me.lblExpiry.Font = New System.Drawing.Font("Tahoma", 8.25!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.lblExpiry.ForeColor = System.Drawing.SystemColors.ControlText
        Me.lblExpiry.Location = New System.Drawing.Point(291, 9)
        Me.lblExpiry.Name = "lblExpiry"
        Me.lblExpiry.Size = New System.Drawing.Size(42, 13)
        Me.lblExpiry.TabIndex = 8
        Me.lblExpiry.Text = "Expiry"
        Me.lblExpiry.Visible = False
        '
        'cmbTrends
        '
        Me.cmbTrends.BackColor = System.Drawing.Color.Azure
        Me.cmbTrends.DropDownStyle = System.Windows.Forms.ComboBoxStyle.DropDownList
        Me.cmbTrends.FormattingEnabled = True
        Me.cmbTrends.Location = New System.Drawing.Point(490, 6)
        Me.cmbTrends.Name = "cmbTrends"
        Me.cmbTrends.Size = New System.Drawing.Size(140, 21)
        Me.cmbTrends.TabIndex = 11
        Me.cmbTrends.Visible = False
        '
        'lblTrends
        '
        Me.lblTrends.AutoSize = True
        Me.lblTrends.Font = New System.Drawing.Font("Tahoma", 8.25!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.lblTrends.ForeColor = System.Drawing.SystemColors.ControlText
        Me.lblTrends.Location = New System.Drawing.Point(439, 9)
        Me.lblTrends.Name = "lblTrends"
        Me.lblTrends.Size = New System.Drawing.Size(46, 13)
        Me.lblTrends.TabIndex = 10
        Me.lblTrends.Text = "Trends"
        Me.lblTrends.Visible = False
        '
        'lblNoOfRecords
        '
        Me.lblNoOfRecords.AutoSize = True
        Me.lblNoOfRecords.Font = New System.Drawing.Font("Tahoma", 8.25!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.lblNoOfRecords.ForeColor = System.Drawing.SystemColors.ControlText
        Me.lblNoOfRecords.Location = New System.Drawing.Point(629, 54)
        Me.lblNoOfRecords.Name = "lblNoOfRecords"
        Me.lblNoOfRecords.Size = New System.Drawing.Size(89, 13)
        Me.lblNoOfRecords.TabIndex = 12
        Me.lblNoOfRecords.Text = "NoOfRecord(s)"
        Me.lblNoOfRecords.Visible = False
        '
        'btnRetrive
        '
        Me.btnRetrive.Location = New System.Drawing.Point(13, 25)
        Me.btnRetrive.Name = "btnRetrive"
        Me.btnRetrive.Size = New System.Drawing.Size(75, 23)
        Me.btnRetrive.TabIndex = 13
        Me.btnRetrive.Text = "Retrive"
        Me.btnRetrive.UseVisualStyleBackColor = True
        Me.btnRetrive.Visible = False
        '
        'lblNoRecs
        '
        Me.lblNoRecs.AutoSize = True
        Me.lblNoRecs.Font = New System.Drawing.Font("Tahoma", 8.25!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.lblNoRecs.ForeColor = System.Drawing.SystemColors.ControlText
        Me.lblNoRecs.Location = New System.Drawing.Point(724, 54)
        Me.lblNoRecs.Name = "lblNoRecs"
        Me.lblNoRecs.Size = New System.Drawing.Size(51, 13)
        Me.lblNoRecs.TabIndex = 14
        Me.lblNoRecs.Text = "No Recs"
        Me.lblNoRecs.Visible = False
        '
        'chkFilter1
        '
        Me.chkFilter1.AutoSize = True
        Me.chkFilter1.Location = New System.Drawing.Point(794, 54)
        Me.chkFilter1.Name = "chkFilter1"
        Me.chkFilter1.Size = New System.Drawing.Size(66, 17)
        Me.chkFilter1.TabIndex = 15
        Me.chkFilter1.Text = "Show All"
        Me.chkFilter1.UseVisualStyleBackColor = True
        Me.chkFilter1.Visible = False
        '
        'chkFilter2
        '
        Me.chkFilter2.AutoSize = True
        Me.chkFilter2.Location = New System.Drawing.Point(867, 53)
        Me.chkFilter2.Name = "chkFilter2"
        Me.chkFilter2.Size = New System.Drawing.Size(78, 17)
        Me.chkFilter2.TabIndex = 16
        Me.chkFilter2.Text = "Show Data"
        Me.chkFilter2.UseVisualStyleBackColor = True
        Me.chkFilter2.Visible = False
        '
        'chkFilter3
        '
        Me.chkFilter3.AutoSize = True
        Me.chkFilter3.Location = New System.Drawing.Point(867, 71)
        Me.chkFilter3.Name = "chkFilter3"
        Me.chkFilter3.Size = New System.Drawing.Size(52, 17)
        Me.chkFilter3.TabIndex = 17
        Me.chkFilter3.Text = "Show"
        Me.chkFilter3.UseVisualStyleBackColor = True
        Me.chkFilter3.Visible = False
        '
        'pnlExch
        '
        Me.pnlExch.Controls.Add(Me.chkBSECash)
        Me.pnlExch.Controls.Add(Me.chkCash)
        Me.pnlExch.Controls.Add(Me.chkFNO)
        Me.pnlExch.Controls.Add(Me.chkNSECurr)
        Me.pnlExch.Controls.Add(Me.chkMCXCurr)
        Me.pnlExch.Controls.Add(Me.chkMCX)
        Me.pnlExch.Controls.Add(Me.chkNCDEX)
        Me.pnlExch.Location = New System.Drawing.Point(13, 54)
        Me.pnlExch.Name = "pnlExch"
        Me.pnlExch.Size = New System.Drawing.Size(540, 26)
        Me.pnlExch.TabIndex = 0
        Me.pnlExch.Visible = False
        '
        'chkBSECash
        '
        Me.chkBSECash.AutoSize = True
        Me.chkBSECash.Location = New System.Drawing.Point(3, 5)
        Me.chkBSECash.Name = "chkBSECash"
        Me.chkBSECash.Size = New System.Drawing.Size(71, 17)
        Me.chkBSECash.TabIndex = 6
        Me.chkBSECash.Text = "BSE Cash"
        Me.chkBSECash.UseVisualStyleBackColor = True
        Me.chkBSECash.Visible = False
        '
        'chkCash
        '
        Me.chkCash.AutoSize = True
        Me.chkCash.Location = New System.Drawing.Point(85, 5)
        Me.chkCash.Name = "chkCash"
        Me.chkCash.Size = New System.Drawing.Size(72, 17)
        Me.chkCash.TabIndex = 0
        Me.chkCash.Text = "NSE Cash"
        Me.chkCash.UseVisualStyleBackColor = True
        Me.chkCash.Visible = False
        '
        'chkFNO
        '
        Me.chkFNO.AutoSize = True
        Me.chkFNO.Location = New System.Drawing.Point(162, 5)
        Me.chkFNO.Name = "chkFNO"
        Me.chkFNO.Size = New System.Drawing.Size(50, 17)
        Me.chkFNO.TabIndex = 1
        Me.chkFNO.Text = " FNO"
        Me.chkFNO.UseVisualStyleBackColor = True
        Me.chkFNO.Visible = False
        '
        'chkNSECurr
        '
        Me.chkNSECurr.AutoSize = True
        Me.chkNSECurr.Location = New System.Drawing.Point(219, 5)
        Me.chkNSECurr.Name = "chkNSECurr"
        Me.chkNSECurr.Size = New System.Drawing.Size(92, 17)
        Me.chkNSECurr.TabIndex = 2
        Me.chkNSECurr.Text = "NSE Currency"
        Me.chkNSECurr.UseVisualStyleBackColor = True
        Me.chkNSECurr.Visible = False
        '
        'chkMCXCurr
        '
        Me.chkMCXCurr.AutoSize = True
        Me.chkMCXCurr.Location = New System.Drawing.Point(318, 5)
        Me.chkMCXCurr.Name = "chkMCXCurr"
        Me.chkMCXCurr.Size = New System.Drawing.Size(94, 17)
        Me.chkMCXCurr.TabIndex = 3
        Me.chkMCXCurr.Text = "MCX Currency"
        Me.chkMCXCurr.UseVisualStyleBackColor = True
        Me.chkMCXCurr.Visible = False
        '
        'chkMCX
        '
        Me.chkMCX.AutoSize = True
        Me.chkMCX.Location = New System.Drawing.Point(418, 5)
        Me.chkMCX.Name = "chkMCX"
        Me.chkMCX.Size = New System.Drawing.Size(47, 17)
        Me.chkMCX.TabIndex = 4
        Me.chkMCX.Text = "MCX"
        Me.chkMCX.UseVisualStyleBackColor = True
        Me.chkMCX.Visible = False
        '
        'chkNCDEX
        '
        Me.chkNCDEX.AutoSize = True
        Me.chkNCDEX.Location = New System.Drawing.Point(473, 5)
        Me.chkNCDEX.Name = "chkNCDEX"
        Me.chkNCDEX.Size = New System.Drawing.Size(59, 17)
        Me.chkNCDEX.TabIndex = 5
        Me.chkNCDEX.Text = "NCDEX"
        Me.chkNCDEX.UseVisualStyleBackColor = True
        Me.chkNCDEX.Visible = False
        '
        'rdbClient
        '
        Me.rdbClient.AutoSize = True
        Me.rdbClient.Location = New System.Drawing.Point(12, 5)
        Me.rdbClient.Name = "rdbClient"
        Me.rdbClient.Size = New System.Drawing.Size(52, 17)
        Me.rdbClient.TabIndex = 23
        Me.rdbClient.TabStop = True
        Me.rdbClient.Text = "Client"
        Me.rdbClient.UseVisualStyleBackColor = True
        Me.rdbClient.Visible = False
        '
        'rdbMember
        '
        Me.rdbMember.AutoSize = True
        Me.rdbMember.Location = New System.Drawing.Point(60, 6)
        Me.rdbMember.Name = "rdbMember"
        Me.rdbMember.Size = New System.Drawing.Size(63, 17)
        Me.rdbMember.TabIndex = 24
        Me.rdbMember.TabStop = True
        Me.rdbMember.Text = "Member"
        Me.rdbMember.UseVisualStyleBackColor = True
        Me.rdbMember.Visible = False
        '
        'lblTemp
        '
        Me.lblTemp.AutoSize = True
        Me.lblTemp.Font = New System.Drawing.Font("Tahoma", 8.25!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.lblTemp.ForeColor = System.Drawing.SystemColors.ControlText
        Me.lblTemp.Location = New System.Drawing.Point(629, 71)
        Me.lblTemp.Name = "lblTemp"
        Me.lblTemp.Size = New System.Drawing.Size(39, 13)
        Me.lblTemp.TabIndex = 25
        Me.lblTemp.Text = "Temp"
        Me.lblTemp.Visible = False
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
        Me.pnlFind.Location = New System.Drawing.Point(903, 1)
        Me.pnlFind.Name = "pnlFind"
        Me.pnlFind.Size = New System.Drawing.Size(340, 28)
        Me.pnlFind.TabIndex = 26
        Me.pnlFind.Visible = False
        '
        'btnHide
        '
        Me.btnHide.BackgroundImageLayout = System.Windows.Forms.ImageLayout.Stretch
        Me.btnHide.Location = New System.Drawing.Point(318, 5)
        Me.btnHide.Name = "btnHide"
        Me.btnHide.Size = New System.Drawing.Size(18, 18)
        Me.btnHide.TabIndex = 5
        Me.btnHide.UseVisualStyleBackColor = True
        '
        'btnPrevious
        '
        Me.btnPrevious.Enabled = False
        Me.btnPrevious.Location = New System.Drawing.Point(263, 1)
        Me.btnPrevious.Name = "btnPrevious"
        Me.btnPrevious.Size = New System.Drawing.Size(49, 23)
        Me.btnPrevious.TabIndex = 4
        Me.btnPrevious.Text = "Prev"
        Me.btnPrevious.UseVisualStyleBackColor = True
        '
        'btnNext
        '
        Me.btnNext.Enabled = False
        Me.btnNext.Location = New System.Drawing.Point(217, 2)
        Me.btnNext.Name = "btnNext"
        Me.btnNext.Size = New System.Drawing.Size(40, 23)
        Me.btnNext.TabIndex = 3
        Me.btnNext.Text = "Next"
        Me.btnNext.UseVisualStyleBackColor = True
        '
        'btnFind
        '
        Me.btnFind.Location = New System.Drawing.Point(169, 2)
        Me.btnFind.Name = "btnFind"
        Me.btnFind.Size = New System.Drawing.Size(42, 23)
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
        Me.xtbFind.CaseType = xtb.xtb.eCaseType.UpperCase
        Me.xtbFind.DataType = xtb.xtb.eDataType.StringData
        Me.xtbFind.DateMask = "dd/mm/yyyy"
        Me.xtbFind.DecimalPlaces = 2
        Me.xtbFind.DefaultText = ""
        Me.xtbFind.DisabledColor = System.Drawing.Color.FromArgb(CType(CType(221, Byte), Integer), CType(CType(221, Byte), Integer), CType(CType(221, Byte), Integer))
        Me.xtbFind.Editable = True
        Me.xtbFind.FieldName = ""
        Me.xtbFind.ForeColor = System.Drawing.Color.Gray
        Me.xtbFind.GotFocusColor = System.Drawing.Color.FromArgb(CType(CType(192, Byte), Integer), CType(CType(255, Byte), Integer), CType(CType(255, Byte), Integer))
        Me.xtbFind.InlineLabel = ""
        Me.xtbFind.Location = New System.Drawing.Point(72, 4)
        Me.xtbFind.LockedColor = System.Drawing.Color.FromArgb(CType(CType(190, Byte), Integer), CType(CType(222, Byte), Integer), CType(CType(223, Byte), Integer))
        Me.xtbFind.LockedForeColor = System.Drawing.Color.FromArgb(CType(CType(0, Byte), Integer), CType(CType(0, Byte), Integer), CType(CType(255, Byte), Integer))
        Me.xtbFind.LostFocusColor = System.Drawing.Color.FromArgb(CType(CType(220, Byte), Integer), CType(CType(240, Byte), Integer), CType(CType(255, Byte), Integer))
        Me.xtbFind.MaintainState = True
        Me.xtbFind.MustFillColor = System.Drawing.Color.FromArgb(CType(CType(191, Byte), Integer), CType(CType(227, Byte), Integer), CType(CType(247, Byte), Integer))
        Me.xtbFind.Name = "xtbFind"
        Me.xtbFind.Persist = False
        Me.xtbFind.RangeMax = 0R
        Me.xtbFind.RangeMin = 0R
        Me.xtbFind.Required = False
        Me.xtbFind.SaveData = True
        Me.xtbFind.Size = New System.Drawing.Size(91, 21)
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
        Me.lblFind.Location = New System.Drawing.Point(6, 6)
        Me.lblFind.Name = "lblFind"
        Me.lblFind.Size = New System.Drawing.Size(60, 13)
        Me.lblFind.TabIndex = 0
        Me.lblFind.Text = "Find in Grid"
        '
        'CfgReport1
        '
        Me.CfgReport1.Anchor = CType((((System.Windows.Forms.AnchorStyles.Top Or System.Windows.Forms.AnchorStyles.Bottom) _
            Or System.Windows.Forms.AnchorStyles.Left) _
            Or System.Windows.Forms.AnchorStyles.Right), System.Windows.Forms.AnchorStyles)
        Me.CfgReport1.AutoSearch = C1.Win.C1FlexGrid.AutoSearchEnum.FromCursor
        Me.CfgReport1.ColumnInfo = "2,1,0,0,0,90,Columns:"
        Me.CfgReport1.Location = New System.Drawing.Point(1, 31)
        Me.CfgReport1.Name = "CfgReport1"
        Me.CfgReport1.Rows.Count = 5
        Me.CfgReport1.Rows.DefaultSize = 18
        Me.CfgReport1.SelectionMode = C1.Win.C1FlexGrid.SelectionModeEnum.CellRange
        Me.CfgReport1.Size = New System.Drawing.Size(1243, 546)
        Me.CfgReport1.Styles = New C1.Win.C1FlexGrid.CellStyleCollection(resources.GetString("CfgReport1.Styles"))
        Me.CfgReport1.TabIndex = 27
        '
        'btnGetData
        '
        Me.btnGetData.BackColor = System.Drawing.Color.Azure
        Me.btnGetData.Location = New System.Drawing.Point(758, 6)
        Me.btnGetData.Name = "btnGetData"
        Me.btnGetData.Size = New System.Drawing.Size(75, 23)
        Me.btnGetData.TabIndex = 28
        Me.btnGetData.Text = "GetData"
        Me.btnGetData.UseVisualStyleBackColor = False
        Me.btnGetData.Visible = False
        '
        'chkTradeToday
        '
        Me.chkTradeToday.AutoSize = True
        Me.chkTradeToday.Location = New System.Drawing.Point(777, 71)
        Me.chkTradeToday.Name = "chkTradeToday"
        Me.chkTradeToday.Size = New System.Drawing.Size(84, 17)
        Me.chkTradeToday.TabIndex = 29
        Me.chkTradeToday.Text = "TradeToday"
        Me.chkTradeToday.UseVisualStyleBackColor = True
        Me.chkTradeToday.Visible = False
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
        Me.xtbxtra.CaseType = xtb.xtb.eCaseType.UpperCase
        Me.xtbxtra.DataType = xtb.xtb.eDataType.StringData
        Me.xtbxtra.DateMask = "dd/mm/yyyy"
        Me.xtbxtra.DecimalPlaces = 2
        Me.xtbxtra.DefaultText = ""
        Me.xtbxtra.DisabledColor = System.Drawing.Color.FromArgb(CType(CType(221, Byte), Integer), CType(CType(221, Byte), Integer), CType(CType(221, Byte), Integer))
        Me.xtbxtra.Editable = True
        Me.xtbxtra.FieldName = ""
        Me.xtbxtra.ForeColor = System.Drawing.Color.Gray
        Me.xtbxtra.GotFocusColor = System.Drawing.Color.FromArgb(CType(CType(192, Byte), Integer), CType(CType(255, Byte), Integer), CType(CType(255, Byte), Integer))
        Me.xtbxtra.InlineLabel = ""
        Me.xtbxtra.Location = New System.Drawing.Point(250, 33)
        Me.xtbxtra.LockedColor = System.Drawing.Color.FromArgb(CType(CType(190, Byte), Integer), CType(CType(222, Byte), Integer), CType(CType(223, Byte), Integer))
        Me.xtbxtra.LockedForeColor = System.Drawing.Color.FromArgb(CType(CType(0, Byte), Integer), CType(CType(0, Byte), Integer), CType(CType(255, Byte), Integer))
        Me.xtbxtra.LostFocusColor = System.Drawing.Color.FromArgb(CType(CType(220, Byte), Integer), CType(CType(240, Byte), Integer), CType(CType(255, Byte), Integer))
        Me.xtbxtra.MaintainState = True
        Me.xtbxtra.MustFillColor = System.Drawing.Color.FromArgb(CType(CType(191, Byte), Integer), CType(CType(227, Byte), Integer), CType(CType(247, Byte), Integer))
        Me.xtbxtra.Name = "xtbxtra"
        Me.xtbxtra.Persist = False
        Me.xtbxtra.RangeMax = 0R
        Me.xtbxtra.RangeMin = 0R
        Me.xtbxtra.Required = False
        Me.xtbxtra.SaveData = True
        Me.xtbxtra.Size = New System.Drawing.Size(35, 21)
        Me.xtbxtra.TabIndex = 56
        Me.xtbxtra.TabOnReturnKey = True
        Me.xtbxtra.ValidData = True
        Me.xtbxtra.ValidKeys = ""
        Me.xtbxtra.ValidKeysData = Nothing
        Me.xtbxtra.Visible = False
        '
        'xtbGroupType
        '
        Me.xtbGroupType.Alignment = 0
        Me.xtbGroupType.AllowDefaultDate = True
        Me.xtbGroupType.AllowNegative = False
        Me.xtbGroupType.AllowSpaces = True
        Me.xtbGroupType.AllowSplChars = False
        Me.xtbGroupType.Appearance = 0
        Me.xtbGroupType.AssocCtl = ""
        Me.xtbGroupType.AutoCompleteMode = System.Windows.Forms.AutoCompleteMode.SuggestAppend
        Me.xtbGroupType.AutoCorrectDates = True
        Me.xtbGroupType.BackColor = System.Drawing.Color.FromArgb(CType(CType(191, Byte), Integer), CType(CType(227, Byte), Integer), CType(CType(247, Byte), Integer))
        Me.xtbGroupType.BorderStyle1 = 1
        Me.xtbGroupType.CaseType = xtb.xtb.eCaseType.UpperCase
        Me.xtbGroupType.DataType = xtb.xtb.eDataType.StringData
        Me.xtbGroupType.DateMask = "dd/mm/yyyy"
        Me.xtbGroupType.DecimalPlaces = 2
        Me.xtbGroupType.DefaultText = ""
        Me.xtbGroupType.DisabledColor = System.Drawing.Color.FromArgb(CType(CType(221, Byte), Integer), CType(CType(221, Byte), Integer), CType(CType(221, Byte), Integer))
        Me.xtbGroupType.Editable = True
        Me.xtbGroupType.FieldName = ""
        Me.xtbGroupType.ForeColor = System.Drawing.Color.Gray
        Me.xtbGroupType.GotFocusColor = System.Drawing.Color.FromArgb(CType(CType(192, Byte), Integer), CType(CType(255, Byte), Integer), CType(CType(255, Byte), Integer))
        Me.xtbGroupType.InlineLabel = ""
        Me.xtbGroupType.Location = New System.Drawing.Point(652, 7)
        Me.xtbGroupType.LockedColor = System.Drawing.Color.FromArgb(CType(CType(190, Byte), Integer), CType(CType(222, Byte), Integer), CType(CType(223, Byte), Integer))
        Me.xtbGroupType.LockedForeColor = System.Drawing.Color.FromArgb(CType(CType(0, Byte), Integer), CType(CType(0, Byte), Integer), CType(CType(255, Byte), Integer))
        Me.xtbGroupType.LostFocusColor = System.Drawing.Color.FromArgb(CType(CType(220, Byte), Integer), CType(CType(240, Byte), Integer), CType(CType(255, Byte), Integer))
        Me.xtbGroupType.MaintainState = True
        Me.xtbGroupType.MustFillColor = System.Drawing.Color.FromArgb(CType(CType(191, Byte), Integer), CType(CType(227, Byte), Integer), CType(CType(247, Byte), Integer))
        Me.xtbGroupType.Name = "xtbGroupType"
        Me.xtbGroupType.Persist = False
        Me.xtbGroupType.RangeMax = 0R
        Me.xtbGroupType.RangeMin = 0R
        Me.xtbGroupType.Required = False
        Me.xtbGroupType.SaveData = True
        Me.xtbGroupType.Size = New System.Drawing.Size(100, 21)
        Me.xtbGroupType.TabIndex = 57
        Me.xtbGroupType.TabOnReturnKey = True
        Me.xtbGroupType.ValidData = True
        Me.xtbGroupType.ValidKeys = ""
        Me.xtbGroupType.ValidKeysData = Nothing
        Me.xtbGroupType.Visible = False
        '
        'cmbFilter1
        '
        Me.cmbFilter1.BackColor = System.Drawing.Color.Azure
        Me.cmbFilter1.DropDownStyle = System.Windows.Forms.ComboBoxStyle.DropDownList
        Me.cmbFilter1.FormattingEnabled = True
        Me.cmbFilter1.Location = New System.Drawing.Point(431, 5)
        Me.cmbFilter1.Name = "cmbFilter1"
        Me.cmbFilter1.Size = New System.Drawing.Size(89, 21)
        Me.cmbFilter1.TabIndex = 58
        Me.cmbFilter1.Tag = ""
        Me.cmbFilter1.Visible = False
        '
        'frmRMSReports
        '
        Me.AutoScaleDimensions = New System.Drawing.SizeF(6.0!, 13.0!)
        Me.AutoScaleMode = System.Windows.Forms.AutoScaleMode.Font
        Me.BackColor = System.Drawing.Color.Azure
        Me.ClientSize = New System.Drawing.Size(1156, 601)
        Me.Controls.Add(Me.cmbFilter1)
        Me.Controls.Add(Me.cmbInstrumentName)
        Me.Controls.Add(Me.xtbGroupType)
        Me.Controls.Add(Me.xtbxtra)
        Me.Controls.Add(Me.chkTradeToday)
        Me.Controls.Add(Me.btnGetData)
        Me.Controls.Add(Me.pnlExch)
        Me.Controls.Add(Me.lblTemp)
        Me.Controls.Add(Me.pnlFind)
        Me.Controls.Add(Me.btnRetrive)
        Me.Controls.Add(Me.rdbClient)
        Me.Controls.Add(Me.rdbMember)
        Me.Controls.Add(Me.chkFilter3)
        Me.Controls.Add(Me.chkFilter2)
        Me.Controls.Add(Me.chkFilter1)
        Me.Controls.Add(Me.lblNoRecs)
        Me.Controls.Add(Me.cmbTrends)
        Me.Controls.Add(Me.cmbExchange)
        Me.Controls.Add(Me.lblTrends)
        Me.Controls.Add(Me.lblNoOfRecords)
        Me.Controls.Add(Me.lblExpiry)
        Me.Controls.Add(Me.lblInstrumentName)
        Me.Controls.Add(Me.cfgReport)
        Me.Controls.Add(Me.cmbExpiry)
        Me.Controls.Add(Me.lblClientCode)
        Me.Controls.Add(Me.xtbClientCode)
        Me.Controls.Add(Me.stsReports)
        Me.Controls.Add(Me.CfgReport1)
        Me.Font = New System.Drawing.Font("Tahoma", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.KeyPreview = True
        Me.MinimumSize = New System.Drawing.Size(850, 270)
        Me.Name = "frmRMSReports"
        Me.Text = "frmReports"
        CType(Me.cfgReport, System.ComponentModel.ISupportInitialize).EndInit()
        Me.cmnuClntRealTime.ResumeLayout(False)
        Me.stsReports.ResumeLayout(False)
        Me.stsReports.PerformLayout()
        Me.pnlExch.ResumeLayout(False)
        Me.pnlExch.PerformLayout()
        Me.pnlFind.ResumeLayout(False)
        Me.pnlFind.PerformLayout()
        CType(Me.CfgReport1, System.ComponentModel.ISupportInitialize).EndInit()
        Me.ResumeLayout(False)
        Me.PerformLayout()

    End Sub
End Class
End Namespace
