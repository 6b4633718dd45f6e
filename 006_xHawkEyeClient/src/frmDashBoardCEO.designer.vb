Imports C1.Win.C1FlexGrid
Imports System.ComponentModel
Namespace xHawkEyeClient
Partial Public Class frmDashBoardCEO
    Inherits System.Windows.Forms.Form


    'NOTE: The following procedure is required by the Windows Form Designer
    'It can be modified using the Windows Form Designer.  
    'Do not modify it using the code editor.
    <System.Diagnostics.DebuggerStepThrough()> _
    Private Sub InitializeComponent()
        Me.components = New System.ComponentModel.Container
        Dim resources As System.ComponentModel.ComponentResourceManager = New System.ComponentModel.ComponentResourceManager(GetType(frmDashBoardCEO))
        Me.c1fgActTraders = New C1.Win.C1FlexGrid.C1FlexGrid
        Me.tbcTopScrips = New System.Windows.Forms.TabControl
        Me.tbpgTopScripNC = New System.Windows.Forms.TabPage
        Me.tbpgTopScripBC = New System.Windows.Forms.TabPage
        Me.tbpgTopScripNF = New System.Windows.Forms.TabPage
        Me.tbcTopM2MSeg = New System.Windows.Forms.TabControl
        Me.tbpgM2MOverallPft = New System.Windows.Forms.TabPage
        Me.tbpgM2MNCPft = New System.Windows.Forms.TabPage
        Me.tbpgM2MBCPft = New System.Windows.Forms.TabPage
        Me.tbpgM2MNFPft = New System.Windows.Forms.TabPage
        Me.c1fgM2M = New C1.Win.C1FlexGrid.C1FlexGrid
        Me.tbcTopM2M = New System.Windows.Forms.TabControl
        Me.tbpgTopM2MPft = New System.Windows.Forms.TabPage
        Me.tbpgTopM2MLs = New System.Windows.Forms.TabPage
        Me.tbcTopMgn = New System.Windows.Forms.TabControl
        Me.tbpgMgnNF = New System.Windows.Forms.TabPage
        Me.c1fgMgn = New C1.Win.C1FlexGrid.C1FlexGrid
        Me.lblCurrentExpoVal = New System.Windows.Forms.Label
        Me.lblCurrentSpanVal = New System.Windows.Forms.Label
        Me.grpActTraders = New System.Windows.Forms.GroupBox
        Me.grpSegWise = New System.Windows.Forms.GroupBox
        Me.gbM2M = New System.Windows.Forms.GroupBox
        Me.Label4 = New System.Windows.Forms.Label
        Me.lblFNOM2M = New System.Windows.Forms.Label
        Me.lblFNOM2MVal = New System.Windows.Forms.Label
        Me.grpTO_OtherSeg = New System.Windows.Forms.GroupBox
        Me.c1fgTO_OtherSeg = New C1.Win.C1FlexGrid.C1FlexGrid
        Me.grpLSRatio = New System.Windows.Forms.GroupBox
        Me.Label3 = New System.Windows.Forms.Label
        Me.Label2 = New System.Windows.Forms.Label
        Me.Label1 = New System.Windows.Forms.Label
        Me.lblLng = New System.Windows.Forms.Label
        Me.lblLngVal = New System.Windows.Forms.Label
        Me.lblLSRatio = New System.Windows.Forms.Label
        Me.lblShrt = New System.Windows.Forms.Label
        Me.lblLSRatioVal = New System.Windows.Forms.Label
        Me.grpTotals = New System.Windows.Forms.GroupBox
        Me.lblPercent = New System.Windows.Forms.Label
        Me.lblBaseCap = New System.Windows.Forms.Label
        Me.lblBaseCapVal = New System.Windows.Forms.Label
        Me.lblCurrentExposure = New System.Windows.Forms.Label
        Me.lblCurrentSpan = New System.Windows.Forms.Label
        Me.lblProvExpoVal = New System.Windows.Forms.Label
        Me.lblProvSpanVal = New System.Windows.Forms.Label
        Me.lblInitSpan = New System.Windows.Forms.Label
        Me.lblInitExpo = New System.Windows.Forms.Label
        Me.grpTO = New System.Windows.Forms.GroupBox
        Me.c1fgTO = New C1.Win.C1FlexGrid.C1FlexGrid
        Me.grpTopScrips = New System.Windows.Forms.GroupBox
        Me.c1fgTopScrips = New C1.Win.C1FlexGrid.C1FlexGrid
        Me.grpScripWise = New System.Windows.Forms.GroupBox
        Me.grpPosLot = New System.Windows.Forms.GroupBox
        Me.c1fgPosLot = New C1.Win.C1FlexGrid.C1FlexGrid
        Me.tbcPosLotOpt = New System.Windows.Forms.TabControl
        Me.tbpgPLLongFut = New System.Windows.Forms.TabPage
        Me.tbpgPLLongOptCall = New System.Windows.Forms.TabPage
        Me.tbpgPLLongOptPut = New System.Windows.Forms.TabPage
        Me.tbpgPLLongNet = New System.Windows.Forms.TabPage
        Me.tbcPosLot = New System.Windows.Forms.TabControl
        Me.tbpgPosLotLng = New System.Windows.Forms.TabPage
        Me.tbpgPosLotShrt = New System.Windows.Forms.TabPage
        Me.grpPositn = New System.Windows.Forms.GroupBox
        Me.c1fgMktPostn = New C1.Win.C1FlexGrid.C1FlexGrid
        Me.grpSpanExpoScripWise = New System.Windows.Forms.GroupBox
        Me.c1fgSpanExpoScripWise = New C1.Win.C1FlexGrid.C1FlexGrid
        Me.tbcSpanExpoScripWise = New System.Windows.Forms.TabControl
        Me.tbpgSpanExpoSW = New System.Windows.Forms.TabPage
        Me.grpClientWise = New System.Windows.Forms.GroupBox
        Me.grpPosLotCW = New System.Windows.Forms.GroupBox
        Me.c1fgPosLotCW = New C1.Win.C1FlexGrid.C1FlexGrid
        Me.tbcPosLotOptCW = New System.Windows.Forms.TabControl
        Me.tbpgPLLongFutCW = New System.Windows.Forms.TabPage
        Me.tbpgPLLongOptCallCW = New System.Windows.Forms.TabPage
        Me.tbpgPLLongOptPutCW = New System.Windows.Forms.TabPage
        Me.tbpgPLLongNetCW = New System.Windows.Forms.TabPage
        Me.tbcPosLotCW = New System.Windows.Forms.TabControl
        Me.tbpgPosLotLongCW = New System.Windows.Forms.TabPage
        Me.tbpgPosLotShortCW = New System.Windows.Forms.TabPage
        Me.grpM2MGrpWise = New System.Windows.Forms.GroupBox
        Me.c1fgM2MGrpWise = New C1.Win.C1FlexGrid.C1FlexGrid
        Me.tbcM2MGrpWise = New System.Windows.Forms.TabControl
        Me.tbpgM2MGrpWisePft = New System.Windows.Forms.TabPage
        Me.tbpgM2MGrpWiseLs = New System.Windows.Forms.TabPage
        Me.grpSpanExpo = New System.Windows.Forms.GroupBox
        Me.grpTopM2M = New System.Windows.Forms.GroupBox
        Me.cmnuCDashBrd = New System.Windows.Forms.ContextMenuStrip(Me.components)
        Me.cmnuRefresh = New System.Windows.Forms.ToolStripMenuItem
        Me.cmnuCBODPosn = New System.Windows.Forms.ToolStripMenuItem
        Me.cmnuCBODCashPosn = New System.Windows.Forms.ToolStripMenuItem
        Me.cmnuCBODFnoPosn = New System.Windows.Forms.ToolStripMenuItem
        Me.cmnuClientPosn = New System.Windows.Forms.ToolStripMenuItem
        Me.cmnuCPosnCash = New System.Windows.Forms.ToolStripMenuItem
        Me.cmnuCPosnCashSegWise = New System.Windows.Forms.ToolStripMenuItem
        Me.cmnuCPosnFNO = New System.Windows.Forms.ToolStripMenuItem
        Me.cmnuScripClMargin = New System.Windows.Forms.ToolStripMenuItem
        Me.cmnuScripWiseBCashQty = New System.Windows.Forms.ToolStripMenuItem
        Me.cmnuScripWiseNCashQty = New System.Windows.Forms.ToolStripMenuItem
        Me.cmnuScripWiseFNOQty = New System.Windows.Forms.ToolStripMenuItem
        Me.cmnuBCashClWiseTerminal = New System.Windows.Forms.ToolStripMenuItem
        Me.cmnuNCashClWiseTerminal = New System.Windows.Forms.ToolStripMenuItem
        Me.cmnuNFNOClWiseTerminal = New System.Windows.Forms.ToolStripMenuItem
        Me.mnuTBSECashTO = New System.Windows.Forms.ToolStripMenuItem
        Me.mnuTNSECashTO = New System.Windows.Forms.ToolStripMenuItem
        Me.mnuTNSEFNOTO = New System.Windows.Forms.ToolStripMenuItem
        Me.mnuOverallCashTO = New System.Windows.Forms.ToolStripMenuItem
        Me.TabPage1 = New System.Windows.Forms.TabPage
        Me.TabPage2 = New System.Windows.Forms.TabPage
        Me.TabPage3 = New System.Windows.Forms.TabPage
        CType(Me.c1fgActTraders, System.ComponentModel.ISupportInitialize).BeginInit()
        Me.tbcTopScrips.SuspendLayout()
        Me.tbcTopM2MSeg.SuspendLayout()
        CType(Me.c1fgM2M, System.ComponentModel.ISupportInitialize).BeginInit()
        Me.tbcTopM2M.SuspendLayout()
        Me.tbcTopMgn.SuspendLayout()
        CType(Me.c1fgMgn, System.ComponentModel.ISupportInitialize).BeginInit()
        Me.grpActTraders.SuspendLayout()
        Me.grpSegWise.SuspendLayout()
        Me.gbM2M.SuspendLayout()
        Me.grpTO_OtherSeg.SuspendLayout()
        CType(Me.c1fgTO_OtherSeg, System.ComponentModel.ISupportInitialize).BeginInit()
        Me.grpLSRatio.SuspendLayout()
        Me.grpTotals.SuspendLayout()
        Me.grpTO.SuspendLayout()
        CType(Me.c1fgTO, System.ComponentModel.ISupportInitialize).BeginInit()
        Me.grpTopScrips.SuspendLayout()
        CType(Me.c1fgTopScrips, System.ComponentModel.ISupportInitialize).BeginInit()
        Me.grpScripWise.SuspendLayout()
        Me.grpPosLot.SuspendLayout()
        CType(Me.c1fgPosLot, System.ComponentModel.ISupportInitialize).BeginInit()
        Me.tbcPosLotOpt.SuspendLayout()
        Me.tbcPosLot.SuspendLayout()
        Me.grpPositn.SuspendLayout()
        CType(Me.c1fgMktPostn, System.ComponentModel.ISupportInitialize).BeginInit()
        Me.grpSpanExpoScripWise.SuspendLayout()
        CType(Me.c1fgSpanExpoScripWise, System.ComponentModel.ISupportInitialize).BeginInit()
        Me.tbcSpanExpoScripWise.SuspendLayout()
        Me.grpClientWise.SuspendLayout()
        Me.grpPosLotCW.SuspendLayout()
        CType(Me.c1fgPosLotCW, System.ComponentModel.ISupportInitialize).BeginInit()
        Me.tbcPosLotOptCW.SuspendLayout()
        Me.tbcPosLotCW.SuspendLayout()
        Me.grpM2MGrpWise.SuspendLayout()
        CType(Me.c1fgM2MGrpWise, System.ComponentModel.ISupportInitialize).BeginInit()
        Me.tbcM2MGrpWise.SuspendLayout()
        Me.grpSpanExpo.SuspendLayout()
        Me.grpTopM2M.SuspendLayout()
        Me.cmnuCDashBrd.SuspendLayout()
        Me.SuspendLayout()
        '
        'c1fgActTraders
        '
        Me.c1fgActTraders.AllowDragging = C1.Win.C1FlexGrid.AllowDraggingEnum.None
        Me.c1fgActTraders.AllowEditing = False
        Me.c1fgActTraders.BackColor = System.Drawing.Color.OldLace
        Me.c1fgActTraders.ColumnInfo = "0,0,0,0,0,90,Columns:"
        Me.c1fgActTraders.ForeColor = System.Drawing.Color.Black
        Me.c1fgActTraders.Location = New System.Drawing.Point(5, 15)
        Me.c1fgActTraders.Name = "c1fgActTraders"
        Me.c1fgActTraders.Rows.Count = 6
        Me.c1fgActTraders.Rows.DefaultSize = 18
        Me.c1fgActTraders.Rows.Fixed = 0
        Me.c1fgActTraders.ScrollBars = System.Windows.Forms.ScrollBars.Horizontal
        Me.c1fgActTraders.Size = New System.Drawing.Size(105, 112)
        Me.c1fgActTraders.Styles = New C1.Win.C1FlexGrid.CellStyleCollection(resources.GetString("c1fgActTraders.Styles"))
        Me.c1fgActTraders.TabIndex = 5
        '
        'tbcTopScrips
        '
        Me.tbcTopScrips.Controls.Add(Me.tbpgTopScripNC)
        Me.tbcTopScrips.Controls.Add(Me.tbpgTopScripBC)
        Me.tbcTopScrips.Controls.Add(Me.tbpgTopScripNF)
        Me.tbcTopScrips.Location = New System.Drawing.Point(5, 16)
        Me.tbcTopScrips.Name = "tbcTopScrips"
        Me.tbcTopScrips.SelectedIndex = 0
        Me.tbcTopScrips.Size = New System.Drawing.Size(129, 20)
        Me.tbcTopScrips.TabIndex = 9
        '
        'tbpgTopScripNC
        '
        Me.tbpgTopScripNC.Location = New System.Drawing.Point(4, 22)
        Me.tbpgTopScripNC.Name = "tbpgTopScripNC"
        Me.tbpgTopScripNC.Padding = New System.Windows.Forms.Padding(3)
        Me.tbpgTopScripNC.Size = New System.Drawing.Size(121, 0)
        Me.tbpgTopScripNC.TabIndex = 0
        Me.tbpgTopScripNC.Text = "NSE"
        Me.tbpgTopScripNC.UseVisualStyleBackColor = True
        '
        'tbpgTopScripBC
        '
        Me.tbpgTopScripBC.Location = New System.Drawing.Point(4, 22)
        Me.tbpgTopScripBC.Name = "tbpgTopScripBC"
        Me.tbpgTopScripBC.Padding = New System.Windows.Forms.Padding(3)
        Me.tbpgTopScripBC.Size = New System.Drawing.Size(121, 0)
        Me.tbpgTopScripBC.TabIndex = 1
        Me.tbpgTopScripBC.Text = "BSE"
        Me.tbpgTopScripBC.UseVisualStyleBackColor = True
        '
        'tbpgTopScripNF
        '
        Me.tbpgTopScripNF.Location = New System.Drawing.Point(4, 22)
        Me.tbpgTopScripNF.Name = "tbpgTopScripNF"
        Me.tbpgTopScripNF.Size = New System.Drawing.Size(121, 0)
        Me.tbpgTopScripNF.TabIndex = 2
        Me.tbpgTopScripNF.Text = "FNO"
        Me.tbpgTopScripNF.UseVisualStyleBackColor = True
        '
        'tbcTopM2MSeg
        '
        Me.tbcTopM2MSeg.Controls.Add(Me.tbpgM2MOverallPft)
        Me.tbcTopM2MSeg.Controls.Add(Me.tbpgM2MNCPft)
        Me.tbcTopM2MSeg.Controls.Add(Me.tbpgM2MBCPft)
        Me.tbcTopM2MSeg.Controls.Add(Me.tbpgM2MNFPft)
        Me.tbcTopM2MSeg.Location = New System.Drawing.Point(5, 34)
        Me.tbcTopM2MSeg.Name = "tbcTopM2MSeg"
        Me.tbcTopM2MSeg.SelectedIndex = 0
        Me.tbcTopM2MSeg.Size = New System.Drawing.Size(175, 20)
        Me.tbcTopM2MSeg.TabIndex = 10
        '
        'tbpgM2MOverallPft
        '
        Me.tbpgM2MOverallPft.Location = New System.Drawing.Point(4, 22)
        Me.tbpgM2MOverallPft.Name = "tbpgM2MOverallPft"
        Me.tbpgM2MOverallPft.Padding = New System.Windows.Forms.Padding(3)
        Me.tbpgM2MOverallPft.Size = New System.Drawing.Size(167, 0)
        Me.tbpgM2MOverallPft.TabIndex = 0
        Me.tbpgM2MOverallPft.Text = "Overall"
        Me.tbpgM2MOverallPft.UseVisualStyleBackColor = True
        '
        'tbpgM2MNCPft
        '
        Me.tbpgM2MNCPft.Location = New System.Drawing.Point(4, 22)
        Me.tbpgM2MNCPft.Name = "tbpgM2MNCPft"
        Me.tbpgM2MNCPft.Padding = New System.Windows.Forms.Padding(3)
        Me.tbpgM2MNCPft.Size = New System.Drawing.Size(167, 0)
        Me.tbpgM2MNCPft.TabIndex = 1
        Me.tbpgM2MNCPft.Text = "NSE"
        Me.tbpgM2MNCPft.UseVisualStyleBackColor = True
        '
        'tbpgM2MBCPft
        '
        Me.tbpgM2MBCPft.Location = New System.Drawing.Point(4, 22)
        Me.tbpgM2MBCPft.Name = "tbpgM2MBCPft"
        Me.tbpgM2MBCPft.Size = New System.Drawing.Size(167, 0)
        Me.tbpgM2MBCPft.TabIndex = 2
        Me.tbpgM2MBCPft.Text = "BSE"
        Me.tbpgM2MBCPft.UseVisualStyleBackColor = True
        '
        'tbpgM2MNFPft
        '
        Me.tbpgM2MNFPft.Location = New System.Drawing.Point(4, 22)
        Me.tbpgM2MNFPft.Name = "tbpgM2MNFPft"
        Me.tbpgM2MNFPft.Size = New System.Drawing.Size(167, 0)
        Me.tbpgM2MNFPft.TabIndex = 3
        Me.tbpgM2MNFPft.Text = "FNO"
        Me.tbpgM2MNFPft.UseVisualStyleBackColor = True
        '
        'c1fgM2M
        '
        Me.c1fgM2M.AllowDragging = C1.Win.C1FlexGrid.AllowDraggingEnum.None
        Me.c1fgM2M.AllowEditing = False
        Me.c1fgM2M.BackColor = System.Drawing.Color.OldLace
        Me.c1fgM2M.ColumnInfo = "0,0,0,0,0,90,Columns:"
        Me.c1fgM2M.ForeColor = System.Drawing.Color.Black
        Me.c1fgM2M.Location = New System.Drawing.Point(5, 55)
        Me.c1fgM2M.Name = "c1fgM2M"
        Me.c1fgM2M.Rows.Count = 11
        Me.c1fgM2M.Rows.DefaultSize = 18
        Me.c1fgM2M.Rows.Fixed = 0
        Me.c1fgM2M.ScrollBars = System.Windows.Forms.ScrollBars.Horizontal
        Me.c1fgM2M.Size = New System.Drawing.Size(174, 203)
        Me.c1fgM2M.Styles = New C1.Win.C1FlexGrid.CellStyleCollection(resources.GetString("c1fgM2M.Styles"))
        Me.c1fgM2M.TabIndex = 8
        '
        'tbcTopM2M
        '
        Me.tbcTopM2M.Controls.Add(Me.tbpgTopM2MPft)
        Me.tbcTopM2M.Controls.Add(Me.tbpgTopM2MLs)
        Me.tbcTopM2M.Location = New System.Drawing.Point(6, 16)
        Me.tbcTopM2M.Name = "tbcTopM2M"
        Me.tbcTopM2M.SelectedIndex = 0
        Me.tbcTopM2M.Size = New System.Drawing.Size(87, 20)
        Me.tbcTopM2M.TabIndex = 12
        '
        'tbpgTopM2MPft
        '
        Me.tbpgTopM2MPft.Location = New System.Drawing.Point(4, 22)
        Me.tbpgTopM2MPft.Name = "tbpgTopM2MPft"
        Me.tbpgTopM2MPft.Padding = New System.Windows.Forms.Padding(3)
        Me.tbpgTopM2MPft.Size = New System.Drawing.Size(79, 0)
        Me.tbpgTopM2MPft.TabIndex = 0
        Me.tbpgTopM2MPft.Text = "Profit"
        Me.tbpgTopM2MPft.UseVisualStyleBackColor = True
        '
        'tbpgTopM2MLs
        '
        Me.tbpgTopM2MLs.Location = New System.Drawing.Point(4, 22)
        Me.tbpgTopM2MLs.Name = "tbpgTopM2MLs"
        Me.tbpgTopM2MLs.Padding = New System.Windows.Forms.Padding(3)
        Me.tbpgTopM2MLs.Size = New System.Drawing.Size(79, 0)
        Me.tbpgTopM2MLs.TabIndex = 1
        Me.tbpgTopM2MLs.Text = "Loss"
        Me.tbpgTopM2MLs.UseVisualStyleBackColor = True
        '
        'tbcTopMgn
        '
        Me.tbcTopMgn.Controls.Add(Me.tbpgMgnNF)
        Me.tbcTopMgn.Location = New System.Drawing.Point(6, 16)
        Me.tbcTopMgn.Name = "tbcTopMgn"
        Me.tbcTopMgn.SelectedIndex = 0
        Me.tbcTopMgn.Size = New System.Drawing.Size(60, 20)
        Me.tbcTopMgn.TabIndex = 14
        '
        'tbpgMgnNF
        '
        Me.tbpgMgnNF.Location = New System.Drawing.Point(4, 22)
        Me.tbpgMgnNF.Name = "tbpgMgnNF"
        Me.tbpgMgnNF.Size = New System.Drawing.Size(52, 0)
        Me.tbpgMgnNF.TabIndex = 2
        Me.tbpgMgnNF.Text = "NSE FNO"
        Me.tbpgMgnNF.UseVisualStyleBackColor = True
        '
        'c1fgMgn
        '
        Me.c1fgMgn.AllowDragging = C1.Win.C1FlexGrid.AllowDraggingEnum.None
        Me.c1fgMgn.AllowEditing = False
        Me.c1fgMgn.BackColor = System.Drawing.Color.OldLace
        Me.c1fgMgn.ColumnInfo = "0,0,0,0,0,90,Columns:"
        Me.c1fgMgn.ForeColor = System.Drawing.Color.Black
        Me.c1fgMgn.Location = New System.Drawing.Point(6, 37)
        Me.c1fgMgn.Name = "c1fgMgn"
        Me.c1fgMgn.Rows.Count = 11
        Me.c1fgMgn.Rows.DefaultSize = 18
        Me.c1fgMgn.Rows.Fixed = 0
        Me.c1fgMgn.ScrollBars = System.Windows.Forms.ScrollBars.Horizontal
        Me.c1fgMgn.Size = New System.Drawing.Size(200, 203)
        Me.c1fgMgn.Styles = New C1.Win.C1FlexGrid.CellStyleCollection(resources.GetString("c1fgMgn.Styles"))
        Me.c1fgMgn.TabIndex = 8
        '
        'lblCurrentExpoVal
        '
        Me.lblCurrentExpoVal.AutoSize = True
        Me.lblCurrentExpoVal.Font = New System.Drawing.Font("Tahoma", 8.25!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.lblCurrentExpoVal.ForeColor = System.Drawing.Color.Red
        Me.lblCurrentExpoVal.Location = New System.Drawing.Point(107, 62)
        Me.lblCurrentExpoVal.Name = "lblCurrentExpoVal"
        Me.lblCurrentExpoVal.Size = New System.Drawing.Size(14, 13)
        Me.lblCurrentExpoVal.TabIndex = 18
        Me.lblCurrentExpoVal.Text = "0"
        Me.lblCurrentExpoVal.TextAlign = System.Drawing.ContentAlignment.TopRight
        '
        'lblCurrentSpanVal
        '
        Me.lblCurrentSpanVal.AutoSize = True
        Me.lblCurrentSpanVal.Font = New System.Drawing.Font("Tahoma", 8.25!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.lblCurrentSpanVal.ForeColor = System.Drawing.Color.Red
        Me.lblCurrentSpanVal.Location = New System.Drawing.Point(107, 41)
        Me.lblCurrentSpanVal.Name = "lblCurrentSpanVal"
        Me.lblCurrentSpanVal.RightToLeft = System.Windows.Forms.RightToLeft.Yes
        Me.lblCurrentSpanVal.Size = New System.Drawing.Size(14, 13)
        Me.lblCurrentSpanVal.TabIndex = 17
        Me.lblCurrentSpanVal.Text = "0"
        Me.lblCurrentSpanVal.TextAlign = System.Drawing.ContentAlignment.TopRight
        '
        'grpActTraders
        '
        Me.grpActTraders.Controls.Add(Me.c1fgActTraders)
        Me.grpActTraders.Location = New System.Drawing.Point(362, 21)
        Me.grpActTraders.Name = "grpActTraders"
        Me.grpActTraders.Size = New System.Drawing.Size(114, 131)
        Me.grpActTraders.TabIndex = 17
        Me.grpActTraders.TabStop = False
        Me.grpActTraders.Text = "Active Traders"
        '
        'grpSegWise
        '
        Me.grpSegWise.Anchor = CType((System.Windows.Forms.AnchorStyles.Left Or System.Windows.Forms.AnchorStyles.Right), System.Windows.Forms.AnchorStyles)
        Me.grpSegWise.Controls.Add(Me.gbM2M)
        Me.grpSegWise.Controls.Add(Me.grpTO_OtherSeg)
        Me.grpSegWise.Controls.Add(Me.grpLSRatio)
        Me.grpSegWise.Controls.Add(Me.grpTotals)
        Me.grpSegWise.Controls.Add(Me.grpTO)
        Me.grpSegWise.Controls.Add(Me.grpActTraders)
        Me.grpSegWise.Location = New System.Drawing.Point(4, 4)
        Me.grpSegWise.Name = "grpSegWise"
        Me.grpSegWise.Size = New System.Drawing.Size(900, 164)
        Me.grpSegWise.TabIndex = 18
        Me.grpSegWise.TabStop = False
        Me.grpSegWise.Text = "Segment Wise Reports"
        '
        'gbM2M
        '
        Me.gbM2M.Controls.Add(Me.Label4)
        Me.gbM2M.Controls.Add(Me.lblFNOM2M)
        Me.gbM2M.Controls.Add(Me.lblFNOM2MVal)
        Me.gbM2M.Location = New System.Drawing.Point(727, 102)
        Me.gbM2M.Name = "gbM2M"
        Me.gbM2M.Size = New System.Drawing.Size(166, 50)
        Me.gbM2M.TabIndex = 75
        Me.gbM2M.TabStop = False
        Me.gbM2M.Text = "M2M(In Lacs)"
        '
        'Label4
        '
        Me.Label4.AutoSize = True
        Me.Label4.Font = New System.Drawing.Font("Tahoma", 8.25!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Label4.ForeColor = System.Drawing.Color.Blue
        Me.Label4.Location = New System.Drawing.Point(55, 22)
        Me.Label4.Name = "Label4"
        Me.Label4.Size = New System.Drawing.Size(16, 13)
        Me.Label4.TabIndex = 77
        Me.Label4.Text = "="
        Me.Label4.TextAlign = System.Drawing.ContentAlignment.TopRight
        '
        'lblFNOM2M
        '
        Me.lblFNOM2M.AutoSize = True
        Me.lblFNOM2M.ForeColor = System.Drawing.Color.Blue
        Me.lblFNOM2M.Location = New System.Drawing.Point(6, 22)
        Me.lblFNOM2M.Name = "lblFNOM2M"
        Me.lblFNOM2M.Size = New System.Drawing.Size(50, 13)
        Me.lblFNOM2M.TabIndex = 76
        Me.lblFNOM2M.Text = "FNOM2M"
        '
        'lblFNOM2MVal
        '
        Me.lblFNOM2MVal.AutoSize = True
        Me.lblFNOM2MVal.Font = New System.Drawing.Font("Tahoma", 8.25!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.lblFNOM2MVal.ForeColor = System.Drawing.Color.Red
        Me.lblFNOM2MVal.Location = New System.Drawing.Point(73, 23)
        Me.lblFNOM2MVal.Name = "lblFNOM2MVal"
        Me.lblFNOM2MVal.RightToLeft = System.Windows.Forms.RightToLeft.No
        Me.lblFNOM2MVal.Size = New System.Drawing.Size(14, 13)
        Me.lblFNOM2MVal.TabIndex = 75
        Me.lblFNOM2MVal.Text = "0"
        Me.lblFNOM2MVal.TextAlign = System.Drawing.ContentAlignment.TopRight
        '
        'grpTO_OtherSeg
        '
        Me.grpTO_OtherSeg.Controls.Add(Me.c1fgTO_OtherSeg)
        Me.grpTO_OtherSeg.Location = New System.Drawing.Point(185, 21)
        Me.grpTO_OtherSeg.Name = "grpTO_OtherSeg"
        Me.grpTO_OtherSeg.Size = New System.Drawing.Size(170, 131)
        Me.grpTO_OtherSeg.TabIndex = 74
        Me.grpTO_OtherSeg.TabStop = False
        Me.grpTO_OtherSeg.Text = "Turnover (In Crores)"
        '
        'c1fgTO_OtherSeg
        '
        Me.c1fgTO_OtherSeg.AllowDragging = C1.Win.C1FlexGrid.AllowDraggingEnum.None
        Me.c1fgTO_OtherSeg.AllowEditing = False
        Me.c1fgTO_OtherSeg.BackColor = System.Drawing.Color.OldLace
        Me.c1fgTO_OtherSeg.ColumnInfo = "0,0,0,0,0,90,Columns:"
        Me.c1fgTO_OtherSeg.ForeColor = System.Drawing.Color.Black
        Me.c1fgTO_OtherSeg.Location = New System.Drawing.Point(5, 15)
        Me.c1fgTO_OtherSeg.Name = "c1fgTO_OtherSeg"
        Me.c1fgTO_OtherSeg.Rows.Count = 7
        Me.c1fgTO_OtherSeg.Rows.DefaultSize = 18
        Me.c1fgTO_OtherSeg.Rows.Fixed = 0
        Me.c1fgTO_OtherSeg.ScrollBars = System.Windows.Forms.ScrollBars.Horizontal
        Me.c1fgTO_OtherSeg.Size = New System.Drawing.Size(161, 112)
        Me.c1fgTO_OtherSeg.Styles = New C1.Win.C1FlexGrid.CellStyleCollection(resources.GetString("c1fgTO_OtherSeg.Styles"))
        Me.c1fgTO_OtherSeg.TabIndex = 3
        '
        'grpLSRatio
        '
        Me.grpLSRatio.Controls.Add(Me.Label3)
        Me.grpLSRatio.Controls.Add(Me.Label2)
        Me.grpLSRatio.Controls.Add(Me.Label1)
        Me.grpLSRatio.Controls.Add(Me.lblLng)
        Me.grpLSRatio.Controls.Add(Me.lblLngVal)
        Me.grpLSRatio.Controls.Add(Me.lblLSRatio)
        Me.grpLSRatio.Controls.Add(Me.lblShrt)
        Me.grpLSRatio.Controls.Add(Me.lblLSRatioVal)
        Me.grpLSRatio.Location = New System.Drawing.Point(727, 21)
        Me.grpLSRatio.Name = "grpLSRatio"
        Me.grpLSRatio.Size = New System.Drawing.Size(166, 75)
        Me.grpLSRatio.TabIndex = 73
        Me.grpLSRatio.TabStop = False
        Me.grpLSRatio.Text = "Long - Short Ratio"
        '
        'Label3
        '
        Me.Label3.AutoSize = True
        Me.Label3.Font = New System.Drawing.Font("Tahoma", 8.25!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Label3.ForeColor = System.Drawing.Color.Blue
        Me.Label3.Location = New System.Drawing.Point(34, 46)
        Me.Label3.Name = "Label3"
        Me.Label3.Size = New System.Drawing.Size(16, 13)
        Me.Label3.TabIndex = 74
        Me.Label3.Text = "="
        Me.Label3.TextAlign = System.Drawing.ContentAlignment.TopRight
        '
        'Label2
        '
        Me.Label2.AutoSize = True
        Me.Label2.Font = New System.Drawing.Font("Tahoma", 8.25!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Label2.ForeColor = System.Drawing.Color.Blue
        Me.Label2.Location = New System.Drawing.Point(74, 23)
        Me.Label2.Name = "Label2"
        Me.Label2.Size = New System.Drawing.Size(16, 13)
        Me.Label2.TabIndex = 73
        Me.Label2.Text = "="
        Me.Label2.TextAlign = System.Drawing.ContentAlignment.TopRight
        '
        'Label1
        '
        Me.Label1.AutoSize = True
        Me.Label1.Font = New System.Drawing.Font("Tahoma", 8.25!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Label1.ForeColor = System.Drawing.Color.Blue
        Me.Label1.Location = New System.Drawing.Point(34, 23)
        Me.Label1.Name = "Label1"
        Me.Label1.Size = New System.Drawing.Size(10, 13)
        Me.Label1.TabIndex = 72
        Me.Label1.Text = ":"
        Me.Label1.TextAlign = System.Drawing.ContentAlignment.TopRight
        '
        'lblLng
        '
        Me.lblLng.AutoSize = True
        Me.lblLng.Font = New System.Drawing.Font("Tahoma", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.lblLng.ForeColor = System.Drawing.Color.Blue
        Me.lblLng.Location = New System.Drawing.Point(6, 23)
        Me.lblLng.Name = "lblLng"
        Me.lblLng.Size = New System.Drawing.Size(30, 13)
        Me.lblLng.TabIndex = 70
        Me.lblLng.Text = cLongOrBuy
        '
        'lblLngVal
        '
        Me.lblLngVal.AutoSize = True
        Me.lblLngVal.Font = New System.Drawing.Font("Tahoma", 8.25!, System.Drawing.FontStyle.Bold)
        Me.lblLngVal.ForeColor = System.Drawing.Color.Red
        Me.lblLngVal.Location = New System.Drawing.Point(89, 23)
        Me.lblLngVal.Name = "lblLngVal"
        Me.lblLngVal.Size = New System.Drawing.Size(14, 13)
        Me.lblLngVal.TabIndex = 71
        Me.lblLngVal.Text = "0"
        '
        'lblLSRatio
        '
        Me.lblLSRatio.AutoSize = True
        Me.lblLSRatio.ForeColor = System.Drawing.Color.Blue
        Me.lblLSRatio.Location = New System.Drawing.Point(6, 46)
        Me.lblLSRatio.Name = "lblLSRatio"
        Me.lblLSRatio.Size = New System.Drawing.Size(35, 13)
        Me.lblLSRatio.TabIndex = 19
        Me.lblLSRatio.Text = "Ratio "
        '
        'lblShrt
        '
        Me.lblShrt.AutoSize = True
        Me.lblShrt.ForeColor = System.Drawing.Color.Blue
        Me.lblShrt.Location = New System.Drawing.Point(43, 23)
        Me.lblShrt.Name = "lblShrt"
        Me.lblShrt.Size = New System.Drawing.Size(33, 13)
        Me.lblShrt.TabIndex = 18
        Me.lblShrt.Text = cShortOrSell
        '
        'lblLSRatioVal
        '
        Me.lblLSRatioVal.AutoSize = True
        Me.lblLSRatioVal.Font = New System.Drawing.Font("Tahoma", 8.25!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.lblLSRatioVal.ForeColor = System.Drawing.Color.Red
        Me.lblLSRatioVal.Location = New System.Drawing.Point(50, 46)
        Me.lblLSRatioVal.Name = "lblLSRatioVal"
        Me.lblLSRatioVal.RightToLeft = System.Windows.Forms.RightToLeft.No
        Me.lblLSRatioVal.Size = New System.Drawing.Size(14, 13)
        Me.lblLSRatioVal.TabIndex = 18
        Me.lblLSRatioVal.Text = "0"
        Me.lblLSRatioVal.TextAlign = System.Drawing.ContentAlignment.TopRight
        '
        'grpTotals
        '
        Me.grpTotals.Controls.Add(Me.lblPercent)
        Me.grpTotals.Controls.Add(Me.lblBaseCap)
        Me.grpTotals.Controls.Add(Me.lblBaseCapVal)
        Me.grpTotals.Controls.Add(Me.lblCurrentExposure)
        Me.grpTotals.Controls.Add(Me.lblCurrentSpan)
        Me.grpTotals.Controls.Add(Me.lblProvExpoVal)
        Me.grpTotals.Controls.Add(Me.lblCurrentSpanVal)
        Me.grpTotals.Controls.Add(Me.lblProvSpanVal)
        Me.grpTotals.Controls.Add(Me.lblCurrentExpoVal)
        Me.grpTotals.Controls.Add(Me.lblInitSpan)
        Me.grpTotals.Controls.Add(Me.lblInitExpo)
        Me.grpTotals.Location = New System.Drawing.Point(483, 20)
        Me.grpTotals.Name = "grpTotals"
        Me.grpTotals.Size = New System.Drawing.Size(238, 131)
        Me.grpTotals.TabIndex = 72
        Me.grpTotals.TabStop = False
        Me.grpTotals.Text = "(In Lacs)"
        '
        'lblPercent
        '
        Me.lblPercent.AutoSize = True
        Me.lblPercent.Font = New System.Drawing.Font("Tahoma", 8.25!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.lblPercent.ForeColor = System.Drawing.Color.Red
        Me.lblPercent.Location = New System.Drawing.Point(165, 104)
        Me.lblPercent.Name = "lblPercent"
        Me.lblPercent.Size = New System.Drawing.Size(20, 13)
        Me.lblPercent.TabIndex = 72
        Me.lblPercent.Text = "%"
        '
        'lblBaseCap
        '
        Me.lblBaseCap.AutoSize = True
        Me.lblBaseCap.Font = New System.Drawing.Font("Tahoma", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.lblBaseCap.ForeColor = System.Drawing.Color.Blue
        Me.lblBaseCap.Location = New System.Drawing.Point(9, 20)
        Me.lblBaseCap.Name = "lblBaseCap"
        Me.lblBaseCap.Size = New System.Drawing.Size(77, 13)
        Me.lblBaseCap.TabIndex = 70
        Me.lblBaseCap.Text = "BASE CAPITAL"
        '
        'lblBaseCapVal
        '
        Me.lblBaseCapVal.AutoSize = True
        Me.lblBaseCapVal.Font = New System.Drawing.Font("Tahoma", 8.25!, System.Drawing.FontStyle.Bold)
        Me.lblBaseCapVal.ForeColor = System.Drawing.Color.Blue
        Me.lblBaseCapVal.Location = New System.Drawing.Point(107, 20)
        Me.lblBaseCapVal.Name = "lblBaseCapVal"
        Me.lblBaseCapVal.Size = New System.Drawing.Size(14, 13)
        Me.lblBaseCapVal.TabIndex = 71
        Me.lblBaseCapVal.Text = "0"
        '
        'lblCurrentExposure
        '
        Me.lblCurrentExposure.AutoSize = True
        Me.lblCurrentExposure.ForeColor = System.Drawing.Color.Red
        Me.lblCurrentExposure.Location = New System.Drawing.Point(9, 62)
        Me.lblCurrentExposure.Name = "lblCurrentExposure"
        Me.lblCurrentExposure.Size = New System.Drawing.Size(92, 13)
        Me.lblCurrentExposure.TabIndex = 19
        Me.lblCurrentExposure.Text = "Current Exposure"
        '
        'lblCurrentSpan
        '
        Me.lblCurrentSpan.AutoSize = True
        Me.lblCurrentSpan.ForeColor = System.Drawing.Color.Red
        Me.lblCurrentSpan.Location = New System.Drawing.Point(9, 41)
        Me.lblCurrentSpan.Name = "lblCurrentSpan"
        Me.lblCurrentSpan.Size = New System.Drawing.Size(71, 13)
        Me.lblCurrentSpan.TabIndex = 18
        Me.lblCurrentSpan.Text = "Current Span"
        '
        'lblProvExpoVal
        '
        Me.lblProvExpoVal.AutoSize = True
        Me.lblProvExpoVal.Font = New System.Drawing.Font("Tahoma", 8.25!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.lblProvExpoVal.ForeColor = System.Drawing.Color.Blue
        Me.lblProvExpoVal.Location = New System.Drawing.Point(107, 104)
        Me.lblProvExpoVal.Name = "lblProvExpoVal"
        Me.lblProvExpoVal.Size = New System.Drawing.Size(14, 13)
        Me.lblProvExpoVal.TabIndex = 23
        Me.lblProvExpoVal.Text = "0"
        Me.lblProvExpoVal.TextAlign = System.Drawing.ContentAlignment.TopRight
        '
        'lblProvSpanVal
        '
        Me.lblProvSpanVal.AutoSize = True
        Me.lblProvSpanVal.Font = New System.Drawing.Font("Tahoma", 8.25!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.lblProvSpanVal.ForeColor = System.Drawing.Color.Blue
        Me.lblProvSpanVal.Location = New System.Drawing.Point(107, 83)
        Me.lblProvSpanVal.Name = "lblProvSpanVal"
        Me.lblProvSpanVal.Size = New System.Drawing.Size(14, 13)
        Me.lblProvSpanVal.TabIndex = 22
        Me.lblProvSpanVal.Text = "0"
        Me.lblProvSpanVal.TextAlign = System.Drawing.ContentAlignment.TopRight
        '
        'lblInitSpan
        '
        Me.lblInitSpan.AutoSize = True
        Me.lblInitSpan.ForeColor = System.Drawing.Color.Blue
        Me.lblInitSpan.Location = New System.Drawing.Point(9, 83)
        Me.lblInitSpan.Name = "lblInitSpan"
        Me.lblInitSpan.Size = New System.Drawing.Size(77, 13)
        Me.lblInitSpan.TabIndex = 20
        Me.lblInitSpan.Text = "Provision Span"
        '
        'lblInitExpo
        '
        Me.lblInitExpo.AutoSize = True
        Me.lblInitExpo.ForeColor = System.Drawing.Color.Blue
        Me.lblInitExpo.Location = New System.Drawing.Point(9, 104)
        Me.lblInitExpo.Name = "lblInitExpo"
        Me.lblInitExpo.Size = New System.Drawing.Size(98, 13)
        Me.lblInitExpo.TabIndex = 21
        Me.lblInitExpo.Text = "Provision Exposure"
        '
        'grpTO
        '
        Me.grpTO.Controls.Add(Me.c1fgTO)
        Me.grpTO.Location = New System.Drawing.Point(8, 21)
        Me.grpTO.Name = "grpTO"
        Me.grpTO.Size = New System.Drawing.Size(170, 131)
        Me.grpTO.TabIndex = 16
        Me.grpTO.TabStop = False
        Me.grpTO.Text = "Turnover (In Crores)"
        '
        'c1fgTO
        '
        Me.c1fgTO.AllowDragging = C1.Win.C1FlexGrid.AllowDraggingEnum.None
        Me.c1fgTO.AllowEditing = False
        Me.c1fgTO.BackColor = System.Drawing.Color.OldLace
        Me.c1fgTO.ColumnInfo = "0,0,0,0,0,90,Columns:"
        Me.c1fgTO.ForeColor = System.Drawing.Color.Black
        Me.c1fgTO.Location = New System.Drawing.Point(5, 15)
        Me.c1fgTO.Name = "c1fgTO"
        Me.c1fgTO.Rows.Count = 7
        Me.c1fgTO.Rows.DefaultSize = 18
        Me.c1fgTO.Rows.Fixed = 0
        Me.c1fgTO.ScrollBars = System.Windows.Forms.ScrollBars.Horizontal
        Me.c1fgTO.Size = New System.Drawing.Size(161, 112)
        Me.c1fgTO.Styles = New C1.Win.C1FlexGrid.CellStyleCollection(resources.GetString("c1fgTO.Styles"))
        Me.c1fgTO.TabIndex = 3
        '
        'grpTopScrips
        '
        Me.grpTopScrips.Controls.Add(Me.c1fgTopScrips)
        Me.grpTopScrips.Controls.Add(Me.tbcTopScrips)
        Me.grpTopScrips.Location = New System.Drawing.Point(8, 35)
        Me.grpTopScrips.Name = "grpTopScrips"
        Me.grpTopScrips.Size = New System.Drawing.Size(194, 152)
        Me.grpTopScrips.TabIndex = 19
        Me.grpTopScrips.TabStop = False
        Me.grpTopScrips.Text = "Scrip Trades (In Lacs) "
        '
        'c1fgTopScrips
        '
        Me.c1fgTopScrips.AllowDragging = C1.Win.C1FlexGrid.AllowDraggingEnum.None
        Me.c1fgTopScrips.AllowEditing = False
        Me.c1fgTopScrips.BackColor = System.Drawing.Color.OldLace
        Me.c1fgTopScrips.ColumnInfo = "0,0,0,0,0,90,Columns:"
        Me.c1fgTopScrips.ForeColor = System.Drawing.Color.Black
        Me.c1fgTopScrips.Location = New System.Drawing.Point(5, 36)
        Me.c1fgTopScrips.Name = "c1fgTopScrips"
        Me.c1fgTopScrips.Rows.Count = 6
        Me.c1fgTopScrips.Rows.DefaultSize = 18
        Me.c1fgTopScrips.Rows.Fixed = 0
        Me.c1fgTopScrips.ScrollBars = System.Windows.Forms.ScrollBars.Horizontal
        Me.c1fgTopScrips.Size = New System.Drawing.Size(185, 112)
        Me.c1fgTopScrips.Styles = New C1.Win.C1FlexGrid.CellStyleCollection(resources.GetString("c1fgTopScrips.Styles"))
        Me.c1fgTopScrips.TabIndex = 24
        '
        'grpScripWise
        '
        Me.grpScripWise.Anchor = CType((System.Windows.Forms.AnchorStyles.Left Or System.Windows.Forms.AnchorStyles.Right), System.Windows.Forms.AnchorStyles)
        Me.grpScripWise.Controls.Add(Me.grpPosLot)
        Me.grpScripWise.Controls.Add(Me.grpPositn)
        Me.grpScripWise.Controls.Add(Me.grpSpanExpoScripWise)
        Me.grpScripWise.Controls.Add(Me.grpTopScrips)
        Me.grpScripWise.Location = New System.Drawing.Point(4, 174)
        Me.grpScripWise.Name = "grpScripWise"
        Me.grpScripWise.Size = New System.Drawing.Size(900, 200)
        Me.grpScripWise.TabIndex = 20
        Me.grpScripWise.TabStop = False
        Me.grpScripWise.Text = "Scrip Wise Reports (Top 5)"
        '
        'grpPosLot
        '
        Me.grpPosLot.Controls.Add(Me.c1fgPosLot)
        Me.grpPosLot.Controls.Add(Me.tbcPosLotOpt)
        Me.grpPosLot.Controls.Add(Me.tbcPosLot)
        Me.grpPosLot.Location = New System.Drawing.Point(597, 15)
        Me.grpPosLot.Name = "grpPosLot"
        Me.grpPosLot.Size = New System.Drawing.Size(207, 172)
        Me.grpPosLot.TabIndex = 23
        Me.grpPosLot.TabStop = False
        Me.grpPosLot.Text = "Position In Lots"
        '
        'c1fgPosLot
        '
        Me.c1fgPosLot.AllowDragging = C1.Win.C1FlexGrid.AllowDraggingEnum.None
        Me.c1fgPosLot.AllowEditing = False
        Me.c1fgPosLot.BackColor = System.Drawing.Color.OldLace
        Me.c1fgPosLot.ColumnInfo = "0,0,0,0,0,90,Columns:"
        Me.c1fgPosLot.ForeColor = System.Drawing.Color.Black
        Me.c1fgPosLot.Location = New System.Drawing.Point(5, 56)
        Me.c1fgPosLot.Name = "c1fgPosLot"
        Me.c1fgPosLot.Rows.Count = 11
        Me.c1fgPosLot.Rows.DefaultSize = 18
        Me.c1fgPosLot.Rows.Fixed = 0
        Me.c1fgPosLot.ScrollBars = System.Windows.Forms.ScrollBars.Horizontal
        Me.c1fgPosLot.Size = New System.Drawing.Size(196, 112)
        Me.c1fgPosLot.Styles = New C1.Win.C1FlexGrid.CellStyleCollection(resources.GetString("c1fgPosLot.Styles"))
        Me.c1fgPosLot.TabIndex = 8
        '
        'tbcPosLotOpt
        '
        Me.tbcPosLotOpt.Controls.Add(Me.tbpgPLLongFut)
        Me.tbcPosLotOpt.Controls.Add(Me.tbpgPLLongOptCall)
        Me.tbcPosLotOpt.Controls.Add(Me.tbpgPLLongOptPut)
        Me.tbcPosLotOpt.Controls.Add(Me.tbpgPLLongNet)
        Me.tbcPosLotOpt.Location = New System.Drawing.Point(5, 37)
        Me.tbcPosLotOpt.Name = "tbcPosLotOpt"
        Me.tbcPosLotOpt.SelectedIndex = 0
        Me.tbcPosLotOpt.Size = New System.Drawing.Size(193, 19)
        Me.tbcPosLotOpt.TabIndex = 10
        '
        'tbpgPLLongFut
        '
        Me.tbpgPLLongFut.Location = New System.Drawing.Point(4, 22)
        Me.tbpgPLLongFut.Name = "tbpgPLLongFut"
        Me.tbpgPLLongFut.Padding = New System.Windows.Forms.Padding(3)
        Me.tbpgPLLongFut.Size = New System.Drawing.Size(185, 0)
        Me.tbpgPLLongFut.TabIndex = 0
        Me.tbpgPLLongFut.Text = "Futures"
        Me.tbpgPLLongFut.UseVisualStyleBackColor = True
        '
        'tbpgPLLongOptCall
        '
        Me.tbpgPLLongOptCall.Location = New System.Drawing.Point(4, 22)
        Me.tbpgPLLongOptCall.Name = "tbpgPLLongOptCall"
        Me.tbpgPLLongOptCall.Padding = New System.Windows.Forms.Padding(3)
        Me.tbpgPLLongOptCall.Size = New System.Drawing.Size(185, 0)
        Me.tbpgPLLongOptCall.TabIndex = 1
        Me.tbpgPLLongOptCall.Text = "Opt Call"
        Me.tbpgPLLongOptCall.UseVisualStyleBackColor = True
        '
        'tbpgPLLongOptPut
        '
        Me.tbpgPLLongOptPut.Location = New System.Drawing.Point(4, 22)
        Me.tbpgPLLongOptPut.Name = "tbpgPLLongOptPut"
        Me.tbpgPLLongOptPut.Size = New System.Drawing.Size(185, 0)
        Me.tbpgPLLongOptPut.TabIndex = 3
        Me.tbpgPLLongOptPut.Text = "Opt Put"
        Me.tbpgPLLongOptPut.UseVisualStyleBackColor = True
        '
        'tbpgPLLongNet
        '
        Me.tbpgPLLongNet.Location = New System.Drawing.Point(4, 22)
        Me.tbpgPLLongNet.Name = "tbpgPLLongNet"
        Me.tbpgPLLongNet.Size = New System.Drawing.Size(185, 0)
        Me.tbpgPLLongNet.TabIndex = 2
        Me.tbpgPLLongNet.Text = "Net"
        Me.tbpgPLLongNet.UseVisualStyleBackColor = True
        '
        'tbcPosLot
        '
        Me.tbcPosLot.Controls.Add(Me.tbpgPosLotLng)
        Me.tbcPosLot.Controls.Add(Me.tbpgPosLotShrt)
        Me.tbcPosLot.Location = New System.Drawing.Point(5, 17)
        Me.tbcPosLot.Name = "tbcPosLot"
        Me.tbcPosLot.SelectedIndex = 0
        Me.tbcPosLot.Size = New System.Drawing.Size(87, 20)
        Me.tbcPosLot.TabIndex = 12
        '
        'tbpgPosLotLng
        '
        Me.tbpgPosLotLng.Location = New System.Drawing.Point(4, 22)
        Me.tbpgPosLotLng.Name = "tbpgPosLotLng"
        Me.tbpgPosLotLng.Padding = New System.Windows.Forms.Padding(3)
        Me.tbpgPosLotLng.Size = New System.Drawing.Size(79, 0)
        Me.tbpgPosLotLng.TabIndex = 0
        Me.tbpgPosLotLng.Text = cLongOrBuy
        Me.tbpgPosLotLng.UseVisualStyleBackColor = True
        '
        'tbpgPosLotShrt
        '
        Me.tbpgPosLotShrt.Location = New System.Drawing.Point(4, 22)
        Me.tbpgPosLotShrt.Name = "tbpgPosLotShrt"
        Me.tbpgPosLotShrt.Padding = New System.Windows.Forms.Padding(3)
        Me.tbpgPosLotShrt.Size = New System.Drawing.Size(79, 0)
        Me.tbpgPosLotShrt.TabIndex = 1
        Me.tbpgPosLotShrt.Text = cShortOrSell
        Me.tbpgPosLotShrt.UseVisualStyleBackColor = True
        '
        'grpPositn
        '
        Me.grpPositn.Controls.Add(Me.c1fgMktPostn)
        Me.grpPositn.Location = New System.Drawing.Point(426, 34)
        Me.grpPositn.Name = "grpPositn"
        Me.grpPositn.Size = New System.Drawing.Size(156, 153)
        Me.grpPositn.TabIndex = 21
        Me.grpPositn.TabStop = False
        Me.grpPositn.Text = "Market Position"
        '
        'c1fgMktPostn
        '
        Me.c1fgMktPostn.AllowDragging = C1.Win.C1FlexGrid.AllowDraggingEnum.None
        Me.c1fgMktPostn.AllowEditing = False
        Me.c1fgMktPostn.BackColor = System.Drawing.Color.OldLace
        Me.c1fgMktPostn.ColumnInfo = "0,0,0,0,0,90,Columns:"
        Me.c1fgMktPostn.ForeColor = System.Drawing.Color.Black
        Me.c1fgMktPostn.Location = New System.Drawing.Point(5, 37)
        Me.c1fgMktPostn.Name = "c1fgMktPostn"
        Me.c1fgMktPostn.Rows.Count = 6
        Me.c1fgMktPostn.Rows.DefaultSize = 18
        Me.c1fgMktPostn.Rows.Fixed = 0
        Me.c1fgMktPostn.ScrollBars = System.Windows.Forms.ScrollBars.Horizontal
        Me.c1fgMktPostn.Size = New System.Drawing.Size(147, 112)
        Me.c1fgMktPostn.Styles = New C1.Win.C1FlexGrid.CellStyleCollection(resources.GetString("c1fgMktPostn.Styles"))
        Me.c1fgMktPostn.TabIndex = 9
        '
        'grpSpanExpoScripWise
        '
        Me.grpSpanExpoScripWise.Controls.Add(Me.c1fgSpanExpoScripWise)
        Me.grpSpanExpoScripWise.Controls.Add(Me.tbcSpanExpoScripWise)
        Me.grpSpanExpoScripWise.Location = New System.Drawing.Point(217, 34)
        Me.grpSpanExpoScripWise.Name = "grpSpanExpoScripWise"
        Me.grpSpanExpoScripWise.Size = New System.Drawing.Size(194, 153)
        Me.grpSpanExpoScripWise.TabIndex = 20
        Me.grpSpanExpoScripWise.TabStop = False
        Me.grpSpanExpoScripWise.Text = "Span - Exposure (In Lacs)"
        '
        'c1fgSpanExpoScripWise
        '
        Me.c1fgSpanExpoScripWise.AllowDragging = C1.Win.C1FlexGrid.AllowDraggingEnum.None
        Me.c1fgSpanExpoScripWise.AllowEditing = False
        Me.c1fgSpanExpoScripWise.BackColor = System.Drawing.Color.OldLace
        Me.c1fgSpanExpoScripWise.ColumnInfo = "0,0,0,0,0,90,Columns:"
        Me.c1fgSpanExpoScripWise.ForeColor = System.Drawing.Color.Black
        Me.c1fgSpanExpoScripWise.Location = New System.Drawing.Point(5, 36)
        Me.c1fgSpanExpoScripWise.Name = "c1fgSpanExpoScripWise"
        Me.c1fgSpanExpoScripWise.Rows.Count = 6
        Me.c1fgSpanExpoScripWise.Rows.DefaultSize = 18
        Me.c1fgSpanExpoScripWise.Rows.Fixed = 0
        Me.c1fgSpanExpoScripWise.ScrollBars = System.Windows.Forms.ScrollBars.Horizontal
        Me.c1fgSpanExpoScripWise.Size = New System.Drawing.Size(185, 112)
        Me.c1fgSpanExpoScripWise.Styles = New C1.Win.C1FlexGrid.CellStyleCollection(resources.GetString("c1fgSpanExpoScripWise.Styles"))
        Me.c1fgSpanExpoScripWise.TabIndex = 25
        '
        'tbcSpanExpoScripWise
        '
        Me.tbcSpanExpoScripWise.Controls.Add(Me.tbpgSpanExpoSW)
        Me.tbcSpanExpoScripWise.Location = New System.Drawing.Point(5, 17)
        Me.tbcSpanExpoScripWise.Name = "tbcSpanExpoScripWise"
        Me.tbcSpanExpoScripWise.SelectedIndex = 0
        Me.tbcSpanExpoScripWise.Size = New System.Drawing.Size(47, 22)
        Me.tbcSpanExpoScripWise.TabIndex = 14
        '
        'tbpgSpanExpoSW
        '
        Me.tbpgSpanExpoSW.Location = New System.Drawing.Point(4, 22)
        Me.tbpgSpanExpoSW.Name = "tbpgSpanExpoSW"
        Me.tbpgSpanExpoSW.Size = New System.Drawing.Size(39, 0)
        Me.tbpgSpanExpoSW.TabIndex = 2
        Me.tbpgSpanExpoSW.Text = "FNO"
        Me.tbpgSpanExpoSW.UseVisualStyleBackColor = True
        '
        'grpClientWise
        '
        Me.grpClientWise.Anchor = CType((System.Windows.Forms.AnchorStyles.Left Or System.Windows.Forms.AnchorStyles.Right), System.Windows.Forms.AnchorStyles)
        Me.grpClientWise.Controls.Add(Me.grpPosLotCW)
        Me.grpClientWise.Controls.Add(Me.grpM2MGrpWise)
        Me.grpClientWise.Controls.Add(Me.grpSpanExpo)
        Me.grpClientWise.Controls.Add(Me.grpTopM2M)
        Me.grpClientWise.Location = New System.Drawing.Point(4, 385)
        Me.grpClientWise.Name = "grpClientWise"
        Me.grpClientWise.Size = New System.Drawing.Size(900, 315)
        Me.grpClientWise.TabIndex = 21
        Me.grpClientWise.TabStop = False
        Me.grpClientWise.Text = "Client Wise Reports (Top 10)"
        '
        'grpPosLotCW
        '
        Me.grpPosLotCW.Controls.Add(Me.c1fgPosLotCW)
        Me.grpPosLotCW.Controls.Add(Me.tbcPosLotOptCW)
        Me.grpPosLotCW.Controls.Add(Me.tbcPosLotCW)
        Me.grpPosLotCW.Location = New System.Drawing.Point(683, 29)
        Me.grpPosLotCW.Name = "grpPosLotCW"
        Me.grpPosLotCW.Size = New System.Drawing.Size(206, 262)
        Me.grpPosLotCW.TabIndex = 24
        Me.grpPosLotCW.TabStop = False
        Me.grpPosLotCW.Text = "Position In Lots"
        '
        'c1fgPosLotCW
        '
        Me.c1fgPosLotCW.AllowDragging = C1.Win.C1FlexGrid.AllowDraggingEnum.None
        Me.c1fgPosLotCW.AllowEditing = False
        Me.c1fgPosLotCW.BackColor = System.Drawing.Color.OldLace
        Me.c1fgPosLotCW.ColumnInfo = "0,0,0,0,0,90,Columns:"
        Me.c1fgPosLotCW.ForeColor = System.Drawing.Color.Black
        Me.c1fgPosLotCW.Location = New System.Drawing.Point(5, 55)
        Me.c1fgPosLotCW.Name = "c1fgPosLotCW"
        Me.c1fgPosLotCW.Rows.Count = 11
        Me.c1fgPosLotCW.Rows.DefaultSize = 18
        Me.c1fgPosLotCW.Rows.Fixed = 0
        Me.c1fgPosLotCW.ScrollBars = System.Windows.Forms.ScrollBars.Horizontal
        Me.c1fgPosLotCW.Size = New System.Drawing.Size(196, 203)
        Me.c1fgPosLotCW.Styles = New C1.Win.C1FlexGrid.CellStyleCollection(resources.GetString("c1fgPosLotCW.Styles"))
        Me.c1fgPosLotCW.TabIndex = 8
        '
        'tbcPosLotOptCW
        '
        Me.tbcPosLotOptCW.Controls.Add(Me.tbpgPLLongFutCW)
        Me.tbcPosLotOptCW.Controls.Add(Me.tbpgPLLongOptCallCW)
        Me.tbcPosLotOptCW.Controls.Add(Me.tbpgPLLongOptPutCW)
        Me.tbcPosLotOptCW.Controls.Add(Me.tbpgPLLongNetCW)
        Me.tbcPosLotOptCW.Location = New System.Drawing.Point(6, 35)
        Me.tbcPosLotOptCW.Name = "tbcPosLotOptCW"
        Me.tbcPosLotOptCW.SelectedIndex = 0
        Me.tbcPosLotOptCW.Size = New System.Drawing.Size(193, 19)
        Me.tbcPosLotOptCW.TabIndex = 10
        '
        'tbpgPLLongFutCW
        '
        Me.tbpgPLLongFutCW.Location = New System.Drawing.Point(4, 22)
        Me.tbpgPLLongFutCW.Name = "tbpgPLLongFutCW"
        Me.tbpgPLLongFutCW.Padding = New System.Windows.Forms.Padding(3)
        Me.tbpgPLLongFutCW.Size = New System.Drawing.Size(185, 0)
        Me.tbpgPLLongFutCW.TabIndex = 0
        Me.tbpgPLLongFutCW.Text = "Futures"
        Me.tbpgPLLongFutCW.UseVisualStyleBackColor = True
        '
        'tbpgPLLongOptCallCW
        '
        Me.tbpgPLLongOptCallCW.Location = New System.Drawing.Point(4, 22)
        Me.tbpgPLLongOptCallCW.Name = "tbpgPLLongOptCallCW"
        Me.tbpgPLLongOptCallCW.Padding = New System.Windows.Forms.Padding(3)
        Me.tbpgPLLongOptCallCW.Size = New System.Drawing.Size(185, 0)
        Me.tbpgPLLongOptCallCW.TabIndex = 1
        Me.tbpgPLLongOptCallCW.Text = "Opt Call"
        Me.tbpgPLLongOptCallCW.UseVisualStyleBackColor = True
        '
        'tbpgPLLongOptPutCW
        '
        Me.tbpgPLLongOptPutCW.Location = New System.Drawing.Point(4, 22)
        Me.tbpgPLLongOptPutCW.Name = "tbpgPLLongOptPutCW"
        Me.tbpgPLLongOptPutCW.Size = New System.Drawing.Size(185, 0)
        Me.tbpgPLLongOptPutCW.TabIndex = 3
        Me.tbpgPLLongOptPutCW.Text = "Opt Put"
        Me.tbpgPLLongOptPutCW.UseVisualStyleBackColor = True
        '
        'tbpgPLLongNetCW
        '
        Me.tbpgPLLongNetCW.Location = New System.Drawing.Point(4, 22)
        Me.tbpgPLLongNetCW.Name = "tbpgPLLongNetCW"
        Me.tbpgPLLongNetCW.Size = New System.Drawing.Size(185, 0)
        Me.tbpgPLLongNetCW.TabIndex = 2
        Me.tbpgPLLongNetCW.Text = "Net"
        Me.tbpgPLLongNetCW.UseVisualStyleBackColor = True
        '
        'tbcPosLotCW
        '
        Me.tbcPosLotCW.Controls.Add(Me.tbpgPosLotLongCW)
        Me.tbcPosLotCW.Controls.Add(Me.tbpgPosLotShortCW)
        Me.tbcPosLotCW.Location = New System.Drawing.Point(6, 16)
        Me.tbcPosLotCW.Name = "tbcPosLotCW"
        Me.tbcPosLotCW.SelectedIndex = 0
        Me.tbcPosLotCW.Size = New System.Drawing.Size(88, 20)
        Me.tbcPosLotCW.TabIndex = 12
        '
        'tbpgPosLotLongCW
        '
        Me.tbpgPosLotLongCW.Location = New System.Drawing.Point(4, 22)
        Me.tbpgPosLotLongCW.Name = "tbpgPosLotLongCW"
        Me.tbpgPosLotLongCW.Padding = New System.Windows.Forms.Padding(3)
        Me.tbpgPosLotLongCW.Size = New System.Drawing.Size(80, 0)
        Me.tbpgPosLotLongCW.TabIndex = 0
        Me.tbpgPosLotLongCW.Text = cLongOrBuy
        Me.tbpgPosLotLongCW.UseVisualStyleBackColor = True
        '
        'tbpgPosLotShortCW
        '
        Me.tbpgPosLotShortCW.Location = New System.Drawing.Point(4, 22)
        Me.tbpgPosLotShortCW.Name = "tbpgPosLotShortCW"
        Me.tbpgPosLotShortCW.Padding = New System.Windows.Forms.Padding(3)
        Me.tbpgPosLotShortCW.Size = New System.Drawing.Size(80, 0)
        Me.tbpgPosLotShortCW.TabIndex = 1
        Me.tbpgPosLotShortCW.Text = cShortOrSell
        Me.tbpgPosLotShortCW.UseVisualStyleBackColor = True
        '
        'grpM2MGrpWise
        '
        Me.grpM2MGrpWise.Controls.Add(Me.c1fgM2MGrpWise)
        Me.grpM2MGrpWise.Controls.Add(Me.tbcM2MGrpWise)
        Me.grpM2MGrpWise.Location = New System.Drawing.Point(426, 47)
        Me.grpM2MGrpWise.Name = "grpM2MGrpWise"
        Me.grpM2MGrpWise.Size = New System.Drawing.Size(242, 244)
        Me.grpM2MGrpWise.TabIndex = 13
        Me.grpM2MGrpWise.TabStop = False
        Me.grpM2MGrpWise.Text = "M2M - Groups (In 000s)"
        '
        'c1fgM2MGrpWise
        '
        Me.c1fgM2MGrpWise.AllowDragging = C1.Win.C1FlexGrid.AllowDraggingEnum.None
        Me.c1fgM2MGrpWise.AllowEditing = False
        Me.c1fgM2MGrpWise.BackColor = System.Drawing.Color.OldLace
        Me.c1fgM2MGrpWise.ColumnInfo = "0,0,0,0,0,90,Columns:"
        Me.c1fgM2MGrpWise.ForeColor = System.Drawing.Color.Black
        Me.c1fgM2MGrpWise.Location = New System.Drawing.Point(5, 37)
        Me.c1fgM2MGrpWise.Name = "c1fgM2MGrpWise"
        Me.c1fgM2MGrpWise.Rows.Count = 11
        Me.c1fgM2MGrpWise.Rows.DefaultSize = 18
        Me.c1fgM2MGrpWise.Rows.Fixed = 0
        Me.c1fgM2MGrpWise.ScrollBars = System.Windows.Forms.ScrollBars.Horizontal
        Me.c1fgM2MGrpWise.Size = New System.Drawing.Size(231, 203)
        Me.c1fgM2MGrpWise.Styles = New C1.Win.C1FlexGrid.CellStyleCollection(resources.GetString("c1fgM2MGrpWise.Styles"))
        Me.c1fgM2MGrpWise.TabIndex = 9
        '
        'tbcM2MGrpWise
        '
        Me.tbcM2MGrpWise.Controls.Add(Me.tbpgM2MGrpWisePft)
        Me.tbcM2MGrpWise.Controls.Add(Me.tbpgM2MGrpWiseLs)
        Me.tbcM2MGrpWise.Location = New System.Drawing.Point(5, 16)
        Me.tbcM2MGrpWise.Name = "tbcM2MGrpWise"
        Me.tbcM2MGrpWise.SelectedIndex = 0
        Me.tbcM2MGrpWise.Size = New System.Drawing.Size(87, 20)
        Me.tbcM2MGrpWise.TabIndex = 12
        '
        'tbpgM2MGrpWisePft
        '
        Me.tbpgM2MGrpWisePft.Location = New System.Drawing.Point(4, 22)
        Me.tbpgM2MGrpWisePft.Name = "tbpgM2MGrpWisePft"
        Me.tbpgM2MGrpWisePft.Padding = New System.Windows.Forms.Padding(3)
        Me.tbpgM2MGrpWisePft.Size = New System.Drawing.Size(79, 0)
        Me.tbpgM2MGrpWisePft.TabIndex = 0
        Me.tbpgM2MGrpWisePft.Text = "Profit"
        Me.tbpgM2MGrpWisePft.UseVisualStyleBackColor = True
        '
        'tbpgM2MGrpWiseLs
        '
        Me.tbpgM2MGrpWiseLs.Location = New System.Drawing.Point(4, 22)
        Me.tbpgM2MGrpWiseLs.Name = "tbpgM2MGrpWiseLs"
        Me.tbpgM2MGrpWiseLs.Padding = New System.Windows.Forms.Padding(3)
        Me.tbpgM2MGrpWiseLs.Size = New System.Drawing.Size(79, 0)
        Me.tbpgM2MGrpWiseLs.TabIndex = 1
        Me.tbpgM2MGrpWiseLs.Text = "Loss"
        Me.tbpgM2MGrpWiseLs.UseVisualStyleBackColor = True
        '
        'grpSpanExpo
        '
        Me.grpSpanExpo.Controls.Add(Me.c1fgMgn)
        Me.grpSpanExpo.Controls.Add(Me.tbcTopMgn)
        Me.grpSpanExpo.Location = New System.Drawing.Point(206, 47)
        Me.grpSpanExpo.Name = "grpSpanExpo"
        Me.grpSpanExpo.Size = New System.Drawing.Size(210, 244)
        Me.grpSpanExpo.TabIndex = 0
        Me.grpSpanExpo.TabStop = False
        Me.grpSpanExpo.Text = "Span - Exposure (In 000s)"
        '
        'grpTopM2M
        '
        Me.grpTopM2M.Controls.Add(Me.c1fgM2M)
        Me.grpTopM2M.Controls.Add(Me.tbcTopM2MSeg)
        Me.grpTopM2M.Controls.Add(Me.tbcTopM2M)
        Me.grpTopM2M.Location = New System.Drawing.Point(8, 29)
        Me.grpTopM2M.Name = "grpTopM2M"
        Me.grpTopM2M.Size = New System.Drawing.Size(183, 262)
        Me.grpTopM2M.TabIndex = 0
        Me.grpTopM2M.TabStop = False
        Me.grpTopM2M.Text = "M2M - Clients (In 000s)"
        '
        'cmnuCDashBrd
        '
        Me.cmnuCDashBrd.Items.AddRange(New System.Windows.Forms.ToolStripItem() {Me.cmnuRefresh, Me.cmnuCBODPosn, Me.cmnuCBODCashPosn, Me.cmnuCBODFnoPosn, Me.cmnuClientPosn, Me.cmnuCPosnCash, Me.cmnuCPosnCashSegWise, Me.cmnuCPosnFNO, Me.cmnuScripClMargin, Me.cmnuScripWiseBCashQty, Me.cmnuScripWiseNCashQty, Me.cmnuScripWiseFNOQty, Me.cmnuBCashClWiseTerminal, Me.cmnuNCashClWiseTerminal, Me.cmnuNFNOClWiseTerminal, Me.mnuTBSECashTO, Me.mnuTNSECashTO, Me.mnuTNSEFNOTO, Me.mnuOverallCashTO})
        Me.cmnuCDashBrd.Name = "cmnuCDashBrd"
        Me.cmnuCDashBrd.ShowItemToolTips = False
        Me.cmnuCDashBrd.Size = New System.Drawing.Size(277, 422)
        '
        'cmnuRefresh
        '
        Me.cmnuRefresh.Name = "cmnuRefresh"
        Me.cmnuRefresh.Size = New System.Drawing.Size(276, 22)
        Me.cmnuRefresh.Text = "Refresh"
        '
        'cmnuCBODPosn
        '
        Me.cmnuCBODPosn.Name = "cmnuCBODPosn"
        Me.cmnuCBODPosn.Size = New System.Drawing.Size(276, 22)
        Me.cmnuCBODPosn.Text = "Position"
        Me.cmnuCBODPosn.Visible = False
        '
        'cmnuCBODCashPosn
        '
        Me.cmnuCBODCashPosn.Name = "cmnuCBODCashPosn"
        Me.cmnuCBODCashPosn.Size = New System.Drawing.Size(276, 22)
        Me.cmnuCBODCashPosn.Text = "Cash Position"
        Me.cmnuCBODCashPosn.Visible = False
        '
        'cmnuCBODFnoPosn
        '
        Me.cmnuCBODFnoPosn.Name = "cmnuCBODFnoPosn"
        Me.cmnuCBODFnoPosn.Size = New System.Drawing.Size(276, 22)
        Me.cmnuCBODFnoPosn.Text = "FNO Position"
        Me.cmnuCBODFnoPosn.Visible = False
        '
        'cmnuClientPosn
        '
        Me.cmnuClientPosn.Name = "cmnuClientPosn"
        Me.cmnuClientPosn.Size = New System.Drawing.Size(276, 22)
        Me.cmnuClientPosn.Text = "Intra-Day Combined Posn"
        Me.cmnuClientPosn.Visible = False
        '
        'cmnuCPosnCash
        '
        Me.cmnuCPosnCash.Name = "cmnuCPosnCash"
        Me.cmnuCPosnCash.Size = New System.Drawing.Size(276, 22)
        Me.cmnuCPosnCash.Text = "Intra-Day Cash Position"
        Me.cmnuCPosnCash.Visible = False
        '
        'cmnuCPosnCashSegWise
        '
        Me.cmnuCPosnCashSegWise.Name = "cmnuCPosnCashSegWise"
        Me.cmnuCPosnCashSegWise.Size = New System.Drawing.Size(276, 22)
        Me.cmnuCPosnCashSegWise.Text = "Intra-Day Cash Segment Wise Position"
        Me.cmnuCPosnCashSegWise.Visible = False
        '
        'cmnuCPosnFNO
        '
        Me.cmnuCPosnFNO.Name = "cmnuCPosnFNO"
        Me.cmnuCPosnFNO.Size = New System.Drawing.Size(276, 22)
        Me.cmnuCPosnFNO.Text = "Intra-Day FNO Position"
        Me.cmnuCPosnFNO.Visible = False
        '
        'cmnuScripClMargin
        '
        Me.cmnuScripClMargin.Name = "cmnuScripClMargin"
        Me.cmnuScripClMargin.Size = New System.Drawing.Size(276, 22)
        Me.cmnuScripClMargin.Text = "Scrip Wise Client Margin"
        Me.cmnuScripClMargin.Visible = False
        '
        'cmnuScripWiseBCashQty
        '
        Me.cmnuScripWiseBCashQty.Name = "cmnuScripWiseBCashQty"
        Me.cmnuScripWiseBCashQty.Size = New System.Drawing.Size(276, 22)
        Me.cmnuScripWiseBCashQty.Text = "Scrip Wise BSE Cash Qty"
        Me.cmnuScripWiseBCashQty.Visible = False
        '
        'cmnuScripWiseNCashQty
        '
        Me.cmnuScripWiseNCashQty.Name = "cmnuScripWiseNCashQty"
        Me.cmnuScripWiseNCashQty.Size = New System.Drawing.Size(276, 22)
        Me.cmnuScripWiseNCashQty.Text = "Scrip Wise NSE Cash Qty "
        Me.cmnuScripWiseNCashQty.Visible = False
        '
        'cmnuScripWiseFNOQty
        '
        Me.cmnuScripWiseFNOQty.Name = "cmnuScripWiseFNOQty"
        Me.cmnuScripWiseFNOQty.Size = New System.Drawing.Size(276, 22)
        Me.cmnuScripWiseFNOQty.Text = "Scrip Wise NSE FNO Qty"
        Me.cmnuScripWiseFNOQty.Visible = False
        '
        'cmnuBCashClWiseTerminal
        '
        Me.cmnuBCashClWiseTerminal.Name = "cmnuBCashClWiseTerminal"
        Me.cmnuBCashClWiseTerminal.Size = New System.Drawing.Size(276, 22)
        Me.cmnuBCashClWiseTerminal.Text = "Client Wise BSE Cash Terminal"
        '
        'cmnuNCashClWiseTerminal
        '
        Me.cmnuNCashClWiseTerminal.Name = "cmnuNCashClWiseTerminal"
        Me.cmnuNCashClWiseTerminal.Size = New System.Drawing.Size(276, 22)
        Me.cmnuNCashClWiseTerminal.Text = "Client Wise NSE Cash Terminal"
        '
        'cmnuNFNOClWiseTerminal
        '
        Me.cmnuNFNOClWiseTerminal.Name = "cmnuNFNOClWiseTerminal"
        Me.cmnuNFNOClWiseTerminal.Size = New System.Drawing.Size(276, 22)
        Me.cmnuNFNOClWiseTerminal.Text = "Client Wise NSE FNO Terminal"
        '
        'mnuTBSECashTO
        '
        Me.mnuTBSECashTO.Name = "mnuTBSECashTO"
        Me.mnuTBSECashTO.Size = New System.Drawing.Size(276, 22)
        Me.mnuTBSECashTO.Text = "&BSE Cash Turn-Over"
        '
        'mnuTNSECashTO
        '
        Me.mnuTNSECashTO.Name = "mnuTNSECashTO"
        Me.mnuTNSECashTO.Size = New System.Drawing.Size(276, 22)
        Me.mnuTNSECashTO.Text = "&NSE Cash Turn-Over"
        '
        'mnuTNSEFNOTO
        '
        Me.mnuTNSEFNOTO.Name = "mnuTNSEFNOTO"
        Me.mnuTNSEFNOTO.Size = New System.Drawing.Size(276, 22)
        Me.mnuTNSEFNOTO.Text = "NSE &FNO Turn-Over"
        '
        'mnuOverallCashTO
        '
        Me.mnuOverallCashTO.Name = "mnuOverallCashTO"
        Me.mnuOverallCashTO.Size = New System.Drawing.Size(276, 22)
        Me.mnuOverallCashTO.Text = "Overall &Cash Turn-Over"
        '
        'TabPage1
        '
        Me.TabPage1.Location = New System.Drawing.Point(4, 22)
        Me.TabPage1.Name = "TabPage1"
        Me.TabPage1.Padding = New System.Windows.Forms.Padding(3)
        Me.TabPage1.Size = New System.Drawing.Size(135, 0)
        Me.TabPage1.TabIndex = 0
        Me.TabPage1.Text = "Futures"
        Me.TabPage1.UseVisualStyleBackColor = True
        '
        'TabPage2
        '
        Me.TabPage2.Location = New System.Drawing.Point(4, 22)
        Me.TabPage2.Name = "TabPage2"
        Me.TabPage2.Padding = New System.Windows.Forms.Padding(3)
        Me.TabPage2.Size = New System.Drawing.Size(135, 0)
        Me.TabPage2.TabIndex = 1
        Me.TabPage2.Text = "Options"
        Me.TabPage2.UseVisualStyleBackColor = True
        '
        'TabPage3
        '
        Me.TabPage3.Location = New System.Drawing.Point(4, 22)
        Me.TabPage3.Name = "TabPage3"
        Me.TabPage3.Size = New System.Drawing.Size(135, 0)
        Me.TabPage3.TabIndex = 2
        Me.TabPage3.Text = "Net"
        Me.TabPage3.UseVisualStyleBackColor = True
        '
        'frmDashBoardCEO
        '
        Me.AutoScaleDimensions = New System.Drawing.SizeF(6.0!, 13.0!)
        Me.AutoScaleMode = System.Windows.Forms.AutoScaleMode.Font
        Me.AutoScroll = True
        Me.BackColor = System.Drawing.Color.Azure
        Me.ClientSize = New System.Drawing.Size(909, 705)
        Me.ContextMenuStrip = Me.cmnuCDashBrd
        Me.Controls.Add(Me.grpSegWise)
        Me.Controls.Add(Me.grpScripWise)
        Me.Controls.Add(Me.grpClientWise)
        Me.Font = New System.Drawing.Font("Tahoma", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.FormBorderStyle = System.Windows.Forms.FormBorderStyle.FixedSingle
        Me.KeyPreview = True
        Me.Name = "frmDashBoardCEO"
        Me.SizeGripStyle = System.Windows.Forms.SizeGripStyle.Show
        Me.Text = "CEO Dash Board "
        CType(Me.c1fgActTraders, System.ComponentModel.ISupportInitialize).EndInit()
        Me.tbcTopScrips.ResumeLayout(False)
        Me.tbcTopM2MSeg.ResumeLayout(False)
        CType(Me.c1fgM2M, System.ComponentModel.ISupportInitialize).EndInit()
        Me.tbcTopM2M.ResumeLayout(False)
        Me.tbcTopMgn.ResumeLayout(False)
        CType(Me.c1fgMgn, System.ComponentModel.ISupportInitialize).EndInit()
        Me.grpActTraders.ResumeLayout(False)
        Me.grpSegWise.ResumeLayout(False)
        Me.gbM2M.ResumeLayout(False)
        Me.gbM2M.PerformLayout()
        Me.grpTO_OtherSeg.ResumeLayout(False)
        CType(Me.c1fgTO_OtherSeg, System.ComponentModel.ISupportInitialize).EndInit()
        Me.grpLSRatio.ResumeLayout(False)
        Me.grpLSRatio.PerformLayout()
        Me.grpTotals.ResumeLayout(False)
        Me.grpTotals.PerformLayout()
        Me.grpTO.ResumeLayout(False)
        CType(Me.c1fgTO, System.ComponentModel.ISupportInitialize).EndInit()
        Me.grpTopScrips.ResumeLayout(False)
        CType(Me.c1fgTopScrips, System.ComponentModel.ISupportInitialize).EndInit()
        Me.grpScripWise.ResumeLayout(False)
        Me.grpPosLot.ResumeLayout(False)
        CType(Me.c1fgPosLot, System.ComponentModel.ISupportInitialize).EndInit()
        Me.tbcPosLotOpt.ResumeLayout(False)
        Me.tbcPosLot.ResumeLayout(False)
        Me.grpPositn.ResumeLayout(False)
        CType(Me.c1fgMktPostn, System.ComponentModel.ISupportInitialize).EndInit()
        Me.grpSpanExpoScripWise.ResumeLayout(False)
        CType(Me.c1fgSpanExpoScripWise, System.ComponentModel.ISupportInitialize).EndInit()
        Me.tbcSpanExpoScripWise.ResumeLayout(False)
        Me.grpClientWise.ResumeLayout(False)
        Me.grpPosLotCW.ResumeLayout(False)
        CType(Me.c1fgPosLotCW, System.ComponentModel.ISupportInitialize).EndInit()
        Me.tbcPosLotOptCW.ResumeLayout(False)
        Me.tbcPosLotCW.ResumeLayout(False)
        Me.grpM2MGrpWise.ResumeLayout(False)
        CType(Me.c1fgM2MGrpWise, System.ComponentModel.ISupportInitialize).EndInit()
        Me.tbcM2MGrpWise.ResumeLayout(False)
        Me.grpSpanExpo.ResumeLayout(False)
        Me.grpTopM2M.ResumeLayout(False)
        Me.cmnuCDashBrd.ResumeLayout(False)
        Me.ResumeLayout(False)

    End Sub

End Class
End Namespace
