Namespace xHawkEyeClient
Partial Class frmdevx2
    Inherits DevExpress.XtraEditors.XtraForm

    'NOTE: The following procedure is required by the Windows Form Designer
    'It can be modified using the Windows Form Designer.  
    'Do not modify it using the code editor.
    <System.Diagnostics.DebuggerStepThrough()> _
    Private Sub InitializeComponent()
        Me.components = New System.ComponentModel.Container
        Dim StyleFormatCondition1 As DevExpress.XtraGrid.StyleFormatCondition = New DevExpress.XtraGrid.StyleFormatCondition
        Dim StyleFormatCondition2 As DevExpress.XtraGrid.StyleFormatCondition = New DevExpress.XtraGrid.StyleFormatCondition
        Me.cmnuSPOTClWiseTerminal = New System.Windows.Forms.ToolStripMenuItem
        Me.cmnuMCXCurrencyClWiseTrades = New System.Windows.Forms.ToolStripMenuItem
        Me.cmnuMCXCurrencyClWiseTerminal = New System.Windows.Forms.ToolStripMenuItem
        Me.cmnuMCXCurrencyClPosnWithBOD = New System.Windows.Forms.ToolStripMenuItem
        Me.cmnuMailIt = New System.Windows.Forms.ToolStripMenuItem
        Me.cmnuTerminalWiseFNOSummary = New System.Windows.Forms.ToolStripMenuItem
        Me.cmnuFNOCollateral = New System.Windows.Forms.ToolStripMenuItem
        Me.cmnuCashCollateral = New System.Windows.Forms.ToolStripMenuItem
        Me.cmnuCollateralData = New System.Windows.Forms.ToolStripMenuItem
        Me.cmnuNCDEXClWiseTrades = New System.Windows.Forms.ToolStripMenuItem
        Me.cmnuNCDEXClWiseTerminal = New System.Windows.Forms.ToolStripMenuItem
        Me.cmnuNCDEXClPosnBOD = New System.Windows.Forms.ToolStripMenuItem
        Me.cmnuMCXClWiseTrades = New System.Windows.Forms.ToolStripMenuItem
        Me.cmnuMCXClWiseTerminal = New System.Windows.Forms.ToolStripMenuItem
        Me.cmnuSPOTClPosnwithBOD = New System.Windows.Forms.ToolStripMenuItem
        Me.cmnuMCXClPosnBOD = New System.Windows.Forms.ToolStripMenuItem
        Me.cmnuCUclWiseNSECurrTrades = New System.Windows.Forms.ToolStripMenuItem
        Me.cmnuCUclWiseNSECurrTerminal = New System.Windows.Forms.ToolStripMenuItem
        Me.cmnuNCMEClientPositionWithBOD = New System.Windows.Forms.ToolStripMenuItem
        Me.cmnuCurrClBODPosition = New System.Windows.Forms.ToolStripMenuItem
        Me.cmnuCurrClBODPositionforall = New System.Windows.Forms.ToolStripMenuItem
        Me.cmnuClientposnDGCX = New System.Windows.Forms.ToolStripMenuItem
        Me.cmnuCashCollateralDetail = New System.Windows.Forms.ToolStripMenuItem
        Me.cmnuScripWiseFNOQty = New System.Windows.Forms.ToolStripMenuItem
        Me.cmnuCurrCombinePosition = New System.Windows.Forms.ToolStripMenuItem
        Me.cmnuScripWiseNCashQty = New System.Windows.Forms.ToolStripMenuItem
        Me.cmnuScripWiseBCashQty = New System.Windows.Forms.ToolStripMenuItem
        Me.cmnuBranchPosn = New System.Windows.Forms.ToolStripMenuItem
        Me.cmnuScripWiseTO = New System.Windows.Forms.ToolStripMenuItem
        Me.cmnuOptionPremium = New System.Windows.Forms.ToolStripMenuItem
        Me.cmnuAddShortcut = New System.Windows.Forms.ToolStripMenuItem
        Me.cmnuSPOTClwiseTrades = New System.Windows.Forms.ToolStripMenuItem
        Me.StyleController1 = New DevExpress.XtraEditors.StyleController(Me.components)
        Me.cmnuGENERATEFILE = New System.Windows.Forms.ToolStripMenuItem
        Me.cmnuSaveOfflineOrder = New System.Windows.Forms.ToolStripMenuItem
        Me.cmnuCommCombScrpiwiseQty = New System.Windows.Forms.ToolStripMenuItem
        Me.cmnuCommCLPosnWithBODTM = New System.Windows.Forms.ToolStripMenuItem
        Me.cmnuCurrCLPosnWithBODTM = New System.Windows.Forms.ToolStripMenuItem
        Me.cmnuCLPosnWithBODTM = New System.Windows.Forms.ToolStripMenuItem
        Me.cmnuEVNOBEXCurrencyCombined = New System.Windows.Forms.ToolStripMenuItem
        Me.cmnuEVNOBEXCommodityCombined = New System.Windows.Forms.ToolStripMenuItem
        Me.cmnuEVNOBEXCombinedReport = New System.Windows.Forms.ToolStripMenuItem
        Me.cmnuFundUtilization = New System.Windows.Forms.ToolStripMenuItem
        Me.cmnuClientRemarks = New System.Windows.Forms.ToolStripMenuItem
        Me.cmnuNSEFNOClwiseTO = New System.Windows.Forms.ToolStripMenuItem
        Me.cmnuCombinedCommClwiseTO = New System.Windows.Forms.ToolStripMenuItem
        Me.cmnuCombineCurrClwiseTO = New System.Windows.Forms.ToolStripMenuItem
        Me.cmnuNSESXTurnOver = New System.Windows.Forms.ToolStripMenuItem
        Me.cmnuNCDEXTurnOver = New System.Windows.Forms.ToolStripMenuItem
        Me.cmnuNSEFNOTurnOver = New System.Windows.Forms.ToolStripMenuItem
        Me.cmnuMCXSXTurnover = New System.Windows.Forms.ToolStripMenuItem
        Me.cmnuMCXCommTurnOver = New System.Windows.Forms.ToolStripMenuItem
        Me.cmnuOverallCashTurnOver = New System.Windows.Forms.ToolStripMenuItem
        Me.cmnuNSECashTurnOver = New System.Windows.Forms.ToolStripMenuItem
        Me.cmnuBSECashTurnOver = New System.Windows.Forms.ToolStripMenuItem
        Me.cmnuCashHoldingDetail = New System.Windows.Forms.ToolStripMenuItem
        Me.rbdMember = New System.Windows.Forms.ToolStripMenuItem
        Me.rbdClient = New System.Windows.Forms.ToolStripMenuItem
        Me.cmnuCombinedClientPosition = New System.Windows.Forms.ToolStripMenuItem
        Me.cmnuDealerWiseClientIntradayCombined = New System.Windows.Forms.ToolStripMenuItem
        Me.cmnuDealerWiseClientIntradayFNO = New System.Windows.Forms.ToolStripMenuItem
        Me.cmnuDealerWiseClientIntradayCash = New System.Windows.Forms.ToolStripMenuItem
        Me.cmnuClWiseNSEFNOTrades = New System.Windows.Forms.ToolStripMenuItem
        Me.cmnuArbitRageReport5 = New System.Windows.Forms.ToolStripMenuItem
        Me.cmnuClWiseNSECashTrades = New System.Windows.Forms.ToolStripMenuItem
        Me.pictureBoxRefresh = New System.Windows.Forms.PictureBox
        Me.PictureBoxGRefresh = New System.Windows.Forms.PictureBox
        Me.timerlabel = New DevExpress.XtraEditors.LabelControl
        Me.cmbonoff = New System.Windows.Forms.ComboBox
        Me.TextBox2 = New System.Windows.Forms.TextBox
        Me.lblTemp = New System.Windows.Forms.Label
        Me.TextBox1 = New System.Windows.Forms.TextBox
        Me.GridView1 = New DevExpress.XtraGrid.Views.Grid.GridView
        Me.GridControl1 = New DevExpress.XtraGrid.GridControl
        Me.rbM2M = New System.Windows.Forms.RadioButton
        Me.rbScrip = New System.Windows.Forms.RadioButton
        Me.rbLedger = New System.Windows.Forms.RadioButton
        Me.GroupBox1 = New System.Windows.Forms.GroupBox
        Me.chkShowAll = New System.Windows.Forms.CheckBox
        Me.lblCLCD = New System.Windows.Forms.Label
        Me.btnGetData = New System.Windows.Forms.Button
        Me.xtbClientCd = New System.Windows.Forms.TextBox
        Me.xtbDebit = New System.Windows.Forms.TextBox
        Me.lblRange = New System.Windows.Forms.Label
        Me.lblDebit = New System.Windows.Forms.Label
        Me.cmbDate2 = New System.Windows.Forms.ComboBox
        Me.cmbDate1 = New System.Windows.Forms.ComboBox
        Me.chkScripwise = New System.Windows.Forms.CheckBox
        Me.chkClientWise = New System.Windows.Forms.CheckBox
        Me.xtbPerc = New DevExpress.XtraEditors.TextEdit
        Me.cmbGroup2 = New DevExpress.XtraEditors.ComboBoxEdit
        Me.cmbGroup1 = New DevExpress.XtraEditors.ComboBoxEdit
        Me.GroupBox3 = New System.Windows.Forms.GroupBox
        Me.spltrCombinedClPosn = New System.Windows.Forms.SplitContainer
        Me.lbl7 = New System.Windows.Forms.Label
        Me.Label1 = New System.Windows.Forms.Label
        Me.Lbl6 = New System.Windows.Forms.Label
        Me.Txb3 = New System.Windows.Forms.TextBox
        Me.Lbl4 = New System.Windows.Forms.Label
        Me.Txt2 = New System.Windows.Forms.TextBox
        Me.Lbl3 = New System.Windows.Forms.Label
        Me.Txt1 = New System.Windows.Forms.TextBox
        Me.Lbl2 = New System.Windows.Forms.Label
        Me.Lbl1 = New System.Windows.Forms.Label
        Me.GroupBox2 = New System.Windows.Forms.GroupBox
        Me.LabelControl1 = New DevExpress.XtraEditors.LabelControl
        Me.ADD = New DevExpress.XtraEditors.SimpleButton
        Me.GridControl2 = New DevExpress.XtraGrid.GridControl
        Me.GridView2 = New DevExpress.XtraGrid.Views.Grid.GridView
        Me.cmnuNFNOTerminalwiseCl = New System.Windows.Forms.ToolStripMenuItem
        Me.cmnuNCashTerminalwiseCl = New System.Windows.Forms.ToolStripMenuItem
        Me.cmnuBCashTerminalwiseCl = New System.Windows.Forms.ToolStripMenuItem
        Me.cmnuCLIntraFNOQty = New System.Windows.Forms.ToolStripMenuItem
        Me.cmnuCLIntraNCashQty = New System.Windows.Forms.ToolStripMenuItem
        Me.cmnuCLIntraBCashQty = New System.Windows.Forms.ToolStripMenuItem
        Me.cmnuScripClMargin = New System.Windows.Forms.ToolStripMenuItem
        Me.cmnuFnoM2MDetail = New System.Windows.Forms.ToolStripMenuItem
        Me.cmnuTradeDetails = New System.Windows.Forms.ToolStripMenuItem
        Me.cmnuRiskMonitoring = New System.Windows.Forms.ToolStripMenuItem
        Me.cmnuCLPosnIntFNO = New System.Windows.Forms.ToolStripMenuItem
        Me.cmnuCPosnCashSegWise = New System.Windows.Forms.ToolStripMenuItem
        Me.cmnuCLPosnIntCash = New System.Windows.Forms.ToolStripMenuItem
        Me.cmnuCLIntCombined = New System.Windows.Forms.ToolStripMenuItem
        Me.cmnuCLPosnFNO = New System.Windows.Forms.ToolStripMenuItem
        Me.cmnuCLPosnCash = New System.Windows.Forms.ToolStripMenuItem
        Me.cmnuCLPosnWithBOD = New System.Windows.Forms.ToolStripMenuItem
        Me.cmnuCreateMaalFodoFile = New System.Windows.Forms.ToolStripMenuItem
        Me.tlpSeparator1 = New System.Windows.Forms.ToolStripSeparator
        Me.cmnuAddCol = New System.Windows.Forms.ToolStripMenuItem
        Me.cmnuVerticalView = New System.Windows.Forms.ToolStripMenuItem
        Me.mnuSaveCSV = New System.Windows.Forms.ToolStripMenuItem
        Me.mnuSaveExcel = New System.Windows.Forms.ToolStripMenuItem
        Me.cmnuSaveAs = New System.Windows.Forms.ToolStripMenuItem
        Me.cmnuLUnhide = New System.Windows.Forms.ToolStripMenuItem
        Me.cmnuLHide = New System.Windows.Forms.ToolStripMenuItem
        Me.cmnuLGridSettings = New System.Windows.Forms.ToolStripMenuItem
        Me.cmnuRefresh = New System.Windows.Forms.ToolStripMenuItem
        Me.cmnuDevXReport = New System.Windows.Forms.ContextMenuStrip(Me.components)
        Me.cmnuClWiseBSECashTrades = New System.Windows.Forms.ToolStripMenuItem
        CType(Me.StyleController1, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.pictureBoxRefresh, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.PictureBoxGRefresh, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.GridView1, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.GridControl1, System.ComponentModel.ISupportInitialize).BeginInit()
        Me.GroupBox1.SuspendLayout()
        CType(Me.xtbPerc.Properties, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.cmbGroup2.Properties, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.cmbGroup1.Properties, System.ComponentModel.ISupportInitialize).BeginInit()
        Me.GroupBox3.SuspendLayout()
        CType(Me.spltrCombinedClPosn, System.ComponentModel.ISupportInitialize).BeginInit()
        Me.spltrCombinedClPosn.Panel1.SuspendLayout()
        Me.spltrCombinedClPosn.Panel2.SuspendLayout()
        Me.spltrCombinedClPosn.SuspendLayout()
        Me.GroupBox2.SuspendLayout()
        CType(Me.GridControl2, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.GridView2, System.ComponentModel.ISupportInitialize).BeginInit()
        Me.cmnuDevXReport.SuspendLayout()
        Me.SuspendLayout()
        '
        'cmnuSPOTClWiseTerminal
        '
        Me.cmnuSPOTClWiseTerminal.Name = "cmnuSPOTClWiseTerminal"
        Me.cmnuSPOTClWiseTerminal.Size = New System.Drawing.Size(263, 22)
        Me.cmnuSPOTClWiseTerminal.Text = "SPOT Client WiseTerminal"
        Me.cmnuSPOTClWiseTerminal.Visible = False
        '
        'cmnuMCXCurrencyClWiseTrades
        '
        Me.cmnuMCXCurrencyClWiseTrades.Name = "cmnuMCXCurrencyClWiseTrades"
        Me.cmnuMCXCurrencyClWiseTrades.Size = New System.Drawing.Size(263, 22)
        Me.cmnuMCXCurrencyClWiseTrades.Text = "MCX Currency Client Wise Trades"
        Me.cmnuMCXCurrencyClWiseTrades.Visible = False
        '
        'cmnuMCXCurrencyClWiseTerminal
        '
        Me.cmnuMCXCurrencyClWiseTerminal.Name = "cmnuMCXCurrencyClWiseTerminal"
        Me.cmnuMCXCurrencyClWiseTerminal.Size = New System.Drawing.Size(263, 22)
        Me.cmnuMCXCurrencyClWiseTerminal.Text = "MCX Currency Client Wise Terminal"
        Me.cmnuMCXCurrencyClWiseTerminal.Visible = False
        '
        'cmnuMCXCurrencyClPosnWithBOD
        '
        Me.cmnuMCXCurrencyClPosnWithBOD.Name = "cmnuMCXCurrencyClPosnWithBOD"
        Me.cmnuMCXCurrencyClPosnWithBOD.Size = New System.Drawing.Size(263, 22)
        Me.cmnuMCXCurrencyClPosnWithBOD.Text = "MCX Currency Client Position BOD"
        Me.cmnuMCXCurrencyClPosnWithBOD.Visible = False
        '
        'cmnuMailIt
        '
        Me.cmnuMailIt.Name = "cmnuMailIt"
        Me.cmnuMailIt.ShortcutKeys = CType((System.Windows.Forms.Keys.Control Or System.Windows.Forms.Keys.M), System.Windows.Forms.Keys)
        Me.cmnuMailIt.Size = New System.Drawing.Size(263, 22)
        Me.cmnuMailIt.Text = "Mail It"
        Me.cmnuMailIt.Visible = False
        '
        'cmnuTerminalWiseFNOSummary
        '
        Me.cmnuTerminalWiseFNOSummary.Name = "cmnuTerminalWiseFNOSummary"
        Me.cmnuTerminalWiseFNOSummary.Size = New System.Drawing.Size(263, 22)
        Me.cmnuTerminalWiseFNOSummary.Text = "Terminal Wise FNO Summary"
        Me.cmnuTerminalWiseFNOSummary.Visible = False
        '
        'cmnuFNOCollateral
        '
        Me.cmnuFNOCollateral.Name = "cmnuFNOCollateral"
        Me.cmnuFNOCollateral.Size = New System.Drawing.Size(263, 22)
        Me.cmnuFNOCollateral.Text = "FNO Collateral"
        Me.cmnuFNOCollateral.Visible = False
        '
        'cmnuCashCollateral
        '
        Me.cmnuCashCollateral.Name = "cmnuCashCollateral"
        Me.cmnuCashCollateral.Size = New System.Drawing.Size(263, 22)
        Me.cmnuCashCollateral.Text = "Cash Collateral"
        Me.cmnuCashCollateral.Visible = False
        '
        'cmnuCollateralData
        '
        Me.cmnuCollateralData.Name = "cmnuCollateralData"
        Me.cmnuCollateralData.Size = New System.Drawing.Size(263, 22)
        Me.cmnuCollateralData.Text = "CollateralData"
        Me.cmnuCollateralData.Visible = False
        '
        'cmnuNCDEXClWiseTrades
        '
        Me.cmnuNCDEXClWiseTrades.Name = "cmnuNCDEXClWiseTrades"
        Me.cmnuNCDEXClWiseTrades.Size = New System.Drawing.Size(263, 22)
        Me.cmnuNCDEXClWiseTrades.Text = "Client Wise NCDEX Trades"
        Me.cmnuNCDEXClWiseTrades.Visible = False
        '
        'cmnuNCDEXClWiseTerminal
        '
        Me.cmnuNCDEXClWiseTerminal.Name = "cmnuNCDEXClWiseTerminal"
        Me.cmnuNCDEXClWiseTerminal.Size = New System.Drawing.Size(263, 22)
        Me.cmnuNCDEXClWiseTerminal.Text = "Client Wise NCDEX Terminal"
        Me.cmnuNCDEXClWiseTerminal.Visible = False
        '
        'cmnuNCDEXClPosnBOD
        '
        Me.cmnuNCDEXClPosnBOD.Name = "cmnuNCDEXClPosnBOD"
        Me.cmnuNCDEXClPosnBOD.Size = New System.Drawing.Size(263, 22)
        Me.cmnuNCDEXClPosnBOD.Text = "NCDEX Client BOD Position"
        Me.cmnuNCDEXClPosnBOD.Visible = False
        '
        'cmnuMCXClWiseTrades
        '
        Me.cmnuMCXClWiseTrades.Name = "cmnuMCXClWiseTrades"
        Me.cmnuMCXClWiseTrades.Size = New System.Drawing.Size(263, 22)
        Me.cmnuMCXClWiseTrades.Text = "Client Wise MCX Trades"
        Me.cmnuMCXClWiseTrades.Visible = False
        '
        'cmnuMCXClWiseTerminal
        '
        Me.cmnuMCXClWiseTerminal.Name = "cmnuMCXClWiseTerminal"
        Me.cmnuMCXClWiseTerminal.Size = New System.Drawing.Size(263, 22)
        Me.cmnuMCXClWiseTerminal.Text = "Client Wise MCX Terminal"
        Me.cmnuMCXClWiseTerminal.Visible = False
        '
        'cmnuSPOTClPosnwithBOD
        '
        Me.cmnuSPOTClPosnwithBOD.Name = "cmnuSPOTClPosnwithBOD"
        Me.cmnuSPOTClPosnwithBOD.Size = New System.Drawing.Size(263, 22)
        Me.cmnuSPOTClPosnwithBOD.Text = "SPOT-Client Position With BOD"
        Me.cmnuSPOTClPosnwithBOD.Visible = False
        '
        'cmnuMCXClPosnBOD
        '
        Me.cmnuMCXClPosnBOD.Name = "cmnuMCXClPosnBOD"
        Me.cmnuMCXClPosnBOD.Size = New System.Drawing.Size(263, 22)
        Me.cmnuMCXClPosnBOD.Text = "MCX Commodity Client BOD Position"
        Me.cmnuMCXClPosnBOD.Visible = False
        '
        'cmnuCUclWiseNSECurrTrades
        '
        Me.cmnuCUclWiseNSECurrTrades.Name = "cmnuCUclWiseNSECurrTrades"
        Me.cmnuCUclWiseNSECurrTrades.Size = New System.Drawing.Size(263, 22)
        Me.cmnuCUclWiseNSECurrTrades.Text = "Client Wise NSE Currency Trades"
        Me.cmnuCUclWiseNSECurrTrades.Visible = False
        '
        'cmnuCUclWiseNSECurrTerminal
        '
        Me.cmnuCUclWiseNSECurrTerminal.Name = "cmnuCUclWiseNSECurrTerminal"
        Me.cmnuCUclWiseNSECurrTerminal.Size = New System.Drawing.Size(263, 22)
        Me.cmnuCUclWiseNSECurrTerminal.Text = "Client Wise NSE Currency Terminal"
        Me.cmnuCUclWiseNSECurrTerminal.Visible = False
        '
        'cmnuNCMEClientPositionWithBOD
        '
        Me.cmnuNCMEClientPositionWithBOD.Name = "cmnuNCMEClientPositionWithBOD"
        Me.cmnuNCMEClientPositionWithBOD.Size = New System.Drawing.Size(263, 22)
        Me.cmnuNCMEClientPositionWithBOD.Text = "NCME Client Position With BOD"
        Me.cmnuNCMEClientPositionWithBOD.Visible = False
        '
        'cmnuCurrClBODPosition
        '
        Me.cmnuCurrClBODPosition.Name = "cmnuCurrClBODPosition"
        Me.cmnuCurrClBODPosition.Size = New System.Drawing.Size(263, 22)
        Me.cmnuCurrClBODPosition.Text = "NSE Currency Client BOD Position"
        Me.cmnuCurrClBODPosition.Visible = False
        '
        'cmnuCurrClBODPositionforall
        '
        Me.cmnuCurrClBODPositionforall.Name = "cmnuCurrClBODPositionforall"
        Me.cmnuCurrClBODPositionforall.Size = New System.Drawing.Size(263, 22)
        Me.cmnuCurrClBODPositionforall.Text = "Client BOD Position With Bod For All"
        Me.cmnuCurrClBODPositionforall.Visible = False
        '
        'cmnuClientposnDGCX
        '
        Me.cmnuClientposnDGCX.Name = "cmnuClientposnDGCX"
        Me.cmnuClientposnDGCX.Size = New System.Drawing.Size(263, 22)
        Me.cmnuClientposnDGCX.Text = "Client Position DGCX"
        Me.cmnuClientposnDGCX.Visible = False
        '
        'cmnuCashCollateralDetail
        '
        Me.cmnuCashCollateralDetail.Name = "cmnuCashCollateralDetail"
        Me.cmnuCashCollateralDetail.Size = New System.Drawing.Size(263, 22)
        Me.cmnuCashCollateralDetail.Text = "Cash Collateral Detail"
        Me.cmnuCashCollateralDetail.Visible = False
        '
        'cmnuScripWiseFNOQty
        '
        Me.cmnuScripWiseFNOQty.Name = "cmnuScripWiseFNOQty"
        Me.cmnuScripWiseFNOQty.Size = New System.Drawing.Size(263, 22)
        Me.cmnuScripWiseFNOQty.Text = "Scrip Wise NSE FNO Qty"
        Me.cmnuScripWiseFNOQty.Visible = False
        '
        'cmnuCurrCombinePosition
        '
        Me.cmnuCurrCombinePosition.Name = "cmnuCurrCombinePosition"
        Me.cmnuCurrCombinePosition.Size = New System.Drawing.Size(263, 22)
        Me.cmnuCurrCombinePosition.Text = "Combined Currency Position"
        Me.cmnuCurrCombinePosition.Visible = False
        '
        'cmnuScripWiseNCashQty
        '
        Me.cmnuScripWiseNCashQty.Name = "cmnuScripWiseNCashQty"
        Me.cmnuScripWiseNCashQty.Size = New System.Drawing.Size(263, 22)
        Me.cmnuScripWiseNCashQty.Text = "Scrip Wise NSE Cash Qty "
        Me.cmnuScripWiseNCashQty.Visible = False
        '
        'cmnuScripWiseBCashQty
        '
        Me.cmnuScripWiseBCashQty.Name = "cmnuScripWiseBCashQty"
        Me.cmnuScripWiseBCashQty.Size = New System.Drawing.Size(263, 22)
        Me.cmnuScripWiseBCashQty.Text = "Scrip Wise BSE Cash Qty"
        Me.cmnuScripWiseBCashQty.Visible = False
        '
        'cmnuBranchPosn
        '
        Me.cmnuBranchPosn.Name = "cmnuBranchPosn"
        Me.cmnuBranchPosn.Size = New System.Drawing.Size(263, 22)
        Me.cmnuBranchPosn.Text = "Branch Position"
        Me.cmnuBranchPosn.Visible = False
        '
        'cmnuScripWiseTO
        '
        Me.cmnuScripWiseTO.Name = "cmnuScripWiseTO"
        Me.cmnuScripWiseTO.Size = New System.Drawing.Size(263, 22)
        Me.cmnuScripWiseTO.Text = "Scrip Wise Turn-Over"
        Me.cmnuScripWiseTO.Visible = False
        '
        'cmnuOptionPremium
        '
        Me.cmnuOptionPremium.Name = "cmnuOptionPremium"
        Me.cmnuOptionPremium.Size = New System.Drawing.Size(263, 22)
        Me.cmnuOptionPremium.Text = "Option Premium"
        Me.cmnuOptionPremium.Visible = False
        '
        'cmnuAddShortcut
        '
        Me.cmnuAddShortcut.Name = "cmnuAddShortcut"
        Me.cmnuAddShortcut.Size = New System.Drawing.Size(263, 22)
        Me.cmnuAddShortcut.Text = "ShortCut Key"
        Me.cmnuAddShortcut.Visible = False
        '
        'cmnuSPOTClwiseTrades
        '
        Me.cmnuSPOTClwiseTrades.Name = "cmnuSPOTClwiseTrades"
        Me.cmnuSPOTClwiseTrades.Size = New System.Drawing.Size(263, 22)
        Me.cmnuSPOTClwiseTrades.Text = "SPOT Client Wise Trades"
        Me.cmnuSPOTClwiseTrades.Visible = False
        '
        'StyleController1
        '
        Me.StyleController1.LookAndFeel.SkinName = "Black"
        '
        'cmnuGENERATEFILE
        '
        Me.cmnuGENERATEFILE.Name = "cmnuGENERATEFILE"
        Me.cmnuGENERATEFILE.Size = New System.Drawing.Size(263, 22)
        Me.cmnuGENERATEFILE.Text = "Generate File"
        Me.cmnuGENERATEFILE.Visible = False
        '
        'cmnuSaveOfflineOrder
        '
        Me.cmnuSaveOfflineOrder.Name = "cmnuSaveOfflineOrder"
        Me.cmnuSaveOfflineOrder.Size = New System.Drawing.Size(263, 22)
        Me.cmnuSaveOfflineOrder.Text = "SaveOfflineOrder"
        Me.cmnuSaveOfflineOrder.Visible = False
        '
        'cmnuCommCombScrpiwiseQty
        '
        Me.cmnuCommCombScrpiwiseQty.Name = "cmnuCommCombScrpiwiseQty"
        Me.cmnuCommCombScrpiwiseQty.Size = New System.Drawing.Size(263, 22)
        Me.cmnuCommCombScrpiwiseQty.Text = "Combined Scrip wise Qty"
        Me.cmnuCommCombScrpiwiseQty.Visible = False
        '
        'cmnuCommCLPosnWithBODTM
        '
        Me.cmnuCommCLPosnWithBODTM.Name = "cmnuCommCLPosnWithBODTM"
        Me.cmnuCommCLPosnWithBODTM.Size = New System.Drawing.Size(263, 22)
        Me.cmnuCommCLPosnWithBODTM.Text = "Commodity Client Position With BOD TM"
        Me.cmnuCommCLPosnWithBODTM.Visible = False
        '
        'cmnuCurrCLPosnWithBODTM
        '
        Me.cmnuCurrCLPosnWithBODTM.Name = "cmnuCurrCLPosnWithBODTM"
        Me.cmnuCurrCLPosnWithBODTM.Size = New System.Drawing.Size(263, 22)
        Me.cmnuCurrCLPosnWithBODTM.Text = "Currency Client Position with BOD TM"
        Me.cmnuCurrCLPosnWithBODTM.Visible = False
        '
        'cmnuCLPosnWithBODTM
        '
        Me.cmnuCLPosnWithBODTM.Name = "cmnuCLPosnWithBODTM"
        Me.cmnuCLPosnWithBODTM.Size = New System.Drawing.Size(263, 22)
        Me.cmnuCLPosnWithBODTM.Text = "Client Position with BOD TM"
        Me.cmnuCLPosnWithBODTM.Visible = False
        '
        'cmnuEVNOBEXCurrencyCombined
        '
        Me.cmnuEVNOBEXCurrencyCombined.Name = "cmnuEVNOBEXCurrencyCombined"
        Me.cmnuEVNOBEXCurrencyCombined.Size = New System.Drawing.Size(263, 22)
        Me.cmnuEVNOBEXCurrencyCombined.Text = "EVNOBEX CurrencyCombined"
        Me.cmnuEVNOBEXCurrencyCombined.Visible = False
        '
        'cmnuEVNOBEXCommodityCombined
        '
        Me.cmnuEVNOBEXCommodityCombined.Name = "cmnuEVNOBEXCommodityCombined"
        Me.cmnuEVNOBEXCommodityCombined.Size = New System.Drawing.Size(263, 22)
        Me.cmnuEVNOBEXCommodityCombined.Text = "EvnoBex Commodity Combined Report"
        Me.cmnuEVNOBEXCommodityCombined.Visible = False
        '
        'cmnuEVNOBEXCombinedReport
        '
        Me.cmnuEVNOBEXCombinedReport.Name = "cmnuEVNOBEXCombinedReport"
        Me.cmnuEVNOBEXCombinedReport.Size = New System.Drawing.Size(263, 22)
        Me.cmnuEVNOBEXCombinedReport.Text = "Combined Report"
        Me.cmnuEVNOBEXCombinedReport.Visible = False
        '
        'cmnuFundUtilization
        '
        Me.cmnuFundUtilization.Name = "cmnuFundUtilization"
        Me.cmnuFundUtilization.Size = New System.Drawing.Size(263, 22)
        Me.cmnuFundUtilization.Text = "Funds PayIn/Out Utilization"
        Me.cmnuFundUtilization.Visible = False
        '
        'cmnuClientRemarks
        '
        Me.cmnuClientRemarks.Name = "cmnuClientRemarks"
        Me.cmnuClientRemarks.Size = New System.Drawing.Size(263, 22)
        Me.cmnuClientRemarks.Text = "Client Remarks"
        Me.cmnuClientRemarks.Visible = False
        '
        'cmnuNSEFNOClwiseTO
        '
        Me.cmnuNSEFNOClwiseTO.Name = "cmnuNSEFNOClwiseTO"
        Me.cmnuNSEFNOClwiseTO.Size = New System.Drawing.Size(263, 22)
        Me.cmnuNSEFNOClwiseTO.Text = "NSE FNO Client wise TO"
        Me.cmnuNSEFNOClwiseTO.Visible = False
        '
        'cmnuCombinedCommClwiseTO
        '
        Me.cmnuCombinedCommClwiseTO.Name = "cmnuCombinedCommClwiseTO"
        Me.cmnuCombinedCommClwiseTO.Size = New System.Drawing.Size(263, 22)
        Me.cmnuCombinedCommClwiseTO.Text = "Combined Commodity Client wise TO"
        Me.cmnuCombinedCommClwiseTO.Visible = False
        '
        'cmnuCombineCurrClwiseTO
        '
        Me.cmnuCombineCurrClwiseTO.Name = "cmnuCombineCurrClwiseTO"
        Me.cmnuCombineCurrClwiseTO.Size = New System.Drawing.Size(263, 22)
        Me.cmnuCombineCurrClwiseTO.Text = "Combine Currency Client wise TO"
        Me.cmnuCombineCurrClwiseTO.Visible = False
        '
        'cmnuNSESXTurnOver
        '
        Me.cmnuNSESXTurnOver.Name = "cmnuNSESXTurnOver"
        Me.cmnuNSESXTurnOver.Size = New System.Drawing.Size(263, 22)
        Me.cmnuNSESXTurnOver.Text = "NSE-SX Turn Over"
        Me.cmnuNSESXTurnOver.Visible = False
        '
        'cmnuNCDEXTurnOver
        '
        Me.cmnuNCDEXTurnOver.Name = "cmnuNCDEXTurnOver"
        Me.cmnuNCDEXTurnOver.Size = New System.Drawing.Size(263, 22)
        Me.cmnuNCDEXTurnOver.Text = "NCDEX Turn Over"
        Me.cmnuNCDEXTurnOver.Visible = False
        '
        'cmnuNSEFNOTurnOver
        '
        Me.cmnuNSEFNOTurnOver.Name = "cmnuNSEFNOTurnOver"
        Me.cmnuNSEFNOTurnOver.Size = New System.Drawing.Size(263, 22)
        Me.cmnuNSEFNOTurnOver.Text = "NSE FNO Turn Over"
        Me.cmnuNSEFNOTurnOver.Visible = False
        '
        'cmnuMCXSXTurnover
        '
        Me.cmnuMCXSXTurnover.Name = "cmnuMCXSXTurnover"
        Me.cmnuMCXSXTurnover.Size = New System.Drawing.Size(263, 22)
        Me.cmnuMCXSXTurnover.Text = "MCX-SX Turn Over"
        Me.cmnuMCXSXTurnover.Visible = False
        '
        'cmnuMCXCommTurnOver
        '
        Me.cmnuMCXCommTurnOver.Name = "cmnuMCXCommTurnOver"
        Me.cmnuMCXCommTurnOver.Size = New System.Drawing.Size(263, 22)
        Me.cmnuMCXCommTurnOver.Text = "MCX Commodity Turn Over"
        Me.cmnuMCXCommTurnOver.Visible = False
        '
        'cmnuOverallCashTurnOver
        '
        Me.cmnuOverallCashTurnOver.Name = "cmnuOverallCashTurnOver"
        Me.cmnuOverallCashTurnOver.Size = New System.Drawing.Size(263, 22)
        Me.cmnuOverallCashTurnOver.Text = "Over All Cash Turn Over"
        Me.cmnuOverallCashTurnOver.Visible = False
        '
        'cmnuNSECashTurnOver
        '
        Me.cmnuNSECashTurnOver.Name = "cmnuNSECashTurnOver"
        Me.cmnuNSECashTurnOver.Size = New System.Drawing.Size(263, 22)
        Me.cmnuNSECashTurnOver.Text = "NSE Cash Turn Over"
        Me.cmnuNSECashTurnOver.Visible = False
        '
        'cmnuBSECashTurnOver
        '
        Me.cmnuBSECashTurnOver.Name = "cmnuBSECashTurnOver"
        Me.cmnuBSECashTurnOver.Size = New System.Drawing.Size(263, 22)
        Me.cmnuBSECashTurnOver.Text = "BSE Cash Turn Over"
        Me.cmnuBSECashTurnOver.Visible = False
        '
        'cmnuCashHoldingDetail
        '
        Me.cmnuCashHoldingDetail.Name = "cmnuCashHoldingDetail"
        Me.cmnuCashHoldingDetail.Size = New System.Drawing.Size(263, 22)
        Me.cmnuCashHoldingDetail.Text = "Cash Holding Detail"
        Me.cmnuCashHoldingDetail.Visible = False
        '
        'rbdMember
        '
        Me.rbdMember.Name = "rbdMember"
        Me.rbdMember.Size = New System.Drawing.Size(263, 22)
        Me.rbdMember.Text = "Member"
        Me.rbdMember.Visible = False
        '
        'rbdClient
        '
        Me.rbdClient.Name = "rbdClient"
        Me.rbdClient.Size = New System.Drawing.Size(263, 22)
        Me.rbdClient.Text = "Client"
        Me.rbdClient.Visible = False
        '
        'cmnuCombinedClientPosition
        '
        Me.cmnuCombinedClientPosition.Name = "cmnuCombinedClientPosition"
        Me.cmnuCombinedClientPosition.Size = New System.Drawing.Size(263, 22)
        Me.cmnuCombinedClientPosition.Text = "Combined Commodity Position"
        Me.cmnuCombinedClientPosition.Visible = False
        '
        'cmnuDealerWiseClientIntradayCombined
        '
        Me.cmnuDealerWiseClientIntradayCombined.Name = "cmnuDealerWiseClientIntradayCombined"
        Me.cmnuDealerWiseClientIntradayCombined.Size = New System.Drawing.Size(263, 22)
        Me.cmnuDealerWiseClientIntradayCombined.Text = "Dealer Wise Client Intraday Combined"
        Me.cmnuDealerWiseClientIntradayCombined.Visible = False
        '
        'cmnuDealerWiseClientIntradayFNO
        '
        Me.cmnuDealerWiseClientIntradayFNO.Name = "cmnuDealerWiseClientIntradayFNO"
        Me.cmnuDealerWiseClientIntradayFNO.Size = New System.Drawing.Size(263, 22)
        Me.cmnuDealerWiseClientIntradayFNO.Text = "Dealer Wise Client Intraday FNO"
        Me.cmnuDealerWiseClientIntradayFNO.Visible = False
        '
        'cmnuDealerWiseClientIntradayCash
        '
        Me.cmnuDealerWiseClientIntradayCash.Name = "cmnuDealerWiseClientIntradayCash"
        Me.cmnuDealerWiseClientIntradayCash.Size = New System.Drawing.Size(263, 22)
        Me.cmnuDealerWiseClientIntradayCash.Text = "Dealer Wise Client Intraday Cash"
        Me.cmnuDealerWiseClientIntradayCash.Visible = False
        '
        'cmnuClWiseNSEFNOTrades
        '
        Me.cmnuClWiseNSEFNOTrades.Name = "cmnuClWiseNSEFNOTrades"
        Me.cmnuClWiseNSEFNOTrades.Size = New System.Drawing.Size(263, 22)
        Me.cmnuClWiseNSEFNOTrades.Text = "NSE FNO trades"
        Me.cmnuClWiseNSEFNOTrades.Visible = False
        '
        'cmnuArbitRageReport5
        '
        Me.cmnuArbitRageReport5.Name = "cmnuArbitRageReport5"
        Me.cmnuArbitRageReport5.Size = New System.Drawing.Size(263, 22)
        Me.cmnuArbitRageReport5.Text = "ArbitRageReport5"
        Me.cmnuArbitRageReport5.Visible = False
        '
        'cmnuClWiseNSECashTrades
        '
        Me.cmnuClWiseNSECashTrades.Name = "cmnuClWiseNSECashTrades"
        Me.cmnuClWiseNSECashTrades.Size = New System.Drawing.Size(263, 22)
        Me.cmnuClWiseNSECashTrades.Text = "NSE Cash Trades"
        Me.cmnuClWiseNSECashTrades.Visible = False
        '
        'pictureBoxRefresh
        '
        Me.pictureBoxRefresh.Anchor = CType((System.Windows.Forms.AnchorStyles.Top Or System.Windows.Forms.AnchorStyles.Right), System.Windows.Forms.AnchorStyles)
        Me.pictureBoxRefresh.Image = My.Resources.Resources.RedCircleWhite
        Me.pictureBoxRefresh.Location = New System.Drawing.Point(974, 13)
        Me.pictureBoxRefresh.Name = "pictureBoxRefresh"
        Me.pictureBoxRefresh.Size = New System.Drawing.Size(29, 25)
        Me.pictureBoxRefresh.TabIndex = 72
        Me.pictureBoxRefresh.TabStop = False
        Me.pictureBoxRefresh.Visible = False
        '
        'PictureBoxGRefresh
        '
        Me.PictureBoxGRefresh.Anchor = CType((System.Windows.Forms.AnchorStyles.Top Or System.Windows.Forms.AnchorStyles.Right), System.Windows.Forms.AnchorStyles)
        Me.PictureBoxGRefresh.Image = My.Resources.Resources.GreenCircleWhite
        Me.PictureBoxGRefresh.Location = New System.Drawing.Point(974, 14)
        Me.PictureBoxGRefresh.Name = "PictureBoxGRefresh"
        Me.PictureBoxGRefresh.Size = New System.Drawing.Size(28, 24)
        Me.PictureBoxGRefresh.SizeMode = System.Windows.Forms.PictureBoxSizeMode.CenterImage
        Me.PictureBoxGRefresh.TabIndex = 71
        Me.PictureBoxGRefresh.TabStop = False
        Me.PictureBoxGRefresh.Visible = False
        '
        'timerlabel
        '
        Me.timerlabel.Appearance.ForeColor = System.Drawing.Color.FromArgb(CType(CType(128, Byte), Integer), CType(CType(128, Byte), Integer), CType(CType(255, Byte), Integer))
        Me.timerlabel.Location = New System.Drawing.Point(517, 25)
        Me.timerlabel.Name = "timerlabel"
        Me.timerlabel.Size = New System.Drawing.Size(0, 13)
        Me.timerlabel.TabIndex = 68
        Me.timerlabel.Visible = False
        '
        'cmbonoff
        '
        Me.cmbonoff.BackColor = System.Drawing.Color.White
        Me.cmbonoff.DropDownStyle = System.Windows.Forms.ComboBoxStyle.DropDownList
        Me.cmbonoff.FormattingEnabled = True
        Me.cmbonoff.Items.AddRange(New Object() {"Online", "Offline", "Both"})
        Me.cmbonoff.Location = New System.Drawing.Point(400, 21)
        Me.cmbonoff.Name = "cmbonoff"
        Me.cmbonoff.Size = New System.Drawing.Size(99, 21)
        Me.cmbonoff.TabIndex = 67
        Me.cmbonoff.Tag = ""
        Me.cmbonoff.Visible = False
        '
        'TextBox2
        '
        Me.TextBox2.Location = New System.Drawing.Point(296, 20)
        Me.TextBox2.Name = "TextBox2"
        Me.TextBox2.Size = New System.Drawing.Size(69, 21)
        Me.TextBox2.TabIndex = 66
        Me.TextBox2.Visible = False
        '
        'lblTemp
        '
        Me.lblTemp.AutoSize = True
        Me.lblTemp.Location = New System.Drawing.Point(252, 25)
        Me.lblTemp.Name = "lblTemp"
        Me.lblTemp.Size = New System.Drawing.Size(38, 13)
        Me.lblTemp.TabIndex = 5
        Me.lblTemp.Text = "Label1"
        Me.lblTemp.Visible = False
        '
        'TextBox1
        '
        Me.TextBox1.Location = New System.Drawing.Point(153, 20)
        Me.TextBox1.Name = "TextBox1"
        Me.TextBox1.Size = New System.Drawing.Size(80, 21)
        Me.TextBox1.TabIndex = 3
        Me.TextBox1.Visible = False
        '
        'GridView1
        '
        StyleFormatCondition1.Appearance.BackColor = System.Drawing.Color.Silver
        StyleFormatCondition1.Appearance.BorderColor = System.Drawing.Color.FromArgb(CType(CType(224, Byte), Integer), CType(CType(224, Byte), Integer), CType(CType(224, Byte), Integer))
        StyleFormatCondition1.Appearance.ForeColor = System.Drawing.Color.Black
        StyleFormatCondition1.Appearance.Options.UseBackColor = True
        StyleFormatCondition1.Appearance.Options.UseBorderColor = True
        StyleFormatCondition1.Appearance.Options.UseForeColor = True
        Me.GridView1.FormatConditions.AddRange(New DevExpress.XtraGrid.StyleFormatCondition() {StyleFormatCondition1})
        Me.GridView1.GridControl = Me.GridControl1
        Me.GridView1.GroupFooterShowMode = DevExpress.XtraGrid.Views.Grid.GroupFooterShowMode.VisibleAlways
        Me.GridView1.HorzScrollVisibility = DevExpress.XtraGrid.Views.Base.ScrollVisibility.Always
        Me.GridView1.Name = "GridView1"
        Me.GridView1.OptionsNavigation.AutoMoveRowFocus = False
        Me.GridView1.OptionsPrint.UsePrintStyles = True
        Me.GridView1.OptionsView.ColumnAutoWidth = False
        Me.GridView1.OptionsView.RowAutoHeight = True
        Me.GridView1.OptionsView.ShowAutoFilterRow = True
        Me.GridView1.OptionsView.ShowFooter = True
        Me.GridView1.OptionsView.ShowGroupPanel = False
        Me.GridView1.OptionsView.ShowIndicator = False
        Me.GridView1.PaintStyleName = "Office2003"
        Me.GridView1.ShowButtonMode = DevExpress.XtraGrid.Views.Base.ShowButtonModeEnum.ShowOnlyInEditor
        Me.GridView1.VertScrollVisibility = DevExpress.XtraGrid.Views.Base.ScrollVisibility.Always
        '
        'GridControl1
        '
        Me.GridControl1.Anchor = CType((((System.Windows.Forms.AnchorStyles.Top Or System.Windows.Forms.AnchorStyles.Bottom) _
                    Or System.Windows.Forms.AnchorStyles.Left) _
                    Or System.Windows.Forms.AnchorStyles.Right), System.Windows.Forms.AnchorStyles)
        Me.GridControl1.Location = New System.Drawing.Point(92, 48)
        Me.GridControl1.MainView = Me.GridView1
        Me.GridControl1.Name = "GridControl1"
        Me.GridControl1.Size = New System.Drawing.Size(912, 236)
        Me.GridControl1.TabIndex = 73
        Me.GridControl1.ViewCollection.AddRange(New DevExpress.XtraGrid.Views.Base.BaseView() {Me.GridView1})
        '
        'rbM2M
        '
        Me.rbM2M.AutoSize = True
        Me.rbM2M.Font = New System.Drawing.Font("Microsoft Sans Serif", 8.25!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.rbM2M.Location = New System.Drawing.Point(173, 11)
        Me.rbM2M.Name = "rbM2M"
        Me.rbM2M.Size = New System.Drawing.Size(52, 17)
        Me.rbM2M.TabIndex = 99
        Me.rbM2M.TabStop = True
        Me.rbM2M.Text = "M2M"
        Me.rbM2M.UseVisualStyleBackColor = True
        Me.rbM2M.Visible = False
        '
        'rbScrip
        '
        Me.rbScrip.AutoSize = True
        Me.rbScrip.Font = New System.Drawing.Font("Microsoft Sans Serif", 8.25!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.rbScrip.Location = New System.Drawing.Point(11, 10)
        Me.rbScrip.Name = "rbScrip"
        Me.rbScrip.Size = New System.Drawing.Size(54, 17)
        Me.rbScrip.TabIndex = 95
        Me.rbScrip.TabStop = True
        Me.rbScrip.Text = "Scrip"
        Me.rbScrip.UseVisualStyleBackColor = True
        Me.rbScrip.Visible = False
        '
        'rbLedger
        '
        Me.rbLedger.AutoSize = True
        Me.rbLedger.Font = New System.Drawing.Font("Microsoft Sans Serif", 8.25!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.rbLedger.Location = New System.Drawing.Point(84, 10)
        Me.rbLedger.Name = "rbLedger"
        Me.rbLedger.Size = New System.Drawing.Size(64, 17)
        Me.rbLedger.TabIndex = 96
        Me.rbLedger.TabStop = True
        Me.rbLedger.Text = "Ledger"
        Me.rbLedger.UseVisualStyleBackColor = True
        Me.rbLedger.Visible = False
        '
        'GroupBox1
        '
        Me.GroupBox1.Controls.Add(Me.rbM2M)
        Me.GroupBox1.Controls.Add(Me.rbScrip)
        Me.GroupBox1.Controls.Add(Me.rbLedger)
        Me.GroupBox1.Location = New System.Drawing.Point(107, 10)
        Me.GroupBox1.Name = "GroupBox1"
        Me.GroupBox1.Size = New System.Drawing.Size(156, 32)
        Me.GroupBox1.TabIndex = 99
        Me.GroupBox1.TabStop = False
        Me.GroupBox1.Visible = False
        '
        'chkShowAll
        '
        Me.chkShowAll.AutoSize = True
        Me.chkShowAll.Location = New System.Drawing.Point(594, 22)
        Me.chkShowAll.Name = "chkShowAll"
        Me.chkShowAll.Size = New System.Drawing.Size(66, 17)
        Me.chkShowAll.TabIndex = 4
        Me.chkShowAll.Text = "Show All"
        Me.chkShowAll.UseVisualStyleBackColor = True
        Me.chkShowAll.Visible = False
        '
        'lblCLCD
        '
        Me.lblCLCD.AutoSize = True
        Me.lblCLCD.Font = New System.Drawing.Font("Microsoft Sans Serif", 8.25!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.lblCLCD.Location = New System.Drawing.Point(9, 14)
        Me.lblCLCD.Name = "lblCLCD"
        Me.lblCLCD.Size = New System.Drawing.Size(68, 13)
        Me.lblCLCD.TabIndex = 99
        Me.lblCLCD.Text = "ClientCode"
        '
        'btnGetData
        '
        Me.btnGetData.Font = New System.Drawing.Font("Tahoma", 8.25!, System.Drawing.FontStyle.Bold)
        Me.btnGetData.Location = New System.Drawing.Point(894, 18)
        Me.btnGetData.Name = "btnGetData"
        Me.btnGetData.Size = New System.Drawing.Size(75, 23)
        Me.btnGetData.TabIndex = 102
        Me.btnGetData.Text = "GetData"
        Me.btnGetData.UseVisualStyleBackColor = True
        Me.btnGetData.Visible = False
        '
        'xtbClientCd
        '
        Me.xtbClientCd.Location = New System.Drawing.Point(92, 9)
        Me.xtbClientCd.MaxLength = 10
        Me.xtbClientCd.Name = "xtbClientCd"
        Me.xtbClientCd.Size = New System.Drawing.Size(85, 21)
        Me.xtbClientCd.TabIndex = 94
        '
        'xtbDebit
        '
        Me.xtbDebit.Location = New System.Drawing.Point(550, 20)
        Me.xtbDebit.MaxLength = 10
        Me.xtbDebit.Name = "xtbDebit"
        Me.xtbDebit.Size = New System.Drawing.Size(81, 21)
        Me.xtbDebit.TabIndex = 109
        Me.xtbDebit.Visible = False
        '
        'lblRange
        '
        Me.lblRange.AutoSize = True
        Me.lblRange.Font = New System.Drawing.Font("Tahoma", 8.25!, System.Drawing.FontStyle.Bold)
        Me.lblRange.Location = New System.Drawing.Point(522, 24)
        Me.lblRange.Name = "lblRange"
        Me.lblRange.Size = New System.Drawing.Size(25, 13)
        Me.lblRange.TabIndex = 108
        Me.lblRange.Text = "<="
        Me.lblRange.Visible = False
        '
        'lblDebit
        '
        Me.lblDebit.AutoSize = True
        Me.lblDebit.Font = New System.Drawing.Font("Tahoma", 8.25!, System.Drawing.FontStyle.Bold)
        Me.lblDebit.Location = New System.Drawing.Point(486, 24)
        Me.lblDebit.Name = "lblDebit"
        Me.lblDebit.Size = New System.Drawing.Size(37, 13)
        Me.lblDebit.TabIndex = 107
        Me.lblDebit.Text = "Debit"
        Me.lblDebit.Visible = False
        '
        'cmbDate2
        '
        Me.cmbDate2.FormattingEnabled = True
        Me.cmbDate2.Location = New System.Drawing.Point(767, 19)
        Me.cmbDate2.Name = "cmbDate2"
        Me.cmbDate2.Size = New System.Drawing.Size(121, 21)
        Me.cmbDate2.TabIndex = 106
        Me.cmbDate2.Visible = False
        '
        'cmbDate1
        '
        Me.cmbDate1.FormattingEnabled = True
        Me.cmbDate1.Location = New System.Drawing.Point(640, 19)
        Me.cmbDate1.Name = "cmbDate1"
        Me.cmbDate1.Size = New System.Drawing.Size(121, 21)
        Me.cmbDate1.TabIndex = 105
        Me.cmbDate1.Visible = False
        '
        'chkScripwise
        '
        Me.chkScripwise.AutoSize = True
        Me.chkScripwise.Location = New System.Drawing.Point(400, 20)
        Me.chkScripwise.Name = "chkScripwise"
        Me.chkScripwise.Size = New System.Drawing.Size(72, 17)
        Me.chkScripwise.TabIndex = 104
        Me.chkScripwise.Text = "ScripWise"
        Me.chkScripwise.UseVisualStyleBackColor = True
        Me.chkScripwise.Visible = False
        '
        'chkClientWise
        '
        Me.chkClientWise.AutoSize = True
        Me.chkClientWise.Location = New System.Drawing.Point(309, 21)
        Me.chkClientWise.Name = "chkClientWise"
        Me.chkClientWise.Size = New System.Drawing.Size(76, 17)
        Me.chkClientWise.TabIndex = 103
        Me.chkClientWise.Text = "ClientWise"
        Me.chkClientWise.UseVisualStyleBackColor = True
        Me.chkClientWise.Visible = False
        '
        'xtbPerc
        '
        Me.xtbPerc.Location = New System.Drawing.Point(107, 12)
        Me.xtbPerc.Name = "xtbPerc"
        Me.xtbPerc.RightToLeft = System.Windows.Forms.RightToLeft.Yes
        Me.xtbPerc.Size = New System.Drawing.Size(57, 20)
        Me.xtbPerc.TabIndex = 3
        '
        'cmbGroup2
        '
        Me.cmbGroup2.Location = New System.Drawing.Point(172, 12)
        Me.cmbGroup2.Name = "cmbGroup2"
        Me.cmbGroup2.Properties.Buttons.AddRange(New DevExpress.XtraEditors.Controls.EditorButton() {New DevExpress.XtraEditors.Controls.EditorButton(DevExpress.XtraEditors.Controls.ButtonPredefines.Combo)})
        Me.cmbGroup2.Size = New System.Drawing.Size(76, 20)
        Me.cmbGroup2.TabIndex = 2
        '
        'cmbGroup1
        '
        Me.cmbGroup1.Location = New System.Drawing.Point(6, 12)
        Me.cmbGroup1.Name = "cmbGroup1"
        Me.cmbGroup1.Properties.Buttons.AddRange(New DevExpress.XtraEditors.Controls.EditorButton() {New DevExpress.XtraEditors.Controls.EditorButton(DevExpress.XtraEditors.Controls.ButtonPredefines.Combo)})
        Me.cmbGroup1.Size = New System.Drawing.Size(93, 20)
        Me.cmbGroup1.TabIndex = 1
        '
        'GroupBox3
        '
        Me.GroupBox3.Controls.Add(Me.xtbPerc)
        Me.GroupBox3.Controls.Add(Me.cmbGroup2)
        Me.GroupBox3.Controls.Add(Me.cmbGroup1)
        Me.GroupBox3.Location = New System.Drawing.Point(101, 4)
        Me.GroupBox3.Name = "GroupBox3"
        Me.GroupBox3.Size = New System.Drawing.Size(255, 38)
        Me.GroupBox3.TabIndex = 100
        Me.GroupBox3.TabStop = False
        Me.GroupBox3.Visible = False
        '
        'spltrCombinedClPosn
        '
        Me.spltrCombinedClPosn.Anchor = CType((((System.Windows.Forms.AnchorStyles.Top Or System.Windows.Forms.AnchorStyles.Bottom) _
                    Or System.Windows.Forms.AnchorStyles.Left) _
                    Or System.Windows.Forms.AnchorStyles.Right), System.Windows.Forms.AnchorStyles)
        Me.spltrCombinedClPosn.Location = New System.Drawing.Point(-92, -11)
        Me.spltrCombinedClPosn.MinimumSize = New System.Drawing.Size(960, 160)
        Me.spltrCombinedClPosn.Name = "spltrCombinedClPosn"
        Me.spltrCombinedClPosn.Orientation = System.Windows.Forms.Orientation.Horizontal
        '
        'spltrCombinedClPosn.Panel1
        '
        Me.spltrCombinedClPosn.Panel1.Controls.Add(Me.lbl7)
        Me.spltrCombinedClPosn.Panel1.Controls.Add(Me.Label1)
        Me.spltrCombinedClPosn.Panel1.Controls.Add(Me.Lbl6)
        Me.spltrCombinedClPosn.Panel1.Controls.Add(Me.Txb3)
        Me.spltrCombinedClPosn.Panel1.Controls.Add(Me.Lbl4)
        Me.spltrCombinedClPosn.Panel1.Controls.Add(Me.Txt2)
        Me.spltrCombinedClPosn.Panel1.Controls.Add(Me.Lbl3)
        Me.spltrCombinedClPosn.Panel1.Controls.Add(Me.Txt1)
        Me.spltrCombinedClPosn.Panel1.Controls.Add(Me.Lbl2)
        Me.spltrCombinedClPosn.Panel1.Controls.Add(Me.Lbl1)
        Me.spltrCombinedClPosn.Panel1.Controls.Add(Me.GroupBox3)
        Me.spltrCombinedClPosn.Panel1.Controls.Add(Me.xtbDebit)
        Me.spltrCombinedClPosn.Panel1.Controls.Add(Me.lblRange)
        Me.spltrCombinedClPosn.Panel1.Controls.Add(Me.lblDebit)
        Me.spltrCombinedClPosn.Panel1.Controls.Add(Me.cmbDate2)
        Me.spltrCombinedClPosn.Panel1.Controls.Add(Me.cmbDate1)
        Me.spltrCombinedClPosn.Panel1.Controls.Add(Me.chkScripwise)
        Me.spltrCombinedClPosn.Panel1.Controls.Add(Me.chkClientWise)
        Me.spltrCombinedClPosn.Panel1.Controls.Add(Me.btnGetData)
        Me.spltrCombinedClPosn.Panel1.Controls.Add(Me.GroupBox2)
        Me.spltrCombinedClPosn.Panel1.Controls.Add(Me.GroupBox1)
        Me.spltrCombinedClPosn.Panel1.Controls.Add(Me.GridControl1)
        Me.spltrCombinedClPosn.Panel1.Controls.Add(Me.pictureBoxRefresh)
        Me.spltrCombinedClPosn.Panel1.Controls.Add(Me.PictureBoxGRefresh)
        Me.spltrCombinedClPosn.Panel1.Controls.Add(Me.timerlabel)
        Me.spltrCombinedClPosn.Panel1.Controls.Add(Me.cmbonoff)
        Me.spltrCombinedClPosn.Panel1.Controls.Add(Me.TextBox2)
        Me.spltrCombinedClPosn.Panel1.Controls.Add(Me.lblTemp)
        Me.spltrCombinedClPosn.Panel1.Controls.Add(Me.chkShowAll)
        Me.spltrCombinedClPosn.Panel1.Controls.Add(Me.TextBox1)
        Me.spltrCombinedClPosn.Panel1.Controls.Add(Me.LabelControl1)
        Me.spltrCombinedClPosn.Panel1.Controls.Add(Me.ADD)
        '
        'spltrCombinedClPosn.Panel2
        '
        Me.spltrCombinedClPosn.Panel2.Controls.Add(Me.GridControl2)
        Me.spltrCombinedClPosn.Size = New System.Drawing.Size(1096, 573)
        Me.spltrCombinedClPosn.SplitterDistance = 280
        Me.spltrCombinedClPosn.TabIndex = 6
        '
        'lbl7
        '
        Me.lbl7.AutoSize = True
        Me.lbl7.Font = New System.Drawing.Font("Tahoma", 8.25!, System.Drawing.FontStyle.Bold)
        Me.lbl7.Location = New System.Drawing.Point(870, 24)
        Me.lbl7.Name = "lbl7"
        Me.lbl7.Size = New System.Drawing.Size(0, 13)
        Me.lbl7.TabIndex = 119
        Me.lbl7.TextAlign = System.Drawing.ContentAlignment.TopCenter
        Me.lbl7.Visible = False
        '
        'Label1
        '
        Me.Label1.AutoSize = True
        Me.Label1.Font = New System.Drawing.Font("Tahoma", 8.25!, System.Drawing.FontStyle.Bold)
        Me.Label1.Location = New System.Drawing.Point(548, 134)
        Me.Label1.Name = "Label1"
        Me.Label1.Size = New System.Drawing.Size(0, 13)
        Me.Label1.TabIndex = 118
        Me.Label1.TextAlign = System.Drawing.ContentAlignment.TopCenter
        Me.Label1.Visible = False
        '
        'Lbl6
        '
        Me.Lbl6.AutoSize = True
        Me.Lbl6.Font = New System.Drawing.Font("Tahoma", 8.25!, System.Drawing.FontStyle.Bold)
        Me.Lbl6.Location = New System.Drawing.Point(906, 28)
        Me.Lbl6.Name = "Lbl6"
        Me.Lbl6.Size = New System.Drawing.Size(0, 13)
        Me.Lbl6.TabIndex = 117
        Me.Lbl6.Visible = False
        '
        'Txb3
        '
        Me.Txb3.Location = New System.Drawing.Point(912, 20)
        Me.Txb3.Name = "Txb3"
        Me.Txb3.Size = New System.Drawing.Size(20, 21)
        Me.Txb3.TabIndex = 116
        Me.Txb3.Visible = False
        '
        'Lbl4
        '
        Me.Lbl4.AutoSize = True
        Me.Lbl4.Font = New System.Drawing.Font("Tahoma", 8.25!, System.Drawing.FontStyle.Bold)
        Me.Lbl4.Location = New System.Drawing.Point(819, 26)
        Me.Lbl4.Name = "Lbl4"
        Me.Lbl4.Size = New System.Drawing.Size(0, 13)
        Me.Lbl4.TabIndex = 115
        Me.Lbl4.TextAlign = System.Drawing.ContentAlignment.TopCenter
        Me.Lbl4.Visible = False
        '
        'Txt2
        '
        Me.Txt2.Location = New System.Drawing.Point(786, 19)
        Me.Txt2.Name = "Txt2"
        Me.Txt2.Size = New System.Drawing.Size(18, 21)
        Me.Txt2.TabIndex = 114
        Me.Txt2.Visible = False
        '
        'Lbl3
        '
        Me.Lbl3.AutoSize = True
        Me.Lbl3.Font = New System.Drawing.Font("Tahoma", 8.25!, System.Drawing.FontStyle.Bold)
        Me.Lbl3.Location = New System.Drawing.Point(720, 26)
        Me.Lbl3.Name = "Lbl3"
        Me.Lbl3.Size = New System.Drawing.Size(0, 13)
        Me.Lbl3.TabIndex = 113
        Me.Lbl3.TextAlign = System.Drawing.ContentAlignment.TopCenter
        Me.Lbl3.Visible = False
        '
        'Txt1
        '
        Me.Txt1.Location = New System.Drawing.Point(628, 19)
        Me.Txt1.Name = "Txt1"
        Me.Txt1.Size = New System.Drawing.Size(20, 21)
        Me.Txt1.TabIndex = 112
        Me.Txt1.Visible = False
        '
        'Lbl2
        '
        Me.Lbl2.AutoSize = True
        Me.Lbl2.Font = New System.Drawing.Font("Tahoma", 8.25!, System.Drawing.FontStyle.Bold)
        Me.Lbl2.Location = New System.Drawing.Point(654, 22)
        Me.Lbl2.Name = "Lbl2"
        Me.Lbl2.Size = New System.Drawing.Size(0, 13)
        Me.Lbl2.TabIndex = 111
        Me.Lbl2.TextAlign = System.Drawing.ContentAlignment.TopCenter
        Me.Lbl2.Visible = False
        '
        'Lbl1
        '
        Me.Lbl1.AutoSize = True
        Me.Lbl1.Font = New System.Drawing.Font("Tahoma", 8.25!, System.Drawing.FontStyle.Bold)
        Me.Lbl1.Location = New System.Drawing.Point(591, 23)
        Me.Lbl1.Name = "Lbl1"
        Me.Lbl1.Size = New System.Drawing.Size(0, 13)
        Me.Lbl1.TabIndex = 110
        Me.Lbl1.TextAlign = System.Drawing.ContentAlignment.TopCenter
        Me.Lbl1.Visible = False
        '
        'GroupBox2
        '
        Me.GroupBox2.Controls.Add(Me.lblCLCD)
        Me.GroupBox2.Controls.Add(Me.xtbClientCd)
        Me.GroupBox2.Location = New System.Drawing.Point(279, 10)
        Me.GroupBox2.Name = "GroupBox2"
        Me.GroupBox2.Size = New System.Drawing.Size(188, 32)
        Me.GroupBox2.TabIndex = 101
        Me.GroupBox2.TabStop = False
        Me.GroupBox2.Visible = False
        '
        'LabelControl1
        '
        Me.LabelControl1.Anchor = CType((((System.Windows.Forms.AnchorStyles.Top Or System.Windows.Forms.AnchorStyles.Bottom) _
                    Or System.Windows.Forms.AnchorStyles.Left) _
                    Or System.Windows.Forms.AnchorStyles.Right), System.Windows.Forms.AnchorStyles)
        Me.LabelControl1.Location = New System.Drawing.Point(107, 25)
        Me.LabelControl1.Name = "LabelControl1"
        Me.LabelControl1.Size = New System.Drawing.Size(40, 13)
        Me.LabelControl1.TabIndex = 2
        Me.LabelControl1.Text = "RiskPerc"
        Me.LabelControl1.Visible = False
        '
        'ADD
        '
        Me.ADD.Anchor = CType((System.Windows.Forms.AnchorStyles.Top Or System.Windows.Forms.AnchorStyles.Right), System.Windows.Forms.AnchorStyles)
        Me.ADD.Location = New System.Drawing.Point(893, 18)
        Me.ADD.Name = "ADD"
        Me.ADD.Size = New System.Drawing.Size(75, 23)
        Me.ADD.TabIndex = 1
        Me.ADD.Text = "ADD"
        Me.ADD.Visible = False
        '
        'GridControl2
        '
        Me.GridControl2.Anchor = CType((((System.Windows.Forms.AnchorStyles.Top Or System.Windows.Forms.AnchorStyles.Bottom) _
                    Or System.Windows.Forms.AnchorStyles.Left) _
                    Or System.Windows.Forms.AnchorStyles.Right), System.Windows.Forms.AnchorStyles)
        Me.GridControl2.Location = New System.Drawing.Point(89, 3)
        Me.GridControl2.MainView = Me.GridView2
        Me.GridControl2.Name = "GridControl2"
        Me.GridControl2.Size = New System.Drawing.Size(915, 272)
        Me.GridControl2.TabIndex = 67
        Me.GridControl2.ViewCollection.AddRange(New DevExpress.XtraGrid.Views.Base.BaseView() {Me.GridView2})
        '
        'GridView2
        '
        StyleFormatCondition2.Appearance.ForeColor = System.Drawing.Color.Black
        StyleFormatCondition2.Appearance.Options.UseForeColor = True
        Me.GridView2.FormatConditions.AddRange(New DevExpress.XtraGrid.StyleFormatCondition() {StyleFormatCondition2})
        Me.GridView2.GridControl = Me.GridControl2
        Me.GridView2.GroupFooterShowMode = DevExpress.XtraGrid.Views.Grid.GroupFooterShowMode.VisibleAlways
        Me.GridView2.HorzScrollVisibility = DevExpress.XtraGrid.Views.Base.ScrollVisibility.Always
        Me.GridView2.Name = "GridView2"
        Me.GridView2.OptionsNavigation.AutoMoveRowFocus = False
        Me.GridView2.OptionsPrint.UsePrintStyles = True
        Me.GridView2.OptionsView.ColumnAutoWidth = False
        Me.GridView2.OptionsView.RowAutoHeight = True
        Me.GridView2.OptionsView.ShowAutoFilterRow = True
        Me.GridView2.PaintStyleName = "Office2003"
        Me.GridView2.ShowButtonMode = DevExpress.XtraGrid.Views.Base.ShowButtonModeEnum.ShowOnlyInEditor
        Me.GridView2.VertScrollVisibility = DevExpress.XtraGrid.Views.Base.ScrollVisibility.Always
        '
        'cmnuNFNOTerminalwiseCl
        '
        Me.cmnuNFNOTerminalwiseCl.Name = "cmnuNFNOTerminalwiseCl"
        Me.cmnuNFNOTerminalwiseCl.Size = New System.Drawing.Size(263, 22)
        Me.cmnuNFNOTerminalwiseCl.Text = "Client Wise NSE FNO Terminal"
        Me.cmnuNFNOTerminalwiseCl.Visible = False
        '
        'cmnuNCashTerminalwiseCl
        '
        Me.cmnuNCashTerminalwiseCl.Name = "cmnuNCashTerminalwiseCl"
        Me.cmnuNCashTerminalwiseCl.Size = New System.Drawing.Size(263, 22)
        Me.cmnuNCashTerminalwiseCl.Text = "Client Wise NSE Cash Terminal"
        Me.cmnuNCashTerminalwiseCl.Visible = False
        '
        'cmnuBCashTerminalwiseCl
        '
        Me.cmnuBCashTerminalwiseCl.Name = "cmnuBCashTerminalwiseCl"
        Me.cmnuBCashTerminalwiseCl.Size = New System.Drawing.Size(263, 22)
        Me.cmnuBCashTerminalwiseCl.Text = "Client Wise BSE Cash Terminal"
        Me.cmnuBCashTerminalwiseCl.Visible = False
        '
        'cmnuCLIntraFNOQty
        '
        Me.cmnuCLIntraFNOQty.Name = "cmnuCLIntraFNOQty"
        Me.cmnuCLIntraFNOQty.Size = New System.Drawing.Size(263, 22)
        Me.cmnuCLIntraFNOQty.Text = "Intraday Scrip Wise NSE FNO Qty"
        Me.cmnuCLIntraFNOQty.Visible = False
        '
        'cmnuCLIntraNCashQty
        '
        Me.cmnuCLIntraNCashQty.Name = "cmnuCLIntraNCashQty"
        Me.cmnuCLIntraNCashQty.Size = New System.Drawing.Size(263, 22)
        Me.cmnuCLIntraNCashQty.Text = "Intraday Scrip Wise NSE Cash Qty"
        Me.cmnuCLIntraNCashQty.Visible = False
        '
        'cmnuCLIntraBCashQty
        '
        Me.cmnuCLIntraBCashQty.Name = "cmnuCLIntraBCashQty"
        Me.cmnuCLIntraBCashQty.Size = New System.Drawing.Size(263, 22)
        Me.cmnuCLIntraBCashQty.Text = "Intraday Scrip Wise BSE Cash Qty"
        Me.cmnuCLIntraBCashQty.Visible = False
        '
        'cmnuScripClMargin
        '
        Me.cmnuScripClMargin.Name = "cmnuScripClMargin"
        Me.cmnuScripClMargin.Size = New System.Drawing.Size(263, 22)
        Me.cmnuScripClMargin.Text = "Scrip Wise Client Margin"
        Me.cmnuScripClMargin.Visible = False
        '
        'cmnuFnoM2MDetail
        '
        Me.cmnuFnoM2MDetail.Name = "cmnuFnoM2MDetail"
        Me.cmnuFnoM2MDetail.Size = New System.Drawing.Size(263, 22)
        Me.cmnuFnoM2MDetail.Text = "FNO M2M Summary Detail"
        Me.cmnuFnoM2MDetail.Visible = False
        '
        'cmnuTradeDetails
        '
        Me.cmnuTradeDetails.Name = "cmnuTradeDetails"
        Me.cmnuTradeDetails.Size = New System.Drawing.Size(263, 22)
        Me.cmnuTradeDetails.Text = "Trade Details"
        Me.cmnuTradeDetails.Visible = False
        '
        'cmnuRiskMonitoring
        '
        Me.cmnuRiskMonitoring.Name = "cmnuRiskMonitoring"
        Me.cmnuRiskMonitoring.Size = New System.Drawing.Size(263, 22)
        Me.cmnuRiskMonitoring.Text = "Risk Monitoring"
        Me.cmnuRiskMonitoring.Visible = False
        '
        'cmnuCLPosnIntFNO
        '
        Me.cmnuCLPosnIntFNO.Name = "cmnuCLPosnIntFNO"
        Me.cmnuCLPosnIntFNO.Size = New System.Drawing.Size(263, 22)
        Me.cmnuCLPosnIntFNO.Text = "IntraDay FNO Position"
        Me.cmnuCLPosnIntFNO.Visible = False
        '
        'cmnuCPosnCashSegWise
        '
        Me.cmnuCPosnCashSegWise.Name = "cmnuCPosnCashSegWise"
        Me.cmnuCPosnCashSegWise.Size = New System.Drawing.Size(263, 22)
        Me.cmnuCPosnCashSegWise.Text = "IntraDay Cash Segment Wise Position"
        Me.cmnuCPosnCashSegWise.Visible = False
        '
        'cmnuCLPosnIntCash
        '
        Me.cmnuCLPosnIntCash.Name = "cmnuCLPosnIntCash"
        Me.cmnuCLPosnIntCash.Size = New System.Drawing.Size(263, 22)
        Me.cmnuCLPosnIntCash.Text = "IntraDay Cash Position"
        Me.cmnuCLPosnIntCash.Visible = False
        '
        'cmnuCLIntCombined
        '
        Me.cmnuCLIntCombined.Name = "cmnuCLIntCombined"
        Me.cmnuCLIntCombined.Size = New System.Drawing.Size(263, 22)
        Me.cmnuCLIntCombined.Text = "IntraDay Combined Posn"
        Me.cmnuCLIntCombined.Visible = False
        '
        'cmnuCLPosnFNO
        '
        Me.cmnuCLPosnFNO.Name = "cmnuCLPosnFNO"
        Me.cmnuCLPosnFNO.Size = New System.Drawing.Size(263, 22)
        Me.cmnuCLPosnFNO.Text = "FNO Position"
        Me.cmnuCLPosnFNO.Visible = False
        '
        'cmnuCLPosnCash
        '
        Me.cmnuCLPosnCash.Name = "cmnuCLPosnCash"
        Me.cmnuCLPosnCash.Size = New System.Drawing.Size(263, 22)
        Me.cmnuCLPosnCash.Text = "Cash Position"
        Me.cmnuCLPosnCash.Visible = False
        '
        'cmnuCLPosnWithBOD
        '
        Me.cmnuCLPosnWithBOD.Name = "cmnuCLPosnWithBOD"
        Me.cmnuCLPosnWithBOD.Size = New System.Drawing.Size(263, 22)
        Me.cmnuCLPosnWithBOD.Text = "Position"
        Me.cmnuCLPosnWithBOD.Visible = False
        '
        'cmnuCreateMaalFodoFile
        '
        Me.cmnuCreateMaalFodoFile.Name = "cmnuCreateMaalFodoFile"
        Me.cmnuCreateMaalFodoFile.Size = New System.Drawing.Size(263, 22)
        Me.cmnuCreateMaalFodoFile.Text = "CreatePriviNex"
        Me.cmnuCreateMaalFodoFile.Visible = False
        '
        'tlpSeparator1
        '
        Me.tlpSeparator1.Name = "tlpSeparator1"
        Me.tlpSeparator1.Size = New System.Drawing.Size(260, 6)
        '
        'cmnuAddCol
        '
        Me.cmnuAddCol.Name = "cmnuAddCol"
        Me.cmnuAddCol.Size = New System.Drawing.Size(263, 22)
        Me.cmnuAddCol.Text = "Add Column"
        '
        'cmnuVerticalView
        '
        Me.cmnuVerticalView.Name = "cmnuVerticalView"
        Me.cmnuVerticalView.Size = New System.Drawing.Size(263, 22)
        Me.cmnuVerticalView.Text = "Vertical View"
        Me.cmnuVerticalView.Visible = False
        '
        'mnuSaveCSV
        '
        Me.mnuSaveCSV.Name = "mnuSaveCSV"
        Me.mnuSaveCSV.Size = New System.Drawing.Size(99, 22)
        Me.mnuSaveCSV.Text = "CSV"
        '
        'mnuSaveExcel
        '
        Me.mnuSaveExcel.Name = "mnuSaveExcel"
        Me.mnuSaveExcel.Size = New System.Drawing.Size(99, 22)
        Me.mnuSaveExcel.Text = "Excel"
        '
        'cmnuSaveAs
        '
        Me.cmnuSaveAs.DropDownItems.AddRange(New System.Windows.Forms.ToolStripItem() {Me.mnuSaveExcel, Me.mnuSaveCSV})
        Me.cmnuSaveAs.Name = "cmnuSaveAs"
        Me.cmnuSaveAs.Size = New System.Drawing.Size(263, 22)
        Me.cmnuSaveAs.Text = "Save  As"
        '
        'cmnuLUnhide
        '
        Me.cmnuLUnhide.Name = "cmnuLUnhide"
        Me.cmnuLUnhide.Size = New System.Drawing.Size(150, 22)
        Me.cmnuLUnhide.Text = "Unhide Columns"
        '
        'cmnuLHide
        '
        Me.cmnuLHide.Name = "cmnuLHide"
        Me.cmnuLHide.Size = New System.Drawing.Size(150, 22)
        Me.cmnuLHide.Text = "Hide Columns"
        '
        'cmnuLGridSettings
        '
        Me.cmnuLGridSettings.DropDownItems.AddRange(New System.Windows.Forms.ToolStripItem() {Me.cmnuLHide, Me.cmnuLUnhide})
        Me.cmnuLGridSettings.Name = "cmnuLGridSettings"
        Me.cmnuLGridSettings.Size = New System.Drawing.Size(263, 22)
        Me.cmnuLGridSettings.Text = "Grid Settings"
        '
        'cmnuRefresh
        '
        Me.cmnuRefresh.Name = "cmnuRefresh"
        Me.cmnuRefresh.ShortcutKeys = System.Windows.Forms.Keys.F5
        Me.cmnuRefresh.Size = New System.Drawing.Size(263, 22)
        Me.cmnuRefresh.Text = "Refresh"
        '
        'cmnuDevXReport
        '
        Me.cmnuDevXReport.Font = New System.Drawing.Font("Tahoma", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.cmnuDevXReport.Items.AddRange(New System.Windows.Forms.ToolStripItem() {Me.cmnuRefresh, Me.cmnuLGridSettings, Me.cmnuVerticalView, Me.cmnuAddCol, Me.tlpSeparator1, Me.cmnuCreateMaalFodoFile, Me.cmnuCLPosnWithBOD, Me.cmnuCLPosnCash, Me.cmnuSaveAs, Me.cmnuCLPosnFNO, Me.cmnuCLIntCombined, Me.cmnuCLPosnIntCash, Me.cmnuCPosnCashSegWise, Me.cmnuCLPosnIntFNO, Me.cmnuRiskMonitoring, Me.cmnuTradeDetails, Me.cmnuFnoM2MDetail, Me.cmnuScripClMargin, Me.cmnuCLIntraBCashQty, Me.cmnuCLIntraNCashQty, Me.cmnuCLIntraFNOQty, Me.cmnuBCashTerminalwiseCl, Me.cmnuNCashTerminalwiseCl, Me.cmnuNFNOTerminalwiseCl, Me.cmnuClWiseBSECashTrades, Me.cmnuClWiseNSECashTrades, Me.cmnuClWiseNSEFNOTrades, Me.cmnuScripWiseTO, Me.cmnuBranchPosn, Me.cmnuScripWiseBCashQty, Me.cmnuScripWiseNCashQty, Me.cmnuCurrCombinePosition, Me.cmnuScripWiseFNOQty, Me.cmnuCashCollateralDetail, Me.cmnuClientposnDGCX, Me.cmnuCurrClBODPositionforall, Me.cmnuCurrClBODPosition, Me.cmnuNCMEClientPositionWithBOD, Me.cmnuCUclWiseNSECurrTerminal, Me.cmnuCUclWiseNSECurrTrades, Me.cmnuOptionPremium, Me.cmnuMCXClPosnBOD, Me.cmnuMCXClWiseTerminal, Me.cmnuMCXClWiseTrades, Me.cmnuNCDEXClPosnBOD, Me.cmnuNCDEXClWiseTerminal, Me.cmnuNCDEXClWiseTrades, Me.cmnuCollateralData, Me.cmnuCashCollateral, Me.cmnuFNOCollateral, Me.cmnuTerminalWiseFNOSummary, Me.cmnuMailIt, Me.cmnuMCXCurrencyClPosnWithBOD, Me.cmnuMCXCurrencyClWiseTerminal, Me.cmnuMCXCurrencyClWiseTrades, Me.cmnuSPOTClPosnwithBOD, Me.cmnuSPOTClWiseTerminal, Me.cmnuSPOTClwiseTrades, Me.cmnuArbitRageReport5, Me.cmnuDealerWiseClientIntradayCash, Me.cmnuDealerWiseClientIntradayFNO, Me.cmnuDealerWiseClientIntradayCombined, Me.cmnuCombinedClientPosition, Me.rbdClient, Me.rbdMember, Me.cmnuCashHoldingDetail, Me.cmnuBSECashTurnOver, Me.cmnuNSECashTurnOver, Me.cmnuOverallCashTurnOver, Me.cmnuMCXCommTurnOver, Me.cmnuMCXSXTurnover, Me.cmnuNSEFNOTurnOver, Me.cmnuNCDEXTurnOver, Me.cmnuNSESXTurnOver, Me.cmnuCombineCurrClwiseTO, Me.cmnuCombinedCommClwiseTO, Me.cmnuNSEFNOClwiseTO, Me.cmnuClientRemarks, Me.cmnuFundUtilization, Me.cmnuEVNOBEXCombinedReport, Me.cmnuEVNOBEXCommodityCombined, Me.cmnuEVNOBEXCurrencyCombined, Me.cmnuCLPosnWithBODTM, Me.cmnuCurrCLPosnWithBODTM, Me.cmnuCommCLPosnWithBODTM, Me.cmnuCommCombScrpiwiseQty, Me.cmnuSaveOfflineOrder, Me.cmnuGENERATEFILE, Me.cmnuAddShortcut})
        Me.cmnuDevXReport.Name = "cmnuClntRealTime"
        Me.cmnuDevXReport.Size = New System.Drawing.Size(264, 982)
        '
        'cmnuClWiseBSECashTrades
        '
        Me.cmnuClWiseBSECashTrades.Name = "cmnuClWiseBSECashTrades"
        Me.cmnuClWiseBSECashTrades.Size = New System.Drawing.Size(263, 22)
        Me.cmnuClWiseBSECashTrades.Text = "BSE Cash Trades"
        Me.cmnuClWiseBSECashTrades.Visible = False
        '
        'frmdevx2
        '
        Me.AutoScaleDimensions = New System.Drawing.SizeF(6.0!, 13.0!)
        Me.AutoScaleMode = System.Windows.Forms.AutoScaleMode.Font
        Me.ClientSize = New System.Drawing.Size(912, 550)
        Me.Controls.Add(Me.spltrCombinedClPosn)
        Me.Name = "frmdevx2"
        Me.Text = "frmdevx2"
        CType(Me.StyleController1, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.pictureBoxRefresh, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.PictureBoxGRefresh, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.GridView1, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.GridControl1, System.ComponentModel.ISupportInitialize).EndInit()
        Me.GroupBox1.ResumeLayout(False)
        Me.GroupBox1.PerformLayout()
        CType(Me.xtbPerc.Properties, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.cmbGroup2.Properties, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.cmbGroup1.Properties, System.ComponentModel.ISupportInitialize).EndInit()
        Me.GroupBox3.ResumeLayout(False)
        Me.spltrCombinedClPosn.Panel1.ResumeLayout(False)
        Me.spltrCombinedClPosn.Panel1.PerformLayout()
        Me.spltrCombinedClPosn.Panel2.ResumeLayout(False)
        CType(Me.spltrCombinedClPosn, System.ComponentModel.ISupportInitialize).EndInit()
        Me.spltrCombinedClPosn.ResumeLayout(False)
        Me.GroupBox2.ResumeLayout(False)
        Me.GroupBox2.PerformLayout()
        CType(Me.GridControl2, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.GridView2, System.ComponentModel.ISupportInitialize).EndInit()
        Me.cmnuDevXReport.ResumeLayout(False)
        Me.ResumeLayout(False)

    End Sub
End Class
End Namespace
