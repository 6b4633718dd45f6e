Namespace xHawkEyeClient
Partial Class frmClientsSnapShot
    Inherits System.Windows.Forms.Form

    'NOTE: The following procedure is required by the Windows Form Designer
    'It can be modified using the Windows Form Designer.  
    'Do not modify it using the code editor.
    <System.Diagnostics.DebuggerStepThrough()> _
    Private Sub InitializeComponent()
        Me.components = New System.ComponentModel.Container()
        Dim resources As System.ComponentModel.ComponentResourceManager = New System.ComponentModel.ComponentResourceManager(GetType(frmClientsSnapShot))
        Me.grpTradesTO = New System.Windows.Forms.GroupBox()
        Me.lblNCDEXTrades = New System.Windows.Forms.Label()
        Me.lblNCDEX = New System.Windows.Forms.Label()
        Me.lblMCX = New System.Windows.Forms.Label()
        Me.lblFNO = New System.Windows.Forms.Label()
        Me.lblNSETrades = New System.Windows.Forms.Label()
        Me.lblFNOTrades = New System.Windows.Forms.Label()
        Me.lblBSETrades = New System.Windows.Forms.Label()
        Me.lblMCXTrades = New System.Windows.Forms.Label()
        Me.lblBSE = New System.Windows.Forms.Label()
        Me.lblNse = New System.Windows.Forms.Label()
        Me.grpTotals = New System.Windows.Forms.GroupBox()
        Me.lblCurrExpo = New System.Windows.Forms.Label()
        Me.lblCurrSpan = New System.Windows.Forms.Label()
        Me.lblInitExpoVal = New System.Windows.Forms.Label()
        Me.lblCurrSpanVal = New System.Windows.Forms.Label()
        Me.lblInitSpanVal = New System.Windows.Forms.Label()
        Me.lblCurrExpoVal = New System.Windows.Forms.Label()
        Me.lblInitSpan = New System.Windows.Forms.Label()
        Me.lblInitExpo = New System.Windows.Forms.Label()
        Me.lblClientCode = New System.Windows.Forms.Label()
        Me.xtbClientCode = New xtb.xtb(Me.components)
        Me.lblRiskPerC = New System.Windows.Forms.Label()
        Me.pnlStrip = New System.Windows.Forms.Panel()
        Me.lblHierarchy = New System.Windows.Forms.Label()
        Me.lblPersonalDetails = New System.Windows.Forms.Label()
        Me.c1fgHoldingPerC = New C1.Win.C1FlexGrid.C1FlexGrid()
        Me.c1fgClPersonalDetails = New C1.Win.C1FlexGrid.C1FlexGrid()
        Me.lblHoldingPercent = New System.Windows.Forms.Label()
        Me.c1fgLedgerBalances = New C1.Win.C1FlexGrid.C1FlexGrid()
        Me.lblLedgerBalances = New System.Windows.Forms.Label()
        Me.tbcClientPosn = New System.Windows.Forms.TabControl()
        Me.tbpgHoldnPosn = New System.Windows.Forms.TabPage()
        Me.c1fgHoldingPosn = New C1.Win.C1FlexGrid.C1FlexGrid()
        Me.tbpgRTCash = New System.Windows.Forms.TabPage()
        Me.c1fgRTCash = New C1.Win.C1FlexGrid.C1FlexGrid()
        Me.tbpgRTFNO = New System.Windows.Forms.TabPage()
        Me.c1fgRTFNO = New C1.Win.C1FlexGrid.C1FlexGrid()
        Me.tbpgTrades = New System.Windows.Forms.TabPage()
        Me.c1fgTrades = New C1.Win.C1FlexGrid.C1FlexGrid()
        Me.tbpgRTMCX = New System.Windows.Forms.TabPage()
        Me.c1fgRTMCX = New C1.Win.C1FlexGrid.C1FlexGrid()
        Me.tbpgRTNCDEX = New System.Windows.Forms.TabPage()
        Me.c1fgRTNCDEX = New C1.Win.C1FlexGrid.C1FlexGrid()
        Me.tbpgClientDetails = New System.Windows.Forms.TabPage()
        Me.c1fgClientDetails = New C1.Win.C1FlexGrid.C1FlexGrid()
        Me.tbpgNakedSell = New System.Windows.Forms.TabPage()
        Me.c1fgNakedSell = New C1.Win.C1FlexGrid.C1FlexGrid()
        Me.tbpgNadiFinance = New System.Windows.Forms.TabPage()
        Me.c1fgNadiFinance = New C1.Win.C1FlexGrid.C1FlexGrid()
        Me.tbpgNSESX = New System.Windows.Forms.TabPage()
        Me.c1fgRTNSESX = New C1.Win.C1FlexGrid.C1FlexGrid()
        Me.tbpgMCXSX = New System.Windows.Forms.TabPage()
        Me.c1fgRTMCXSX = New C1.Win.C1FlexGrid.C1FlexGrid()
        Me.lblPercent = New System.Windows.Forms.Label()
        Me.cmnuCRISP = New System.Windows.Forms.ContextMenuStrip(Me.components)
        Me.cmnuRefresh = New System.Windows.Forms.ToolStripMenuItem()
        Me.cmnuGridSettings = New System.Windows.Forms.ToolStripMenuItem()
        Me.cmnu_Grd_HideCols = New System.Windows.Forms.ToolStripMenuItem()
        Me.cmnu_Grd_UnhideCols = New System.Windows.Forms.ToolStripMenuItem()
        Me.cmnuSaveAs = New System.Windows.Forms.ToolStripMenuItem()
        Me.cmnu_SaveAs_Excel = New System.Windows.Forms.ToolStripMenuItem()
        Me.cmnu_SaveAs_CSV = New System.Windows.Forms.ToolStripMenuItem()
        Me.ttHelp = New System.Windows.Forms.ToolTip(Me.components)
        Me.grpLimit = New System.Windows.Forms.GroupBox()
        Me.lblLimitStatus = New System.Windows.Forms.Label()
        Me.lblCommodity = New System.Windows.Forms.Label()
        Me.lblManagerVal = New System.Windows.Forms.Label()
        Me.lblCommVal = New System.Windows.Forms.Label()
        Me.lblEquityval = New System.Windows.Forms.Label()
        Me.lblEquity = New System.Windows.Forms.Label()
        Me.lblManager = New System.Windows.Forms.Label()
        Me.btnEQLedDetails = New System.Windows.Forms.Button()
        Me.btnLimitReq = New System.Windows.Forms.Button()
        Me.btnCommLedDetails = New System.Windows.Forms.Button()
        Me.cmnuCRISP1 = New System.Windows.Forms.ContextMenuStrip(Me.components)
        Me.cmnu_MarginDataForFamilyCode = New System.Windows.Forms.ToolStripMenuItem()
        Me.btnNBFCLedDetails = New System.Windows.Forms.Button()
        Me.grpTradesTO.SuspendLayout()
        Me.grpTotals.SuspendLayout()
        CType(Me.c1fgHoldingPerC, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.c1fgClPersonalDetails, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.c1fgLedgerBalances, System.ComponentModel.ISupportInitialize).BeginInit()
        Me.tbcClientPosn.SuspendLayout()
        Me.tbpgHoldnPosn.SuspendLayout()
        CType(Me.c1fgHoldingPosn, System.ComponentModel.ISupportInitialize).BeginInit()
        Me.tbpgRTCash.SuspendLayout()
        CType(Me.c1fgRTCash, System.ComponentModel.ISupportInitialize).BeginInit()
        Me.tbpgRTFNO.SuspendLayout()
        CType(Me.c1fgRTFNO, System.ComponentModel.ISupportInitialize).BeginInit()
        Me.tbpgTrades.SuspendLayout()
        CType(Me.c1fgTrades, System.ComponentModel.ISupportInitialize).BeginInit()
        Me.tbpgRTMCX.SuspendLayout()
        CType(Me.c1fgRTMCX, System.ComponentModel.ISupportInitialize).BeginInit()
        Me.tbpgRTNCDEX.SuspendLayout()
        CType(Me.c1fgRTNCDEX, System.ComponentModel.ISupportInitialize).BeginInit()
        Me.tbpgClientDetails.SuspendLayout()
        CType(Me.c1fgClientDetails, System.ComponentModel.ISupportInitialize).BeginInit()
        Me.tbpgNakedSell.SuspendLayout()
        CType(Me.c1fgNakedSell, System.ComponentModel.ISupportInitialize).BeginInit()
        Me.tbpgNadiFinance.SuspendLayout()
        CType(Me.c1fgNadiFinance, System.ComponentModel.ISupportInitialize).BeginInit()
        Me.tbpgNSESX.SuspendLayout()
        CType(Me.c1fgRTNSESX, System.ComponentModel.ISupportInitialize).BeginInit()
        Me.tbpgMCXSX.SuspendLayout()
        CType(Me.c1fgRTMCXSX, System.ComponentModel.ISupportInitialize).BeginInit()
        Me.cmnuCRISP.SuspendLayout()
        Me.grpLimit.SuspendLayout()
        Me.cmnuCRISP1.SuspendLayout()
        Me.SuspendLayout()
        '
        'grpTradesTO
        '
        Me.grpTradesTO.Controls.Add(Me.lblNCDEXTrades)
        Me.grpTradesTO.Controls.Add(Me.lblNCDEX)
        Me.grpTradesTO.Controls.Add(Me.lblMCX)
        Me.grpTradesTO.Controls.Add(Me.lblFNO)
        Me.grpTradesTO.Controls.Add(Me.lblNSETrades)
        Me.grpTradesTO.Controls.Add(Me.lblFNOTrades)
        Me.grpTradesTO.Controls.Add(Me.lblBSETrades)
        Me.grpTradesTO.Controls.Add(Me.lblMCXTrades)
        Me.grpTradesTO.Controls.Add(Me.lblBSE)
        Me.grpTradesTO.Controls.Add(Me.lblNse)
        Me.grpTradesTO.Location = New System.Drawing.Point(197, 6)
        Me.grpTradesTO.Name = "grpTradesTO"
        Me.grpTradesTO.Size = New System.Drawing.Size(210, 45)
        Me.grpTradesTO.TabIndex = 2
        Me.grpTradesTO.TabStop = False
        Me.grpTradesTO.Text = "Trades"
        '
        'lblNCDEXTrades
        '
        Me.lblNCDEXTrades.AutoSize = True
        Me.lblNCDEXTrades.Font = New System.Drawing.Font("Tahoma", 8.25!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.lblNCDEXTrades.ForeColor = System.Drawing.Color.Blue
        Me.lblNCDEXTrades.Location = New System.Drawing.Point(176, 29)
        Me.lblNCDEXTrades.Name = "lblNCDEXTrades"
        Me.lblNCDEXTrades.Size = New System.Drawing.Size(14, 13)
        Me.lblNCDEXTrades.TabIndex = 9
        Me.lblNCDEXTrades.Text = "0"
        Me.lblNCDEXTrades.TextAlign = System.Drawing.ContentAlignment.TopRight
        '
        'lblNCDEX
        '
        Me.lblNCDEX.AutoSize = True
        Me.lblNCDEX.ForeColor = System.Drawing.Color.Blue
        Me.lblNCDEX.Location = New System.Drawing.Point(130, 27)
        Me.lblNCDEX.Name = "lblNCDEX"
        Me.lblNCDEX.Size = New System.Drawing.Size(40, 13)
        Me.lblNCDEX.TabIndex = 8
        Me.lblNCDEX.Text = "NCDEX"
        '
        'lblMCX
        '
        Me.lblMCX.AutoSize = True
        Me.lblMCX.ForeColor = System.Drawing.Color.Blue
        Me.lblMCX.Location = New System.Drawing.Point(142, 14)
        Me.lblMCX.Name = "lblMCX"
        Me.lblMCX.Size = New System.Drawing.Size(28, 13)
        Me.lblMCX.TabIndex = 6
        Me.lblMCX.Text = "MCX"
        '
        'lblFNO
        '
        Me.lblFNO.AutoSize = True
        Me.lblFNO.ForeColor = System.Drawing.Color.Blue
        Me.lblFNO.Location = New System.Drawing.Point(69, 14)
        Me.lblFNO.Name = "lblFNO"
        Me.lblFNO.Size = New System.Drawing.Size(28, 13)
        Me.lblFNO.TabIndex = 4
        Me.lblFNO.Text = "FNO"
        '
        'lblNSETrades
        '
        Me.lblNSETrades.AutoSize = True
        Me.lblNSETrades.Font = New System.Drawing.Font("Tahoma", 8.25!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.lblNSETrades.ForeColor = System.Drawing.Color.Blue
        Me.lblNSETrades.Location = New System.Drawing.Point(39, 27)
        Me.lblNSETrades.Name = "lblNSETrades"
        Me.lblNSETrades.Size = New System.Drawing.Size(14, 13)
        Me.lblNSETrades.TabIndex = 3
        Me.lblNSETrades.Text = "0"
        Me.lblNSETrades.TextAlign = System.Drawing.ContentAlignment.TopRight
        '
        'lblFNOTrades
        '
        Me.lblFNOTrades.AutoSize = True
        Me.lblFNOTrades.Font = New System.Drawing.Font("Tahoma", 8.25!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.lblFNOTrades.ForeColor = System.Drawing.Color.Blue
        Me.lblFNOTrades.Location = New System.Drawing.Point(103, 14)
        Me.lblFNOTrades.Name = "lblFNOTrades"
        Me.lblFNOTrades.RightToLeft = System.Windows.Forms.RightToLeft.Yes
        Me.lblFNOTrades.Size = New System.Drawing.Size(14, 13)
        Me.lblFNOTrades.TabIndex = 5
        Me.lblFNOTrades.Text = "0"
        Me.lblFNOTrades.TextAlign = System.Drawing.ContentAlignment.TopRight
        '
        'lblBSETrades
        '
        Me.lblBSETrades.AutoSize = True
        Me.lblBSETrades.Font = New System.Drawing.Font("Tahoma", 8.25!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.lblBSETrades.ForeColor = System.Drawing.Color.Blue
        Me.lblBSETrades.Location = New System.Drawing.Point(39, 14)
        Me.lblBSETrades.Name = "lblBSETrades"
        Me.lblBSETrades.Size = New System.Drawing.Size(14, 13)
        Me.lblBSETrades.TabIndex = 1
        Me.lblBSETrades.Text = "0"
        Me.lblBSETrades.TextAlign = System.Drawing.ContentAlignment.TopRight
        '
        'lblMCXTrades
        '
        Me.lblMCXTrades.AutoSize = True
        Me.lblMCXTrades.Font = New System.Drawing.Font("Tahoma", 8.25!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.lblMCXTrades.ForeColor = System.Drawing.Color.Blue
        Me.lblMCXTrades.Location = New System.Drawing.Point(176, 14)
        Me.lblMCXTrades.Name = "lblMCXTrades"
        Me.lblMCXTrades.Size = New System.Drawing.Size(14, 13)
        Me.lblMCXTrades.TabIndex = 7
        Me.lblMCXTrades.Text = "0"
        Me.lblMCXTrades.TextAlign = System.Drawing.ContentAlignment.TopRight
        '
        'lblBSE
        '
        Me.lblBSE.AutoSize = True
        Me.lblBSE.ForeColor = System.Drawing.Color.Blue
        Me.lblBSE.Location = New System.Drawing.Point(8, 14)
        Me.lblBSE.Name = "lblBSE"
        Me.lblBSE.Size = New System.Drawing.Size(25, 13)
        Me.lblBSE.TabIndex = 0
        Me.lblBSE.Text = "BSE"
        '
        'lblNse
        '
        Me.lblNse.AutoSize = True
        Me.lblNse.ForeColor = System.Drawing.Color.Blue
        Me.lblNse.Location = New System.Drawing.Point(7, 27)
        Me.lblNse.Name = "lblNse"
        Me.lblNse.Size = New System.Drawing.Size(26, 13)
        Me.lblNse.TabIndex = 2
        Me.lblNse.Text = "NSE"
        '
        'grpTotals
        '
        Me.grpTotals.Controls.Add(Me.lblCurrExpo)
        Me.grpTotals.Controls.Add(Me.lblCurrSpan)
        Me.grpTotals.Controls.Add(Me.lblInitExpoVal)
        Me.grpTotals.Controls.Add(Me.lblCurrSpanVal)
        Me.grpTotals.Controls.Add(Me.lblInitSpanVal)
        Me.grpTotals.Controls.Add(Me.lblCurrExpoVal)
        Me.grpTotals.Controls.Add(Me.lblInitSpan)
        Me.grpTotals.Controls.Add(Me.lblInitExpo)
        Me.grpTotals.Location = New System.Drawing.Point(413, 6)
        Me.grpTotals.Name = "grpTotals"
        Me.grpTotals.Size = New System.Drawing.Size(239, 45)
        Me.grpTotals.TabIndex = 3
        Me.grpTotals.TabStop = False
        Me.grpTotals.Text = "(In Lacs)"
        '
        'lblCurrExpo
        '
        Me.lblCurrExpo.AutoSize = True
        Me.lblCurrExpo.ForeColor = System.Drawing.Color.Blue
        Me.lblCurrExpo.Location = New System.Drawing.Point(125, 27)
        Me.lblCurrExpo.Name = "lblCurrExpo"
        Me.lblCurrExpo.Size = New System.Drawing.Size(69, 13)
        Me.lblCurrExpo.TabIndex = 6
        Me.lblCurrExpo.Text = "Curr ExpMgn"
        '
        'lblCurrSpan
        '
        Me.lblCurrSpan.AutoSize = True
        Me.lblCurrSpan.ForeColor = System.Drawing.Color.Blue
        Me.lblCurrSpan.Location = New System.Drawing.Point(120, 14)
        Me.lblCurrSpan.Name = "lblCurrSpan"
        Me.lblCurrSpan.Size = New System.Drawing.Size(75, 13)
        Me.lblCurrSpan.TabIndex = 4
        Me.lblCurrSpan.Text = "Curr SpanMgn"
        '
        'lblInitExpoVal
        '
        Me.lblInitExpoVal.AutoSize = True
        Me.lblInitExpoVal.Font = New System.Drawing.Font("Tahoma", 8.25!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.lblInitExpoVal.ForeColor = System.Drawing.Color.Blue
        Me.lblInitExpoVal.Location = New System.Drawing.Point(86, 29)
        Me.lblInitExpoVal.Name = "lblInitExpoVal"
        Me.lblInitExpoVal.Size = New System.Drawing.Size(14, 13)
        Me.lblInitExpoVal.TabIndex = 3
        Me.lblInitExpoVal.Text = "0"
        Me.lblInitExpoVal.TextAlign = System.Drawing.ContentAlignment.TopRight
        '
        'lblCurrSpanVal
        '
        Me.lblCurrSpanVal.AutoSize = True
        Me.lblCurrSpanVal.Font = New System.Drawing.Font("Tahoma", 8.25!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.lblCurrSpanVal.ForeColor = System.Drawing.Color.Blue
        Me.lblCurrSpanVal.Location = New System.Drawing.Point(201, 14)
        Me.lblCurrSpanVal.Name = "lblCurrSpanVal"
        Me.lblCurrSpanVal.RightToLeft = System.Windows.Forms.RightToLeft.Yes
        Me.lblCurrSpanVal.Size = New System.Drawing.Size(14, 13)
        Me.lblCurrSpanVal.TabIndex = 5
        Me.lblCurrSpanVal.Text = "0"
        Me.lblCurrSpanVal.TextAlign = System.Drawing.ContentAlignment.TopRight
        '
        'lblInitSpanVal
        '
        Me.lblInitSpanVal.AutoSize = True
        Me.lblInitSpanVal.Font = New System.Drawing.Font("Tahoma", 8.25!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.lblInitSpanVal.ForeColor = System.Drawing.Color.Blue
        Me.lblInitSpanVal.Location = New System.Drawing.Point(86, 15)
        Me.lblInitSpanVal.Name = "lblInitSpanVal"
        Me.lblInitSpanVal.Size = New System.Drawing.Size(14, 13)
        Me.lblInitSpanVal.TabIndex = 1
        Me.lblInitSpanVal.Text = "0"
        Me.lblInitSpanVal.TextAlign = System.Drawing.ContentAlignment.TopRight
        '
        'lblCurrExpoVal
        '
        Me.lblCurrExpoVal.AutoSize = True
        Me.lblCurrExpoVal.Font = New System.Drawing.Font("Tahoma", 8.25!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.lblCurrExpoVal.ForeColor = System.Drawing.Color.Blue
        Me.lblCurrExpoVal.Location = New System.Drawing.Point(201, 29)
        Me.lblCurrExpoVal.Name = "lblCurrExpoVal"
        Me.lblCurrExpoVal.Size = New System.Drawing.Size(14, 13)
        Me.lblCurrExpoVal.TabIndex = 7
        Me.lblCurrExpoVal.Text = "0"
        Me.lblCurrExpoVal.TextAlign = System.Drawing.ContentAlignment.TopRight
        '
        'lblInitSpan
        '
        Me.lblInitSpan.AutoSize = True
        Me.lblInitSpan.ForeColor = System.Drawing.Color.Blue
        Me.lblInitSpan.Location = New System.Drawing.Point(4, 13)
        Me.lblInitSpan.Name = "lblInitSpan"
        Me.lblInitSpan.Size = New System.Drawing.Size(76, 13)
        Me.lblInitSpan.TabIndex = 0
        Me.lblInitSpan.Text = "Prev SpanMgn"
        '
        'lblInitExpo
        '
        Me.lblInitExpo.AutoSize = True
        Me.lblInitExpo.ForeColor = System.Drawing.Color.Blue
        Me.lblInitExpo.Location = New System.Drawing.Point(9, 28)
        Me.lblInitExpo.Name = "lblInitExpo"
        Me.lblInitExpo.Size = New System.Drawing.Size(70, 13)
        Me.lblInitExpo.TabIndex = 2
        Me.lblInitExpo.Text = "Prev ExpMgn"
        '
        'lblClientCode
        '
        Me.lblClientCode.AutoSize = True
        Me.lblClientCode.Font = New System.Drawing.Font("Tahoma", 8.25!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.lblClientCode.Location = New System.Drawing.Point(5, 23)
        Me.lblClientCode.Name = "lblClientCode"
        Me.lblClientCode.Size = New System.Drawing.Size(70, 13)
        Me.lblClientCode.TabIndex = 0
        Me.lblClientCode.Text = "Client Code"
        '
        'xtbClientCode
        '
        Me.xtbClientCode.Alignment = xtb.xtb.eAlignment.Left
        Me.xtbClientCode.AllowDefaultDate = True
        Me.xtbClientCode.AllowNegative = False
        Me.xtbClientCode.AllowSpaces = True
        Me.xtbClientCode.AllowSplChars = False
        Me.xtbClientCode.Appearance = System.Windows.Forms.Appearance.Normal
        Me.xtbClientCode.AssocCtl = ""
        Me.xtbClientCode.AutoCorrectDates = True
        Me.xtbClientCode.BackColor = System.Drawing.Color.FromArgb(CType(CType(191, Byte), Integer), CType(CType(227, Byte), Integer), CType(CType(247, Byte), Integer))
        Me.xtbClientCode.BorderStyle1 = xtb.xtb.eBorderStyle.FixedSingle
        Me.xtbClientCode.CaseType = xtb.xtb.eCaseType.UpperCase
        Me.xtbClientCode.DataType = xtb.xtb.eDataType.GeneralText
        Me.xtbClientCode.DateMask = "dd/mm/yyyy"
        Me.xtbClientCode.DecimalPlaces = 2
        Me.xtbClientCode.DefaultText = ""
        Me.xtbClientCode.DisabledColor = System.Drawing.Color.FromArgb(CType(CType(221, Byte), Integer), CType(CType(221, Byte), Integer), CType(CType(221, Byte), Integer))
        Me.xtbClientCode.Editable = True
        Me.xtbClientCode.FieldName = ""
        Me.xtbClientCode.ForeColor = System.Drawing.Color.Gray
        Me.xtbClientCode.GotFocusColor = System.Drawing.Color.FromArgb(CType(CType(192, Byte), Integer), CType(CType(255, Byte), Integer), CType(CType(255, Byte), Integer))
        Me.xtbClientCode.InlineLabel = ""
        Me.xtbClientCode.Location = New System.Drawing.Point(78, 20)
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
        Me.xtbClientCode.Size = New System.Drawing.Size(110, 21)
        Me.xtbClientCode.TabIndex = 1
        Me.xtbClientCode.TabOnReturnKey = True
        Me.xtbClientCode.ValidData = True
        Me.xtbClientCode.ValidKeys = ""
        Me.xtbClientCode.ValidKeysData = Nothing
        '
        'lblRiskPerC
        '
        Me.lblRiskPerC.AutoSize = True
        Me.lblRiskPerC.Font = New System.Drawing.Font("Tahoma", 8.25!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.lblRiskPerC.ForeColor = System.Drawing.Color.Blue
        Me.lblRiskPerC.Location = New System.Drawing.Point(926, 11)
        Me.lblRiskPerC.Name = "lblRiskPerC"
        Me.lblRiskPerC.Size = New System.Drawing.Size(85, 13)
        Me.lblRiskPerC.TabIndex = 4
        Me.lblRiskPerC.Text = "RISK PERCENT"
        '
        'pnlStrip
        '
        Me.pnlStrip.Anchor = CType(((System.Windows.Forms.AnchorStyles.Top Or System.Windows.Forms.AnchorStyles.Left) _
            Or System.Windows.Forms.AnchorStyles.Right), System.Windows.Forms.AnchorStyles)
        Me.pnlStrip.BackColor = System.Drawing.Color.FromArgb(CType(CType(192, Byte), Integer), CType(CType(0, Byte), Integer), CType(CType(0, Byte), Integer))
        Me.pnlStrip.Location = New System.Drawing.Point(0, 56)
        Me.pnlStrip.Name = "pnlStrip"
        Me.pnlStrip.Size = New System.Drawing.Size(1167, 4)
        Me.pnlStrip.TabIndex = 6
        '
        'lblHierarchy
        '
        Me.lblHierarchy.AutoSize = True
        Me.lblHierarchy.Font = New System.Drawing.Font("Tahoma", 8.25!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.lblHierarchy.ForeColor = System.Drawing.Color.Blue
        Me.lblHierarchy.Location = New System.Drawing.Point(12, 66)
        Me.lblHierarchy.Name = "lblHierarchy"
        Me.lblHierarchy.Size = New System.Drawing.Size(72, 13)
        Me.lblHierarchy.TabIndex = 7
        Me.lblHierarchy.Text = "HIERARCHY"
        '
        'lblPersonalDetails
        '
        Me.lblPersonalDetails.AutoSize = True
        Me.lblPersonalDetails.ForeColor = System.Drawing.Color.Blue
        Me.lblPersonalDetails.Location = New System.Drawing.Point(9, 111)
        Me.lblPersonalDetails.Name = "lblPersonalDetails"
        Me.lblPersonalDetails.Size = New System.Drawing.Size(103, 13)
        Me.lblPersonalDetails.TabIndex = 8
        Me.lblPersonalDetails.Text = "PERSONAL DETAILS"
        '
        'c1fgHoldingPerC
        '
        Me.c1fgHoldingPerC.AllowEditing = False
        Me.c1fgHoldingPerC.ColumnInfo = "2,1,0,0,0,90,Columns:"
        Me.c1fgHoldingPerC.Location = New System.Drawing.Point(8, 492)
        Me.c1fgHoldingPerC.Name = "c1fgHoldingPerC"
        Me.c1fgHoldingPerC.Rows.Count = 5
        Me.c1fgHoldingPerC.Rows.DefaultSize = 18
        Me.c1fgHoldingPerC.Rows.Fixed = 0
        Me.c1fgHoldingPerC.Size = New System.Drawing.Size(185, 133)
        Me.c1fgHoldingPerC.Styles = New C1.Win.C1FlexGrid.CellStyleCollection(resources.GetString("c1fgHoldingPerC.Styles"))
        Me.c1fgHoldingPerC.TabIndex = 13
        Me.c1fgHoldingPerC.Tag = "CSS_HoldingPerc"
        '
        'c1fgClPersonalDetails
        '
        Me.c1fgClPersonalDetails.AllowDragging = C1.Win.C1FlexGrid.AllowDraggingEnum.None
        Me.c1fgClPersonalDetails.AllowEditing = False
        Me.c1fgClPersonalDetails.ColumnInfo = "2,1,0,0,0,90,Columns:"
        Me.c1fgClPersonalDetails.Location = New System.Drawing.Point(8, 126)
        Me.c1fgClPersonalDetails.Name = "c1fgClPersonalDetails"
        Me.c1fgClPersonalDetails.Rows.Count = 6
        Me.c1fgClPersonalDetails.Rows.DefaultSize = 18
        Me.c1fgClPersonalDetails.Rows.Fixed = 0
        Me.c1fgClPersonalDetails.Size = New System.Drawing.Size(185, 131)
        Me.c1fgClPersonalDetails.Styles = New C1.Win.C1FlexGrid.CellStyleCollection(resources.GetString("c1fgClPersonalDetails.Styles"))
        Me.c1fgClPersonalDetails.TabIndex = 9
        Me.c1fgClPersonalDetails.Tag = "CSS_PersonalDetails"
        '
        'lblHoldingPercent
        '
        Me.lblHoldingPercent.AutoSize = True
        Me.lblHoldingPercent.ForeColor = System.Drawing.Color.Blue
        Me.lblHoldingPercent.Location = New System.Drawing.Point(9, 478)
        Me.lblHoldingPercent.Name = "lblHoldingPercent"
        Me.lblHoldingPercent.Size = New System.Drawing.Size(67, 13)
        Me.lblHoldingPercent.TabIndex = 12
        Me.lblHoldingPercent.Text = "COVER RISK"
        '
        'c1fgLedgerBalances
        '
        Me.c1fgLedgerBalances.AllowEditing = False
        Me.c1fgLedgerBalances.ColumnInfo = "2,1,0,0,0,90,Columns:"
        Me.c1fgLedgerBalances.Location = New System.Drawing.Point(8, 274)
        Me.c1fgLedgerBalances.Name = "c1fgLedgerBalances"
        Me.c1fgLedgerBalances.Rows.Count = 11
        Me.c1fgLedgerBalances.Rows.DefaultSize = 18
        Me.c1fgLedgerBalances.Rows.Fixed = 0
        Me.c1fgLedgerBalances.Size = New System.Drawing.Size(185, 202)
        Me.c1fgLedgerBalances.Styles = New C1.Win.C1FlexGrid.CellStyleCollection(resources.GetString("c1fgLedgerBalances.Styles"))
        Me.c1fgLedgerBalances.TabIndex = 11
        Me.c1fgLedgerBalances.Tag = "CSS_LedgerBalances"
        '
        'lblLedgerBalances
        '
        Me.lblLedgerBalances.AutoSize = True
        Me.lblLedgerBalances.ForeColor = System.Drawing.Color.Blue
        Me.lblLedgerBalances.Location = New System.Drawing.Point(8, 259)
        Me.lblLedgerBalances.Name = "lblLedgerBalances"
        Me.lblLedgerBalances.Size = New System.Drawing.Size(99, 13)
        Me.lblLedgerBalances.TabIndex = 10
        Me.lblLedgerBalances.Text = "LEDGER BALANCES"
        '
        'tbcClientPosn
        '
        Me.tbcClientPosn.Anchor = CType((((System.Windows.Forms.AnchorStyles.Top Or System.Windows.Forms.AnchorStyles.Bottom) _
            Or System.Windows.Forms.AnchorStyles.Left) _
            Or System.Windows.Forms.AnchorStyles.Right), System.Windows.Forms.AnchorStyles)
        Me.tbcClientPosn.Controls.Add(Me.tbpgHoldnPosn)
        Me.tbcClientPosn.Controls.Add(Me.tbpgRTCash)
        Me.tbcClientPosn.Controls.Add(Me.tbpgRTFNO)
        Me.tbcClientPosn.Controls.Add(Me.tbpgTrades)
        Me.tbcClientPosn.Controls.Add(Me.tbpgRTMCX)
        Me.tbcClientPosn.Controls.Add(Me.tbpgRTNCDEX)
        Me.tbcClientPosn.Controls.Add(Me.tbpgClientDetails)
        Me.tbcClientPosn.Controls.Add(Me.tbpgNakedSell)
        Me.tbcClientPosn.Controls.Add(Me.tbpgNadiFinance)
        Me.tbcClientPosn.Controls.Add(Me.tbpgNSESX)
        Me.tbcClientPosn.Controls.Add(Me.tbpgMCXSX)
        Me.tbcClientPosn.Font = New System.Drawing.Font("Tahoma", 8.25!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.tbcClientPosn.Location = New System.Drawing.Point(201, 69)
        Me.tbcClientPosn.Name = "tbcClientPosn"
        Me.tbcClientPosn.SelectedIndex = 0
        Me.tbcClientPosn.Size = New System.Drawing.Size(956, 559)
        Me.tbcClientPosn.TabIndex = 14
        Me.tbcClientPosn.Tag = ""
        '
        'tbpgHoldnPosn
        '
        Me.tbpgHoldnPosn.Controls.Add(Me.c1fgHoldingPosn)
        Me.tbpgHoldnPosn.Location = New System.Drawing.Point(4, 22)
        Me.tbpgHoldnPosn.Name = "tbpgHoldnPosn"
        Me.tbpgHoldnPosn.Size = New System.Drawing.Size(948, 533)
        Me.tbpgHoldnPosn.TabIndex = 2
        Me.tbpgHoldnPosn.Text = "Holding Position"
        Me.tbpgHoldnPosn.UseVisualStyleBackColor = True
        '
        'c1fgHoldingPosn
        '
        Me.c1fgHoldingPosn.AllowEditing = False
        Me.c1fgHoldingPosn.Anchor = CType((((System.Windows.Forms.AnchorStyles.Top Or System.Windows.Forms.AnchorStyles.Bottom) _
            Or System.Windows.Forms.AnchorStyles.Left) _
            Or System.Windows.Forms.AnchorStyles.Right), System.Windows.Forms.AnchorStyles)
        Me.c1fgHoldingPosn.ColumnInfo = "10,0,0,0,0,90,Columns:0{Width:25;}" & Global.Microsoft.VisualBasic.ChrW(9)
        Me.c1fgHoldingPosn.Location = New System.Drawing.Point(0, 3)
        Me.c1fgHoldingPosn.Name = "c1fgHoldingPosn"
        Me.c1fgHoldingPosn.Rows.Count = 1
        Me.c1fgHoldingPosn.Rows.DefaultSize = 18
        Me.c1fgHoldingPosn.Size = New System.Drawing.Size(948, 533)
        Me.c1fgHoldingPosn.Styles = New C1.Win.C1FlexGrid.CellStyleCollection(resources.GetString("c1fgHoldingPosn.Styles"))
        Me.c1fgHoldingPosn.TabIndex = 10
        Me.c1fgHoldingPosn.Tag = "CSS_HoldingPosn"
        '
        'tbpgRTCash
        '
        Me.tbpgRTCash.Controls.Add(Me.c1fgRTCash)
        Me.tbpgRTCash.Location = New System.Drawing.Point(4, 22)
        Me.tbpgRTCash.Name = "tbpgRTCash"
        Me.tbpgRTCash.Size = New System.Drawing.Size(948, 533)
        Me.tbpgRTCash.TabIndex = 5
        Me.tbpgRTCash.Text = "Real Time Cash"
        Me.tbpgRTCash.UseVisualStyleBackColor = True
        '
        'c1fgRTCash
        '
        Me.c1fgRTCash.AllowEditing = False
        Me.c1fgRTCash.Anchor = CType((((System.Windows.Forms.AnchorStyles.Top Or System.Windows.Forms.AnchorStyles.Bottom) _
            Or System.Windows.Forms.AnchorStyles.Left) _
            Or System.Windows.Forms.AnchorStyles.Right), System.Windows.Forms.AnchorStyles)
        Me.c1fgRTCash.ColumnInfo = "10,0,0,0,0,90,Columns:0{Width:25;}" & Global.Microsoft.VisualBasic.ChrW(9)
        Me.c1fgRTCash.Font = New System.Drawing.Font("Tahoma", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.c1fgRTCash.Location = New System.Drawing.Point(0, 0)
        Me.c1fgRTCash.Name = "c1fgRTCash"
        Me.c1fgRTCash.Rows.Count = 1
        Me.c1fgRTCash.Rows.DefaultSize = 18
        Me.c1fgRTCash.Size = New System.Drawing.Size(933, 510)
        Me.c1fgRTCash.Styles = New C1.Win.C1FlexGrid.CellStyleCollection(resources.GetString("c1fgRTCash.Styles"))
        Me.c1fgRTCash.TabIndex = 10
        Me.c1fgRTCash.Tag = "CSS_RTCash"
        '
        'tbpgRTFNO
        '
        Me.tbpgRTFNO.Controls.Add(Me.c1fgRTFNO)
        Me.tbpgRTFNO.Location = New System.Drawing.Point(4, 22)
        Me.tbpgRTFNO.Name = "tbpgRTFNO"
        Me.tbpgRTFNO.Size = New System.Drawing.Size(948, 533)
        Me.tbpgRTFNO.TabIndex = 4
        Me.tbpgRTFNO.Text = "Real Time FNO"
        Me.tbpgRTFNO.UseVisualStyleBackColor = True
        '
        'c1fgRTFNO
        '
        Me.c1fgRTFNO.AllowEditing = False
        Me.c1fgRTFNO.Anchor = CType((((System.Windows.Forms.AnchorStyles.Top Or System.Windows.Forms.AnchorStyles.Bottom) _
            Or System.Windows.Forms.AnchorStyles.Left) _
            Or System.Windows.Forms.AnchorStyles.Right), System.Windows.Forms.AnchorStyles)
        Me.c1fgRTFNO.ColumnInfo = "10,0,0,0,0,90,Columns:0{Width:25;}" & Global.Microsoft.VisualBasic.ChrW(9)
        Me.c1fgRTFNO.Location = New System.Drawing.Point(0, 0)
        Me.c1fgRTFNO.Name = "c1fgRTFNO"
        Me.c1fgRTFNO.Rows.Count = 1
        Me.c1fgRTFNO.Rows.DefaultSize = 18
        Me.c1fgRTFNO.Size = New System.Drawing.Size(933, 510)
        Me.c1fgRTFNO.Styles = New C1.Win.C1FlexGrid.CellStyleCollection(resources.GetString("c1fgRTFNO.Styles"))
        Me.c1fgRTFNO.TabIndex = 10
        Me.c1fgRTFNO.Tag = "CSS_RTFNO"
        '
        'tbpgTrades
        '
        Me.tbpgTrades.Controls.Add(Me.c1fgTrades)
        Me.tbpgTrades.Location = New System.Drawing.Point(4, 22)
        Me.tbpgTrades.Name = "tbpgTrades"
        Me.tbpgTrades.Padding = New System.Windows.Forms.Padding(3)
        Me.tbpgTrades.Size = New System.Drawing.Size(948, 533)
        Me.tbpgTrades.TabIndex = 0
        Me.tbpgTrades.Text = "Trades"
        Me.tbpgTrades.UseVisualStyleBackColor = True
        '
        'c1fgTrades
        '
        Me.c1fgTrades.AllowEditing = False
        Me.c1fgTrades.Anchor = CType((((System.Windows.Forms.AnchorStyles.Top Or System.Windows.Forms.AnchorStyles.Bottom) _
            Or System.Windows.Forms.AnchorStyles.Left) _
            Or System.Windows.Forms.AnchorStyles.Right), System.Windows.Forms.AnchorStyles)
        Me.c1fgTrades.ColumnInfo = "10,0,0,0,0,90,Columns:0{Width:25;}" & Global.Microsoft.VisualBasic.ChrW(9)
        Me.c1fgTrades.Location = New System.Drawing.Point(-1, 0)
        Me.c1fgTrades.Name = "c1fgTrades"
        Me.c1fgTrades.Rows.Count = 1
        Me.c1fgTrades.Rows.DefaultSize = 18
        Me.c1fgTrades.Size = New System.Drawing.Size(934, 510)
        Me.c1fgTrades.Styles = New C1.Win.C1FlexGrid.CellStyleCollection(resources.GetString("c1fgTrades.Styles"))
        Me.c1fgTrades.TabIndex = 10
        Me.c1fgTrades.Tag = "CSS_TradesData"
        '
        'tbpgRTMCX
        '
        Me.tbpgRTMCX.Controls.Add(Me.c1fgRTMCX)
        Me.tbpgRTMCX.Location = New System.Drawing.Point(4, 22)
        Me.tbpgRTMCX.Name = "tbpgRTMCX"
        Me.tbpgRTMCX.Padding = New System.Windows.Forms.Padding(3)
        Me.tbpgRTMCX.Size = New System.Drawing.Size(948, 533)
        Me.tbpgRTMCX.TabIndex = 9
        Me.tbpgRTMCX.Text = "Real Time MCX"
        Me.tbpgRTMCX.UseVisualStyleBackColor = True
        '
        'c1fgRTMCX
        '
        Me.c1fgRTMCX.AllowEditing = False
        Me.c1fgRTMCX.Anchor = CType((((System.Windows.Forms.AnchorStyles.Top Or System.Windows.Forms.AnchorStyles.Bottom) _
            Or System.Windows.Forms.AnchorStyles.Left) _
            Or System.Windows.Forms.AnchorStyles.Right), System.Windows.Forms.AnchorStyles)
        Me.c1fgRTMCX.ColumnInfo = "10,0,0,0,0,90,Columns:0{Width:25;}" & Global.Microsoft.VisualBasic.ChrW(9)
        Me.c1fgRTMCX.Location = New System.Drawing.Point(0, 0)
        Me.c1fgRTMCX.Name = "c1fgRTMCX"
        Me.c1fgRTMCX.Rows.Count = 1
        Me.c1fgRTMCX.Rows.DefaultSize = 18
        Me.c1fgRTMCX.Size = New System.Drawing.Size(933, 510)
        Me.c1fgRTMCX.Styles = New C1.Win.C1FlexGrid.CellStyleCollection(resources.GetString("c1fgRTMCX.Styles"))
        Me.c1fgRTMCX.TabIndex = 10
        Me.c1fgRTMCX.Tag = "CSS_RTMCXClPosn"
        '
        'tbpgRTNCDEX
        '
        Me.tbpgRTNCDEX.Controls.Add(Me.c1fgRTNCDEX)
        Me.tbpgRTNCDEX.Location = New System.Drawing.Point(4, 22)
        Me.tbpgRTNCDEX.Name = "tbpgRTNCDEX"
        Me.tbpgRTNCDEX.Size = New System.Drawing.Size(948, 533)
        Me.tbpgRTNCDEX.TabIndex = 10
        Me.tbpgRTNCDEX.Text = "Real Time NCDEX"
        Me.tbpgRTNCDEX.UseVisualStyleBackColor = True
        '
        'c1fgRTNCDEX
        '
        Me.c1fgRTNCDEX.AllowEditing = False
        Me.c1fgRTNCDEX.Anchor = CType((((System.Windows.Forms.AnchorStyles.Top Or System.Windows.Forms.AnchorStyles.Bottom) _
            Or System.Windows.Forms.AnchorStyles.Left) _
            Or System.Windows.Forms.AnchorStyles.Right), System.Windows.Forms.AnchorStyles)
        Me.c1fgRTNCDEX.ColumnInfo = "10,0,0,0,0,90,Columns:0{Width:25;}" & Global.Microsoft.VisualBasic.ChrW(9)
        Me.c1fgRTNCDEX.Location = New System.Drawing.Point(0, 0)
        Me.c1fgRTNCDEX.Name = "c1fgRTNCDEX"
        Me.c1fgRTNCDEX.Rows.Count = 1
        Me.c1fgRTNCDEX.Rows.DefaultSize = 18
        Me.c1fgRTNCDEX.Size = New System.Drawing.Size(933, 510)
        Me.c1fgRTNCDEX.Styles = New C1.Win.C1FlexGrid.CellStyleCollection(resources.GetString("c1fgRTNCDEX.Styles"))
        Me.c1fgRTNCDEX.TabIndex = 10
        Me.c1fgRTNCDEX.Tag = "CSS_RTNCDEXClPosn"
        '
        'tbpgClientDetails
        '
        Me.tbpgClientDetails.Controls.Add(Me.c1fgClientDetails)
        Me.tbpgClientDetails.Location = New System.Drawing.Point(4, 22)
        Me.tbpgClientDetails.Name = "tbpgClientDetails"
        Me.tbpgClientDetails.Padding = New System.Windows.Forms.Padding(3)
        Me.tbpgClientDetails.Size = New System.Drawing.Size(948, 533)
        Me.tbpgClientDetails.TabIndex = 8
        Me.tbpgClientDetails.Text = "Client Details"
        Me.tbpgClientDetails.UseVisualStyleBackColor = True
        '
        'c1fgClientDetails
        '
        Me.c1fgClientDetails.AllowEditing = False
        Me.c1fgClientDetails.Anchor = CType((((System.Windows.Forms.AnchorStyles.Top Or System.Windows.Forms.AnchorStyles.Bottom) _
            Or System.Windows.Forms.AnchorStyles.Left) _
            Or System.Windows.Forms.AnchorStyles.Right), System.Windows.Forms.AnchorStyles)
        Me.c1fgClientDetails.ColumnInfo = "10,0,0,0,0,90,Columns:0{Width:25;}" & Global.Microsoft.VisualBasic.ChrW(9)
        Me.c1fgClientDetails.Location = New System.Drawing.Point(-1, 0)
        Me.c1fgClientDetails.Name = "c1fgClientDetails"
        Me.c1fgClientDetails.Rows.Count = 1
        Me.c1fgClientDetails.Rows.DefaultSize = 18
        Me.c1fgClientDetails.Size = New System.Drawing.Size(938, 510)
        Me.c1fgClientDetails.Styles = New C1.Win.C1FlexGrid.CellStyleCollection(resources.GetString("c1fgClientDetails.Styles"))
        Me.c1fgClientDetails.TabIndex = 0
        Me.c1fgClientDetails.Tag = "CSS_ClientDetails"
        '
        'tbpgNakedSell
        '
        Me.tbpgNakedSell.Controls.Add(Me.c1fgNakedSell)
        Me.tbpgNakedSell.Location = New System.Drawing.Point(4, 22)
        Me.tbpgNakedSell.Name = "tbpgNakedSell"
        Me.tbpgNakedSell.Size = New System.Drawing.Size(948, 533)
        Me.tbpgNakedSell.TabIndex = 12
        Me.tbpgNakedSell.Text = "Naked Sell"
        Me.tbpgNakedSell.UseVisualStyleBackColor = True
        '
        'c1fgNakedSell
        '
        Me.c1fgNakedSell.AllowEditing = False
        Me.c1fgNakedSell.Anchor = CType((((System.Windows.Forms.AnchorStyles.Top Or System.Windows.Forms.AnchorStyles.Bottom) _
            Or System.Windows.Forms.AnchorStyles.Left) _
            Or System.Windows.Forms.AnchorStyles.Right), System.Windows.Forms.AnchorStyles)
        Me.c1fgNakedSell.ColumnInfo = "10,0,0,0,0,90,Columns:0{Width:25;}" & Global.Microsoft.VisualBasic.ChrW(9)
        Me.c1fgNakedSell.Font = New System.Drawing.Font("Tahoma", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.c1fgNakedSell.Location = New System.Drawing.Point(0, 0)
        Me.c1fgNakedSell.Name = "c1fgNakedSell"
        Me.c1fgNakedSell.Rows.Count = 1
        Me.c1fgNakedSell.Rows.DefaultSize = 18
        Me.c1fgNakedSell.Size = New System.Drawing.Size(933, 510)
        Me.c1fgNakedSell.Styles = New C1.Win.C1FlexGrid.CellStyleCollection(resources.GetString("c1fgNakedSell.Styles"))
        Me.c1fgNakedSell.TabIndex = 11
        Me.c1fgNakedSell.Tag = "CSS_NakedSell"
        '
        'tbpgNadiFinance
        '
        Me.tbpgNadiFinance.Controls.Add(Me.c1fgNadiFinance)
        Me.tbpgNadiFinance.Location = New System.Drawing.Point(4, 22)
        Me.tbpgNadiFinance.Name = "tbpgNadiFinance"
        Me.tbpgNadiFinance.Size = New System.Drawing.Size(948, 533)
        Me.tbpgNadiFinance.TabIndex = 11
        Me.tbpgNadiFinance.Text = "NBFC"
        Me.tbpgNadiFinance.UseVisualStyleBackColor = True
        '
        'c1fgNadiFinance
        '
        Me.c1fgNadiFinance.AllowEditing = False
        Me.c1fgNadiFinance.Anchor = CType((((System.Windows.Forms.AnchorStyles.Top Or System.Windows.Forms.AnchorStyles.Bottom) _
            Or System.Windows.Forms.AnchorStyles.Left) _
            Or System.Windows.Forms.AnchorStyles.Right), System.Windows.Forms.AnchorStyles)
        Me.c1fgNadiFinance.ColumnInfo = "1,0,0,0,0,90,Columns:0{Width:25;}" & Global.Microsoft.VisualBasic.ChrW(9)
        Me.c1fgNadiFinance.Location = New System.Drawing.Point(-3, 0)
        Me.c1fgNadiFinance.Name = "c1fgNadiFinance"
        Me.c1fgNadiFinance.Rows.Count = 1
        Me.c1fgNadiFinance.Rows.DefaultSize = 18
        Me.c1fgNadiFinance.Size = New System.Drawing.Size(938, 510)
        Me.c1fgNadiFinance.Styles = New C1.Win.C1FlexGrid.CellStyleCollection(resources.GetString("c1fgNadiFinance.Styles"))
        Me.c1fgNadiFinance.TabIndex = 1
        Me.c1fgNadiFinance.Tag = "CSS_NadiFinance"
        '
        'tbpgNSESX
        '
        Me.tbpgNSESX.Controls.Add(Me.c1fgRTNSESX)
        Me.tbpgNSESX.Location = New System.Drawing.Point(4, 22)
        Me.tbpgNSESX.Name = "tbpgNSESX"
        Me.tbpgNSESX.Size = New System.Drawing.Size(948, 533)
        Me.tbpgNSESX.TabIndex = 13
        Me.tbpgNSESX.Text = "Real Time NSE-SX"
        Me.tbpgNSESX.UseVisualStyleBackColor = True
        '
        'c1fgRTNSESX
        '
        Me.c1fgRTNSESX.AllowEditing = False
        Me.c1fgRTNSESX.Anchor = CType((((System.Windows.Forms.AnchorStyles.Top Or System.Windows.Forms.AnchorStyles.Bottom) _
            Or System.Windows.Forms.AnchorStyles.Left) _
            Or System.Windows.Forms.AnchorStyles.Right), System.Windows.Forms.AnchorStyles)
        Me.c1fgRTNSESX.ColumnInfo = "10,0,0,0,0,90,Columns:0{Width:25;}" & Global.Microsoft.VisualBasic.ChrW(9)
        Me.c1fgRTNSESX.Location = New System.Drawing.Point(1, 0)
        Me.c1fgRTNSESX.Name = "c1fgRTNSESX"
        Me.c1fgRTNSESX.Rows.Count = 1
        Me.c1fgRTNSESX.Rows.DefaultSize = 18
        Me.c1fgRTNSESX.Size = New System.Drawing.Size(933, 510)
        Me.c1fgRTNSESX.Styles = New C1.Win.C1FlexGrid.CellStyleCollection(resources.GetString("c1fgRTNSESX.Styles"))
        Me.c1fgRTNSESX.TabIndex = 11
        Me.c1fgRTNSESX.Tag = "CSS_RTNSESX"
        '
        'tbpgMCXSX
        '
        Me.tbpgMCXSX.Controls.Add(Me.c1fgRTMCXSX)
        Me.tbpgMCXSX.Location = New System.Drawing.Point(4, 22)
        Me.tbpgMCXSX.Name = "tbpgMCXSX"
        Me.tbpgMCXSX.Size = New System.Drawing.Size(948, 533)
        Me.tbpgMCXSX.TabIndex = 14
        Me.tbpgMCXSX.Text = "Real Time MCX-SX"
        Me.tbpgMCXSX.UseVisualStyleBackColor = True
        '
        'c1fgRTMCXSX
        '
        Me.c1fgRTMCXSX.AllowEditing = False
        Me.c1fgRTMCXSX.Anchor = CType((((System.Windows.Forms.AnchorStyles.Top Or System.Windows.Forms.AnchorStyles.Bottom) _
            Or System.Windows.Forms.AnchorStyles.Left) _
            Or System.Windows.Forms.AnchorStyles.Right), System.Windows.Forms.AnchorStyles)
        Me.c1fgRTMCXSX.ColumnInfo = "10,0,0,0,0,90,Columns:0{Width:25;}" & Global.Microsoft.VisualBasic.ChrW(9)
        Me.c1fgRTMCXSX.Location = New System.Drawing.Point(0, 0)
        Me.c1fgRTMCXSX.Name = "c1fgRTMCXSX"
        Me.c1fgRTMCXSX.Rows.Count = 1
        Me.c1fgRTMCXSX.Rows.DefaultSize = 18
        Me.c1fgRTMCXSX.Size = New System.Drawing.Size(933, 510)
        Me.c1fgRTMCXSX.Styles = New C1.Win.C1FlexGrid.CellStyleCollection(resources.GetString("c1fgRTMCXSX.Styles"))
        Me.c1fgRTMCXSX.TabIndex = 11
        Me.c1fgRTMCXSX.Tag = "CSS_RTMCXSX"
        '
        'lblPercent
        '
        Me.lblPercent.AutoSize = True
        Me.lblPercent.Font = New System.Drawing.Font("Tahoma", 9.75!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.lblPercent.ForeColor = System.Drawing.Color.Red
        Me.lblPercent.Location = New System.Drawing.Point(926, 31)
        Me.lblPercent.Name = "lblPercent"
        Me.lblPercent.Size = New System.Drawing.Size(22, 16)
        Me.lblPercent.TabIndex = 5
        Me.lblPercent.Text = "%"
        '
        'cmnuCRISP
        '
        Me.cmnuCRISP.Items.AddRange(New System.Windows.Forms.ToolStripItem() {Me.cmnuRefresh, Me.cmnuGridSettings, Me.cmnuSaveAs})
        Me.cmnuCRISP.Name = "cmnuCRISP"
        Me.cmnuCRISP.Size = New System.Drawing.Size(175, 70)
        '
        'cmnuRefresh
        '
        Me.cmnuRefresh.Name = "cmnuRefresh"
        Me.cmnuRefresh.ShortcutKeys = System.Windows.Forms.Keys.F5
        Me.cmnuRefresh.Size = New System.Drawing.Size(174, 22)
        Me.cmnuRefresh.Text = "Refresh"
        '
        'cmnuGridSettings
        '
        Me.cmnuGridSettings.DropDownItems.AddRange(New System.Windows.Forms.ToolStripItem() {Me.cmnu_Grd_HideCols, Me.cmnu_Grd_UnhideCols})
        Me.cmnuGridSettings.Name = "cmnuGridSettings"
        Me.cmnuGridSettings.Size = New System.Drawing.Size(174, 22)
        Me.cmnuGridSettings.Text = "Hide / Unhide Cols"
        '
        'cmnu_Grd_HideCols
        '
        Me.cmnu_Grd_HideCols.Name = "cmnu_Grd_HideCols"
        Me.cmnu_Grd_HideCols.Size = New System.Drawing.Size(163, 22)
        Me.cmnu_Grd_HideCols.Text = "Hide Columns"
        '
        'cmnu_Grd_UnhideCols
        '
        Me.cmnu_Grd_UnhideCols.Name = "cmnu_Grd_UnhideCols"
        Me.cmnu_Grd_UnhideCols.Size = New System.Drawing.Size(163, 22)
        Me.cmnu_Grd_UnhideCols.Text = "Unhide Columns"
        '
        'cmnuSaveAs
        '
        Me.cmnuSaveAs.DropDownItems.AddRange(New System.Windows.Forms.ToolStripItem() {Me.cmnu_SaveAs_Excel, Me.cmnu_SaveAs_CSV})
        Me.cmnuSaveAs.Name = "cmnuSaveAs"
        Me.cmnuSaveAs.Size = New System.Drawing.Size(174, 22)
        Me.cmnuSaveAs.Text = "Save As"
        '
        'cmnu_SaveAs_Excel
        '
        Me.cmnu_SaveAs_Excel.Name = "cmnu_SaveAs_Excel"
        Me.cmnu_SaveAs_Excel.Size = New System.Drawing.Size(cFactor, 22)
        Me.cmnu_SaveAs_Excel.Text = "Excel"
        '
        'cmnu_SaveAs_CSV
        '
        Me.cmnu_SaveAs_CSV.Name = "cmnu_SaveAs_CSV"
        Me.cmnu_SaveAs_CSV.Size = New System.Drawing.Size(cFactor, 22)
        Me.cmnu_SaveAs_CSV.Text = "CSV"
        '
        'ttHelp
        '
        Me.ttHelp.AutoPopDelay = 5000
        Me.ttHelp.InitialDelay = 50
        Me.ttHelp.ReshowDelay = 50
        '
        'grpLimit
        '
        Me.grpLimit.Controls.Add(Me.lblLimitStatus)
        Me.grpLimit.Controls.Add(Me.lblCommodity)
        Me.grpLimit.Controls.Add(Me.lblManagerVal)
        Me.grpLimit.Controls.Add(Me.lblCommVal)
        Me.grpLimit.Controls.Add(Me.lblEquityval)
        Me.grpLimit.Controls.Add(Me.lblEquity)
        Me.grpLimit.Controls.Add(Me.lblManager)
        Me.grpLimit.Location = New System.Drawing.Point(658, 6)
        Me.grpLimit.Name = "grpLimit"
        Me.grpLimit.Size = New System.Drawing.Size(251, 45)
        Me.grpLimit.TabIndex = 10
        Me.grpLimit.TabStop = False
        Me.grpLimit.Text = "Limit Details (In 000's)"
        '
        'lblLimitStatus
        '
        Me.lblLimitStatus.AutoSize = True
        Me.lblLimitStatus.Font = New System.Drawing.Font("Tahoma", 8.25!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.lblLimitStatus.ForeColor = System.Drawing.Color.Blue
        Me.lblLimitStatus.Location = New System.Drawing.Point(125, 28)
        Me.lblLimitStatus.Name = "lblLimitStatus"
        Me.lblLimitStatus.Size = New System.Drawing.Size(0, 13)
        Me.lblLimitStatus.TabIndex = 6
        '
        'lblCommodity
        '
        Me.lblCommodity.AutoSize = True
        Me.lblCommodity.ForeColor = System.Drawing.Color.Blue
        Me.lblCommodity.Location = New System.Drawing.Point(8, 28)
        Me.lblCommodity.Name = "lblCommodity"
        Me.lblCommodity.Size = New System.Drawing.Size(60, 13)
        Me.lblCommodity.TabIndex = 4
        Me.lblCommodity.Text = "Commodity"
        '
        'lblManagerVal
        '
        Me.lblManagerVal.AutoSize = True
        Me.lblManagerVal.Font = New System.Drawing.Font("Tahoma", 8.25!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.lblManagerVal.ForeColor = System.Drawing.Color.Blue
        Me.lblManagerVal.Location = New System.Drawing.Point(173, 14)
        Me.lblManagerVal.Name = "lblManagerVal"
        Me.lblManagerVal.Size = New System.Drawing.Size(0, 13)
        Me.lblManagerVal.TabIndex = 3
        Me.lblManagerVal.TextAlign = System.Drawing.ContentAlignment.TopRight
        '
        'lblCommVal
        '
        Me.lblCommVal.AutoSize = True
        Me.lblCommVal.Font = New System.Drawing.Font("Tahoma", 8.25!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.lblCommVal.ForeColor = System.Drawing.Color.Blue
        Me.lblCommVal.Location = New System.Drawing.Point(71, 28)
        Me.lblCommVal.Name = "lblCommVal"
        Me.lblCommVal.RightToLeft = System.Windows.Forms.RightToLeft.Yes
        Me.lblCommVal.Size = New System.Drawing.Size(14, 13)
        Me.lblCommVal.TabIndex = 5
        Me.lblCommVal.Text = "0"
        Me.lblCommVal.TextAlign = System.Drawing.ContentAlignment.TopRight
        '
        'lblEquityval
        '
        Me.lblEquityval.AutoSize = True
        Me.lblEquityval.Font = New System.Drawing.Font("Tahoma", 8.25!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.lblEquityval.ForeColor = System.Drawing.Color.Blue
        Me.lblEquityval.Location = New System.Drawing.Point(71, 15)
        Me.lblEquityval.Name = "lblEquityval"
        Me.lblEquityval.Size = New System.Drawing.Size(14, 13)
        Me.lblEquityval.TabIndex = 1
        Me.lblEquityval.Text = "0"
        Me.lblEquityval.TextAlign = System.Drawing.ContentAlignment.TopRight
        '
        'lblEquity
        '
        Me.lblEquity.AutoSize = True
        Me.lblEquity.ForeColor = System.Drawing.Color.Blue
        Me.lblEquity.Location = New System.Drawing.Point(31, 15)
        Me.lblEquity.Name = "lblEquity"
        Me.lblEquity.Size = New System.Drawing.Size(37, 13)
        Me.lblEquity.TabIndex = 0
        Me.lblEquity.Text = "Equity"
        '
        'lblManager
        '
        Me.lblManager.AutoSize = True
        Me.lblManager.ForeColor = System.Drawing.Color.Blue
        Me.lblManager.Location = New System.Drawing.Point(119, 14)
        Me.lblManager.Name = "lblManager"
        Me.lblManager.Size = New System.Drawing.Size(49, 13)
        Me.lblManager.TabIndex = 2
        Me.lblManager.Text = "Manager"
        '
        'btnEQLedDetails
        '
        Me.btnEQLedDetails.BackColor = System.Drawing.Color.LightSkyBlue
        Me.btnEQLedDetails.Font = New System.Drawing.Font("Tahoma", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.btnEQLedDetails.Location = New System.Drawing.Point(8, 86)
        Me.btnEQLedDetails.Name = "btnEQLedDetails"
        Me.btnEQLedDetails.Size = New System.Drawing.Size(53, 23)
        Me.btnEQLedDetails.TabIndex = 7
        Me.btnEQLedDetails.Text = "EQUITY"
        Me.btnEQLedDetails.UseVisualStyleBackColor = False
        '
        'btnLimitReq
        '
        Me.btnLimitReq.BackColor = System.Drawing.Color.LightSkyBlue
        Me.btnLimitReq.Enabled = False
        Me.btnLimitReq.Location = New System.Drawing.Point(1051, 27)
        Me.btnLimitReq.Name = "btnLimitReq"
        Me.btnLimitReq.Size = New System.Drawing.Size(91, 23)
        Me.btnLimitReq.TabIndex = 15
        Me.btnLimitReq.Text = "Limit Request"
        Me.btnLimitReq.UseVisualStyleBackColor = False
        Me.btnLimitReq.Visible = False
        '
        'btnCommLedDetails
        '
        Me.btnCommLedDetails.BackColor = System.Drawing.Color.LightSkyBlue
        Me.btnCommLedDetails.Font = New System.Drawing.Font("Tahoma", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.btnCommLedDetails.Location = New System.Drawing.Point(72, 85)
        Me.btnCommLedDetails.Name = "btnCommLedDetails"
        Me.btnCommLedDetails.Size = New System.Drawing.Size(53, 23)
        Me.btnCommLedDetails.TabIndex = 16
        Me.btnCommLedDetails.Text = "COMM"
        Me.btnCommLedDetails.UseVisualStyleBackColor = False
        '
        'cmnuCRISP1
        '
        Me.cmnuCRISP1.Items.AddRange(New System.Windows.Forms.ToolStripItem() {Me.cmnu_MarginDataForFamilyCode})
        Me.cmnuCRISP1.Name = "cmnuCRISP1"
        Me.cmnuCRISP1.Size = New System.Drawing.Size(224, 26)
        '
        'cmnu_MarginDataForFamilyCode
        '
        Me.cmnu_MarginDataForFamilyCode.Name = "cmnu_MarginDataForFamilyCode"
        Me.cmnu_MarginDataForFamilyCode.Size = New System.Drawing.Size(223, 22)
        Me.cmnu_MarginDataForFamilyCode.Text = "Margin Data for FamilyCode"
        '
        'btnNBFCLedDetails
        '
        Me.btnNBFCLedDetails.BackColor = System.Drawing.Color.LightSkyBlue
        Me.btnNBFCLedDetails.Font = New System.Drawing.Font("Tahoma", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.btnNBFCLedDetails.Location = New System.Drawing.Point(135, 85)
        Me.btnNBFCLedDetails.Name = "btnNBFCLedDetails"
        Me.btnNBFCLedDetails.Size = New System.Drawing.Size(53, 23)
        Me.btnNBFCLedDetails.TabIndex = 17
        Me.btnNBFCLedDetails.Text = "NBFC"
        Me.btnNBFCLedDetails.UseVisualStyleBackColor = False
        '
        'frmClientsSnapShot
        '
        Me.AutoScaleDimensions = New System.Drawing.SizeF(6.0!, 13.0!)
        Me.AutoScaleMode = System.Windows.Forms.AutoScaleMode.Font
        Me.AutoScroll = True
        Me.BackColor = System.Drawing.Color.Azure
        Me.ClientSize = New System.Drawing.Size(1167, 644)
        Me.Controls.Add(Me.grpLimit)
        Me.Controls.Add(Me.tbcClientPosn)
        Me.Controls.Add(Me.btnLimitReq)
        Me.Controls.Add(Me.btnEQLedDetails)
        Me.Controls.Add(Me.c1fgClPersonalDetails)
        Me.Controls.Add(Me.lblPersonalDetails)
        Me.Controls.Add(Me.btnNBFCLedDetails)
        Me.Controls.Add(Me.btnCommLedDetails)
        Me.Controls.Add(Me.lblPercent)
        Me.Controls.Add(Me.lblHierarchy)
        Me.Controls.Add(Me.pnlStrip)
        Me.Controls.Add(Me.grpTradesTO)
        Me.Controls.Add(Me.lblHoldingPercent)
        Me.Controls.Add(Me.c1fgHoldingPerC)
        Me.Controls.Add(Me.grpTotals)
        Me.Controls.Add(Me.c1fgLedgerBalances)
        Me.Controls.Add(Me.lblLedgerBalances)
        Me.Controls.Add(Me.lblClientCode)
        Me.Controls.Add(Me.xtbClientCode)
        Me.Controls.Add(Me.lblRiskPerC)
        Me.Font = New System.Drawing.Font("Tahoma", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.KeyPreview = True
        Me.MinimumSize = New System.Drawing.Size(1106, 648)
        Me.Name = "frmClientsSnapShot"
        Me.StartPosition = System.Windows.Forms.FormStartPosition.CenterScreen
        Me.Text = "C L I E N T   S N A P S H O T"
        Me.grpTradesTO.ResumeLayout(False)
        Me.grpTradesTO.PerformLayout()
        Me.grpTotals.ResumeLayout(False)
        Me.grpTotals.PerformLayout()
        CType(Me.c1fgHoldingPerC, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.c1fgClPersonalDetails, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.c1fgLedgerBalances, System.ComponentModel.ISupportInitialize).EndInit()
        Me.tbcClientPosn.ResumeLayout(False)
        Me.tbpgHoldnPosn.ResumeLayout(False)
        CType(Me.c1fgHoldingPosn, System.ComponentModel.ISupportInitialize).EndInit()
        Me.tbpgRTCash.ResumeLayout(False)
        CType(Me.c1fgRTCash, System.ComponentModel.ISupportInitialize).EndInit()
        Me.tbpgRTFNO.ResumeLayout(False)
        CType(Me.c1fgRTFNO, System.ComponentModel.ISupportInitialize).EndInit()
        Me.tbpgTrades.ResumeLayout(False)
        CType(Me.c1fgTrades, System.ComponentModel.ISupportInitialize).EndInit()
        Me.tbpgRTMCX.ResumeLayout(False)
        CType(Me.c1fgRTMCX, System.ComponentModel.ISupportInitialize).EndInit()
        Me.tbpgRTNCDEX.ResumeLayout(False)
        CType(Me.c1fgRTNCDEX, System.ComponentModel.ISupportInitialize).EndInit()
        Me.tbpgClientDetails.ResumeLayout(False)
        CType(Me.c1fgClientDetails, System.ComponentModel.ISupportInitialize).EndInit()
        Me.tbpgNakedSell.ResumeLayout(False)
        CType(Me.c1fgNakedSell, System.ComponentModel.ISupportInitialize).EndInit()
        Me.tbpgNadiFinance.ResumeLayout(False)
        CType(Me.c1fgNadiFinance, System.ComponentModel.ISupportInitialize).EndInit()
        Me.tbpgNSESX.ResumeLayout(False)
        CType(Me.c1fgRTNSESX, System.ComponentModel.ISupportInitialize).EndInit()
        Me.tbpgMCXSX.ResumeLayout(False)
        CType(Me.c1fgRTMCXSX, System.ComponentModel.ISupportInitialize).EndInit()
        Me.cmnuCRISP.ResumeLayout(False)
        Me.grpLimit.ResumeLayout(False)
        Me.grpLimit.PerformLayout()
        Me.cmnuCRISP1.ResumeLayout(False)
        Me.ResumeLayout(False)
        Me.PerformLayout()

    End Sub

End Class
End Namespace
