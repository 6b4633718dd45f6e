Imports xHawkeyeClientUtil
Imports UTIL
Imports xtb
Namespace xHawkEyeClient
Partial Public Class frmDashBoard
    Inherits System.Windows.Forms.Form

#Region " Component Designer"
    ''' <summary>
    ''' A 5-pixel red strip near the bottom edge; starting at x -4 and 1030 wide, it overruns the
    ''' 1016-pixel client width on both sides.
    ''' </summary>
    Friend WithEvents Panel7 As System.Windows.Forms.Panel
    ''' <summary>
    ''' Its negative Y places it above the client area, so this label is never visible.
    ''' </summary>
    Friend WithEvents lblmain As System.Windows.Forms.Label
    Friend WithEvents cmnuPrevious As System.Windows.Forms.ToolStripMenuItem
    Friend WithEvents cmnuClientCode As System.Windows.Forms.ToolStripMenuItem
    Friend WithEvents cmnuFindScrip As System.Windows.Forms.ToolStripMenuItem
    ''' <summary>
    ''' Disabled, so its Ctrl+N shortcut does not fire; cmnuPrevious is the same.
    ''' </summary>
    Friend WithEvents cmnuNext As System.Windows.Forms.ToolStripMenuItem
    Friend WithEvents cmnuRefresh As System.Windows.Forms.ToolStripMenuItem
    ''' <summary>
    ''' The strip itself and both of its items, Hide and Unhide, are disabled.
    ''' </summary>
    Friend WithEvents cmnusMenu As System.Windows.Forms.ContextMenuStrip
    ''' <summary>
    ''' Holds seven items, but four are hidden, so only Refresh, Grid Settings and Save As are
    ''' shown.
    ''' </summary>
    Friend WithEvents cmnuCRISP As System.Windows.Forms.ContextMenuStrip
#End Region

    <System.Diagnostics.DebuggerStepThrough()> _
    Private Sub InitializeComponent()
        Me.components = New System.ComponentModel.Container
        Dim resources As System.ComponentModel.ComponentResourceManager = New System.ComponentModel.ComponentResourceManager(GetType(frmDashBoard))
        Me.Panel7 = New System.Windows.Forms.Panel
        Me.lblmain = New System.Windows.Forms.Label
        Me.cmnuPrevious = New System.Windows.Forms.ToolStripMenuItem
        Me.cmnuClientCode = New System.Windows.Forms.ToolStripMenuItem
        Me.cmnuFindScrip = New System.Windows.Forms.ToolStripMenuItem
        Me.cmnuNext = New System.Windows.Forms.ToolStripMenuItem
        Me.cmnuRefresh = New System.Windows.Forms.ToolStripMenuItem
        Me.cmnusMenu = New System.Windows.Forms.ContextMenuStrip(Me.components)
        Me.cmnuHide = New System.Windows.Forms.ToolStripMenuItem
        Me.cmnuUnhide = New System.Windows.Forms.ToolStripMenuItem
        Me.cmnuCRISP = New System.Windows.Forms.ContextMenuStrip(Me.components)
        Me.cmnuGridSettings = New System.Windows.Forms.ToolStripMenuItem
        Me.cmnu_Grd_HideCols = New System.Windows.Forms.ToolStripMenuItem
        Me.cmnu_Grd_UnhideCols = New System.Windows.Forms.ToolStripMenuItem
        Me.cmnuSaveAs = New System.Windows.Forms.ToolStripMenuItem
        Me.cmnu_SaveAs_Excel = New System.Windows.Forms.ToolStripMenuItem
        Me.cmnu_SaveAs_CSV = New System.Windows.Forms.ToolStripMenuItem
        Me.xtbClientCode = New xtb.xtb(Me.components)
        Me.lblHeirarchy = New System.Windows.Forms.Label
        Me.pnlRisky = New System.Windows.Forms.Panel
        Me.lblRiskPerC = New System.Windows.Forms.Label
        Me.lblPercent = New System.Windows.Forms.Label
        Me.lblClientCode = New System.Windows.Forms.Label
        Me.pnlIntra = New System.Windows.Forms.Panel
        Me.c1fgClientPosn = New C1.Win.C1FlexGrid.C1FlexGrid
        Me.tbcIntra = New System.Windows.Forms.TabControl
        Me.tbpgAll = New System.Windows.Forms.TabPage
        Me.tbpgHoldnPosn = New System.Windows.Forms.TabPage
        Me.tbpgRTFNO = New System.Windows.Forms.TabPage
        Me.tbpgRTCash = New System.Windows.Forms.TabPage
        Me.tbpgRTCurr = New System.Windows.Forms.TabPage
        Me.tbpgRTComm = New System.Windows.Forms.TabPage
        Me.tbpgTrades = New System.Windows.Forms.TabPage
        Me.tbpgCurrTrades = New System.Windows.Forms.TabPage
        Me.tbpgCommTrades = New System.Windows.Forms.TabPage
        Me.tbpgClientDetails = New System.Windows.Forms.TabPage
        Me.c1fgClLedBalIntrPosn = New C1.Win.C1FlexGrid.C1FlexGrid
        Me.lblDayPosition = New System.Windows.Forms.Label
        Me.lblRisky = New System.Windows.Forms.Label
        Me.cmnusMenu.SuspendLayout()
        Me.cmnuCRISP.SuspendLayout()
        Me.pnlIntra.SuspendLayout()
        CType(Me.c1fgClientPosn, System.ComponentModel.ISupportInitialize).BeginInit()
        Me.tbcIntra.SuspendLayout()
        CType(Me.c1fgClLedBalIntrPosn, System.ComponentModel.ISupportInitialize).BeginInit()
        Me.SuspendLayout()
        '
        'Panel7
        '
        Me.Panel7.Anchor = CType(((System.Windows.Forms.AnchorStyles.Bottom Or System.Windows.Forms.AnchorStyles.Left) _
                    Or System.Windows.Forms.AnchorStyles.Right), System.Windows.Forms.AnchorStyles)
        Me.Panel7.BackColor = System.Drawing.Color.FromArgb(CType(CType(192, Byte), Integer), CType(CType(0, Byte), Integer), CType(CType(0, Byte), Integer))
        Me.Panel7.Location = New System.Drawing.Point(-4, 547)
        Me.Panel7.Name = "Panel7"
        Me.Panel7.Size = New System.Drawing.Size(1030, 5)
        Me.Panel7.TabIndex = 14
        '
        'lblmain
        '
        Me.lblmain.AutoSize = True
        Me.lblmain.Font = New System.Drawing.Font("Microsoft Sans Serif", 8.25!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.lblmain.ForeColor = System.Drawing.Color.FromArgb(CType(CType(192, Byte), Integer), CType(CType(0, Byte), Integer), CType(CType(0, Byte), Integer))
        Me.lblmain.Location = New System.Drawing.Point(12, -276)
        Me.lblmain.Name = "lblmain"
        Me.lblmain.Size = New System.Drawing.Size(111, 13)
        Me.lblmain.TabIndex = 0
        Me.lblmain.Text = "STOCK POSITION"
        '
        'cmnuPrevious
        '
        Me.cmnuPrevious.Enabled = False
        Me.cmnuPrevious.Name = "cmnuPrevious"
        Me.cmnuPrevious.ShortcutKeys = CType((System.Windows.Forms.Keys.Control Or System.Windows.Forms.Keys.P), System.Windows.Forms.Keys)
        Me.cmnuPrevious.Size = New System.Drawing.Size(166, 22)
        Me.cmnuPrevious.Text = "Previous"
        Me.cmnuPrevious.Visible = False
        '
        'cmnuClientCode
        '
        Me.cmnuClientCode.Name = "cmnuClientCode"
        Me.cmnuClientCode.ShortcutKeys = System.Windows.Forms.Keys.F2
        Me.cmnuClientCode.Size = New System.Drawing.Size(166, 22)
        Me.cmnuClientCode.Text = "ClientCode"
        Me.cmnuClientCode.Visible = False
        '
        'cmnuFindScrip
        '
        Me.cmnuFindScrip.Name = "cmnuFindScrip"
        Me.cmnuFindScrip.ShortcutKeys = CType((System.Windows.Forms.Keys.Control Or System.Windows.Forms.Keys.F), System.Windows.Forms.Keys)
        Me.cmnuFindScrip.Size = New System.Drawing.Size(166, 22)
        Me.cmnuFindScrip.Text = "Find Scrip"
        Me.cmnuFindScrip.Visible = False
        '
        'cmnuNext
        '
        Me.cmnuNext.Enabled = False
        Me.cmnuNext.Name = "cmnuNext"
        Me.cmnuNext.ShortcutKeys = CType((System.Windows.Forms.Keys.Control Or System.Windows.Forms.Keys.N), System.Windows.Forms.Keys)
        Me.cmnuNext.Size = New System.Drawing.Size(166, 22)
        Me.cmnuNext.Text = "Next"
        Me.cmnuNext.Visible = False
        '
        'cmnuRefresh
        '
        Me.cmnuRefresh.Name = "cmnuRefresh"
        Me.cmnuRefresh.ShortcutKeys = System.Windows.Forms.Keys.F5
        Me.cmnuRefresh.Size = New System.Drawing.Size(166, 22)
        Me.cmnuRefresh.Text = "Refresh"
        '
        'cmnusMenu
        '
        Me.cmnusMenu.Enabled = False
        Me.cmnusMenu.Items.AddRange(New System.Windows.Forms.ToolStripItem() {Me.cmnuHide, Me.cmnuUnhide})
        Me.cmnusMenu.Name = "ContextMenuStrip1"
        Me.cmnusMenu.Size = New System.Drawing.Size(113, 48)
        '
        'cmnuHide
        '
        Me.cmnuHide.Enabled = False
        Me.cmnuHide.Name = "cmnuHide"
        Me.cmnuHide.Size = New System.Drawing.Size(112, 22)
        Me.cmnuHide.Text = "Hide"
        '
        'cmnuUnhide
        '
        Me.cmnuUnhide.Enabled = False
        Me.cmnuUnhide.Name = "cmnuUnhide"
        Me.cmnuUnhide.Size = New System.Drawing.Size(112, 22)
        Me.cmnuUnhide.Text = "Unhide"
        '
        'cmnuCRISP
        '
        Me.cmnuCRISP.Items.AddRange(New System.Windows.Forms.ToolStripItem() {Me.cmnuClientCode, Me.cmnuFindScrip, Me.cmnuNext, Me.cmnuPrevious, Me.cmnuRefresh, Me.cmnuGridSettings, Me.cmnuSaveAs})
        Me.cmnuCRISP.Name = "cmnuCRISP"
        Me.cmnuCRISP.Size = New System.Drawing.Size(167, 158)
        '
        'cmnuGridSettings
        '
        Me.cmnuGridSettings.DropDownItems.AddRange(New System.Windows.Forms.ToolStripItem() {Me.cmnu_Grd_HideCols, Me.cmnu_Grd_UnhideCols})
        Me.cmnuGridSettings.Name = "cmnuGridSettings"
        Me.cmnuGridSettings.Size = New System.Drawing.Size(166, 22)
        Me.cmnuGridSettings.Text = "Grid Settings"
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
        Me.cmnuSaveAs.Size = New System.Drawing.Size(166, 22)
        Me.cmnuSaveAs.Text = "Save As"
        '
        'cmnu_SaveAs_Excel
        '
        Me.cmnu_SaveAs_Excel.Name = "cmnu_SaveAs_Excel"
        Me.cmnu_SaveAs_Excel.Size = New System.Drawing.Size(100, 22)
        Me.cmnu_SaveAs_Excel.Text = "Excel"
        '
        'cmnu_SaveAs_CSV
        '
        Me.cmnu_SaveAs_CSV.Name = "cmnu_SaveAs_CSV"
        Me.cmnu_SaveAs_CSV.Size = New System.Drawing.Size(100, 22)
        Me.cmnu_SaveAs_CSV.Text = "CSV"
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
        Me.xtbClientCode.ForeColor = System.Drawing.Color.Gray
        Me.xtbClientCode.GotFocusColor = System.Drawing.Color.FromArgb(CType(CType(192, Byte), Integer), CType(CType(255, Byte), Integer), CType(CType(255, Byte), Integer))
        Me.xtbClientCode.InlineLabel = ""
        Me.xtbClientCode.Location = New System.Drawing.Point(88, 12)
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
        Me.xtbClientCode.Size = New System.Drawing.Size(100, 21)
        Me.xtbClientCode.TabIndex = 0
        Me.xtbClientCode.TabOnReturnKey = True
        Me.xtbClientCode.ValidData = True
        Me.xtbClientCode.ValidKeys = ""
        Me.xtbClientCode.ValidKeysData = Nothing
        '
        'lblHeirarchy
        '
        Me.lblHeirarchy.Anchor = CType((System.Windows.Forms.AnchorStyles.Bottom Or System.Windows.Forms.AnchorStyles.Left), System.Windows.Forms.AnchorStyles)
        Me.lblHeirarchy.AutoSize = True
        Me.lblHeirarchy.Font = New System.Drawing.Font("Tahoma", 8.25!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.lblHeirarchy.ForeColor = System.Drawing.Color.Blue
        Me.lblHeirarchy.Location = New System.Drawing.Point(17, 563)
        Me.lblHeirarchy.Name = "lblHeirarchy"
        Me.lblHeirarchy.Size = New System.Drawing.Size(72, 13)
        Me.lblHeirarchy.TabIndex = 13
        Me.lblHeirarchy.Text = "HEIRARCHY"
        '
        'pnlRisky
        '
        Me.pnlRisky.Anchor = CType((System.Windows.Forms.AnchorStyles.Bottom Or System.Windows.Forms.AnchorStyles.Right), System.Windows.Forms.AnchorStyles)
        Me.pnlRisky.BackColor = System.Drawing.Color.Azure
        Me.pnlRisky.Location = New System.Drawing.Point(953, 457)
        Me.pnlRisky.Name = "pnlRisky"
        Me.pnlRisky.Size = New System.Drawing.Size(52, 43)
        Me.pnlRisky.TabIndex = 8
        '
        'lblRiskPerC
        '
        Me.lblRiskPerC.Anchor = CType((System.Windows.Forms.AnchorStyles.Bottom Or System.Windows.Forms.AnchorStyles.Right), System.Windows.Forms.AnchorStyles)
        Me.lblRiskPerC.AutoSize = True
        Me.lblRiskPerC.Font = New System.Drawing.Font("Tahoma", 8.25!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.lblRiskPerC.ForeColor = System.Drawing.Color.Blue
        Me.lblRiskPerC.Location = New System.Drawing.Point(864, 517)
        Me.lblRiskPerC.Name = "lblRiskPerC"
        Me.lblRiskPerC.Size = New System.Drawing.Size(85, 13)
        Me.lblRiskPerC.TabIndex = 9
        Me.lblRiskPerC.Text = "RISK PERCENT"
        '
        'lblPercent
        '
        Me.lblPercent.Anchor = CType((System.Windows.Forms.AnchorStyles.Bottom Or System.Windows.Forms.AnchorStyles.Right), System.Windows.Forms.AnchorStyles)
        Me.lblPercent.AutoSize = True
        Me.lblPercent.Font = New System.Drawing.Font("Tahoma", 9.75!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.lblPercent.ForeColor = System.Drawing.Color.Red
        Me.lblPercent.Location = New System.Drawing.Point(965, 514)
        Me.lblPercent.Name = "lblPercent"
        Me.lblPercent.Size = New System.Drawing.Size(22, 16)
        Me.lblPercent.TabIndex = 10
        Me.lblPercent.Text = "%"
        '
        'lblClientCode
        '
        Me.lblClientCode.AutoSize = True
        Me.lblClientCode.Font = New System.Drawing.Font("Tahoma", 8.25!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.lblClientCode.Location = New System.Drawing.Point(12, 15)
        Me.lblClientCode.Name = "lblClientCode"
        Me.lblClientCode.Size = New System.Drawing.Size(70, 13)
        Me.lblClientCode.TabIndex = 65
        Me.lblClientCode.Text = "Client Code"
        '
        'pnlIntra
        '
        Me.pnlIntra.Anchor = CType((((System.Windows.Forms.AnchorStyles.Top Or System.Windows.Forms.AnchorStyles.Bottom) _
                    Or System.Windows.Forms.AnchorStyles.Left) _
                    Or System.Windows.Forms.AnchorStyles.Right), System.Windows.Forms.AnchorStyles)
        Me.pnlIntra.BackColor = System.Drawing.Color.Azure
        Me.pnlIntra.Controls.Add(Me.c1fgClientPosn)
        Me.pnlIntra.Controls.Add(Me.tbcIntra)
        Me.pnlIntra.Location = New System.Drawing.Point(15, 39)
        Me.pnlIntra.Name = "pnlIntra"
        Me.pnlIntra.Size = New System.Drawing.Size(1011, 395)
        Me.pnlIntra.TabIndex = 64
        '
        'c1fgClientPosn
        '
        Me.c1fgClientPosn.AllowEditing = False
        Me.c1fgClientPosn.Anchor = CType((((System.Windows.Forms.AnchorStyles.Top Or System.Windows.Forms.AnchorStyles.Bottom) _
                    Or System.Windows.Forms.AnchorStyles.Left) _
                    Or System.Windows.Forms.AnchorStyles.Right), System.Windows.Forms.AnchorStyles)
        Me.c1fgClientPosn.ColumnInfo = "10,0,0,0,0,90,Columns:0{Width:25;}" & Global.Microsoft.VisualBasic.ChrW(9)
        Me.c1fgClientPosn.Location = New System.Drawing.Point(0, 22)
        Me.c1fgClientPosn.Name = "c1fgClientPosn"
        Me.c1fgClientPosn.Rows.Count = 1
        Me.c1fgClientPosn.Rows.DefaultSize = 18
        Me.c1fgClientPosn.Size = New System.Drawing.Size(1003, 370)
        Me.c1fgClientPosn.Styles = New C1.Win.C1FlexGrid.CellStyleCollection(resources.GetString("c1fgClientPosn.Styles"))
        Me.c1fgClientPosn.TabIndex = 0
        '
        'tbcIntra
        '
        Me.tbcIntra.Controls.Add(Me.tbpgAll)
        Me.tbcIntra.Controls.Add(Me.tbpgHoldnPosn)
        Me.tbcIntra.Controls.Add(Me.tbpgRTFNO)
        Me.tbcIntra.Controls.Add(Me.tbpgRTCash)
        Me.tbcIntra.Controls.Add(Me.tbpgRTCurr)
        Me.tbcIntra.Controls.Add(Me.tbpgRTComm)
        Me.tbcIntra.Controls.Add(Me.tbpgTrades)
        Me.tbcIntra.Controls.Add(Me.tbpgCurrTrades)
        Me.tbcIntra.Controls.Add(Me.tbpgCommTrades)
        Me.tbcIntra.Controls.Add(Me.tbpgClientDetails)
        Me.tbcIntra.Font = New System.Drawing.Font("Tahoma", 8.25!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.tbcIntra.Location = New System.Drawing.Point(1, 1)
        Me.tbcIntra.Name = "tbcIntra"
        Me.tbcIntra.SelectedIndex = 0
        Me.tbcIntra.Size = New System.Drawing.Size(971, 20)
        Me.tbcIntra.TabIndex = 66
        '
        'tbpgAll
        '
        Me.tbpgAll.Location = New System.Drawing.Point(4, 22)
        Me.tbpgAll.Name = "tbpgAll"
        Me.tbpgAll.Size = New System.Drawing.Size(963, 0)
        Me.tbpgAll.TabIndex = 5
        Me.tbpgAll.Text = "All"
        Me.tbpgAll.UseVisualStyleBackColor = True
        '
        'tbpgHoldnPosn
        '
        Me.tbpgHoldnPosn.Location = New System.Drawing.Point(4, 22)
        Me.tbpgHoldnPosn.Name = "tbpgHoldnPosn"
        Me.tbpgHoldnPosn.Size = New System.Drawing.Size(963, 0)
        Me.tbpgHoldnPosn.TabIndex = 2
        Me.tbpgHoldnPosn.Text = "Holding Position"
        Me.tbpgHoldnPosn.UseVisualStyleBackColor = True
        '
        'tbpgRTFNO
        '
        Me.tbpgRTFNO.Location = New System.Drawing.Point(4, 22)
        Me.tbpgRTFNO.Name = "tbpgRTFNO"
        Me.tbpgRTFNO.Size = New System.Drawing.Size(963, 0)
        Me.tbpgRTFNO.TabIndex = 4
        Me.tbpgRTFNO.Text = "Real Time FNO"
        Me.tbpgRTFNO.UseVisualStyleBackColor = True
        '
        'tbpgRTCash
        '
        Me.tbpgRTCash.Location = New System.Drawing.Point(4, 22)
        Me.tbpgRTCash.Name = "tbpgRTCash"
        Me.tbpgRTCash.Padding = New System.Windows.Forms.Padding(3)
        Me.tbpgRTCash.Size = New System.Drawing.Size(963, 0)
        Me.tbpgRTCash.TabIndex = 1
        Me.tbpgRTCash.Text = "Real Time Cash"
        Me.tbpgRTCash.UseVisualStyleBackColor = True
        '
        'tbpgRTCurr
        '
        Me.tbpgRTCurr.Location = New System.Drawing.Point(4, 22)
        Me.tbpgRTCurr.Name = "tbpgRTCurr"
        Me.tbpgRTCurr.Size = New System.Drawing.Size(963, 0)
        Me.tbpgRTCurr.TabIndex = 9
        Me.tbpgRTCurr.Text = "Real Time Currency"
        Me.tbpgRTCurr.UseVisualStyleBackColor = True
        '
        'tbpgRTComm
        '
        Me.tbpgRTComm.Location = New System.Drawing.Point(4, 22)
        Me.tbpgRTComm.Name = "tbpgRTComm"
        Me.tbpgRTComm.Size = New System.Drawing.Size(963, 0)
        Me.tbpgRTComm.TabIndex = 10
        Me.tbpgRTComm.Text = "Real Time Commodity"
        Me.tbpgRTComm.UseVisualStyleBackColor = True
        '
        'tbpgTrades
        '
        Me.tbpgTrades.Location = New System.Drawing.Point(4, 22)
        Me.tbpgTrades.Name = "tbpgTrades"
        Me.tbpgTrades.Padding = New System.Windows.Forms.Padding(3)
        Me.tbpgTrades.Size = New System.Drawing.Size(963, 0)
        Me.tbpgTrades.TabIndex = 0
        Me.tbpgTrades.Text = "Trades"
        Me.tbpgTrades.UseVisualStyleBackColor = True
        '
        'tbpgCurrTrades
        '
        Me.tbpgCurrTrades.Location = New System.Drawing.Point(4, 22)
        Me.tbpgCurrTrades.Name = "tbpgCurrTrades"
        Me.tbpgCurrTrades.Size = New System.Drawing.Size(963, 0)
        Me.tbpgCurrTrades.TabIndex = 11
        Me.tbpgCurrTrades.Text = "Currency Trades"
        Me.tbpgCurrTrades.UseVisualStyleBackColor = True
        '
        'tbpgCommTrades
        '
        Me.tbpgCommTrades.Location = New System.Drawing.Point(4, 22)
        Me.tbpgCommTrades.Name = "tbpgCommTrades"
        Me.tbpgCommTrades.Size = New System.Drawing.Size(963, 0)
        Me.tbpgCommTrades.TabIndex = 12
        Me.tbpgCommTrades.Text = "Commodity Trades"
        Me.tbpgCommTrades.UseVisualStyleBackColor = True
        '
        'tbpgClientDetails
        '
        Me.tbpgClientDetails.Location = New System.Drawing.Point(4, 22)
        Me.tbpgClientDetails.Name = "tbpgClientDetails"
        Me.tbpgClientDetails.Padding = New System.Windows.Forms.Padding(3)
        Me.tbpgClientDetails.Size = New System.Drawing.Size(963, 0)
        Me.tbpgClientDetails.TabIndex = 8
        Me.tbpgClientDetails.Text = "Client Details"
        Me.tbpgClientDetails.UseVisualStyleBackColor = True
        '
        'c1fgClLedBalIntrPosn
        '
        Me.c1fgClLedBalIntrPosn.Anchor = CType(((System.Windows.Forms.AnchorStyles.Bottom Or System.Windows.Forms.AnchorStyles.Left) _
                    Or System.Windows.Forms.AnchorStyles.Right), System.Windows.Forms.AnchorStyles)
        Me.c1fgClLedBalIntrPosn.ColumnInfo = "12,1,0,0,0,90,Columns:"
        Me.c1fgClLedBalIntrPosn.Location = New System.Drawing.Point(20, 458)
        Me.c1fgClLedBalIntrPosn.Name = "c1fgClLedBalIntrPosn"
        Me.c1fgClLedBalIntrPosn.Rows.Count = 1
        Me.c1fgClLedBalIntrPosn.Rows.DefaultSize = 18
        Me.c1fgClLedBalIntrPosn.Rows.Fixed = 0
        Me.c1fgClLedBalIntrPosn.Size = New System.Drawing.Size(823, 80)
        Me.c1fgClLedBalIntrPosn.Styles = New C1.Win.C1FlexGrid.CellStyleCollection(resources.GetString("c1fgClLedBalIntrPosn.Styles"))
        Me.c1fgClLedBalIntrPosn.TabIndex = 6
        '
        'lblDayPosition
        '
        Me.lblDayPosition.Anchor = CType((System.Windows.Forms.AnchorStyles.Bottom Or System.Windows.Forms.AnchorStyles.Left), System.Windows.Forms.AnchorStyles)
        Me.lblDayPosition.AutoSize = True
        Me.lblDayPosition.ForeColor = System.Drawing.Color.Purple
        Me.lblDayPosition.Location = New System.Drawing.Point(17, 437)
        Me.lblDayPosition.Name = "lblDayPosition"
        Me.lblDayPosition.Size = New System.Drawing.Size(66, 13)
        Me.lblDayPosition.TabIndex = 5
        Me.lblDayPosition.Text = "Day Position"
        '
        'lblRisky
        '
        Me.lblRisky.Anchor = CType((System.Windows.Forms.AnchorStyles.Bottom Or System.Windows.Forms.AnchorStyles.Right), System.Windows.Forms.AnchorStyles)
        Me.lblRisky.AutoSize = True
        Me.lblRisky.Font = New System.Drawing.Font("Tahoma", 8.25!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.lblRisky.ForeColor = System.Drawing.Color.Blue
        Me.lblRisky.Location = New System.Drawing.Point(866, 467)
        Me.lblRisky.Name = "lblRisky"
        Me.lblRisky.Size = New System.Drawing.Size(68, 13)
        Me.lblRisky.TabIndex = 7
        Me.lblRisky.Text = "RISK LEVEL"
        '
        'frmDashBoard
        '
        Me.AutoScaleDimensions = New System.Drawing.SizeF(6.0!, 13.0!)
        Me.AutoScaleMode = System.Windows.Forms.AutoScaleMode.Font
        Me.BackColor = System.Drawing.Color.Azure
        Me.ClientSize = New System.Drawing.Size(1016, 597)
        Me.Controls.Add(Me.lblmain)
        Me.Controls.Add(Me.pnlIntra)
        Me.Controls.Add(Me.lblClientCode)
        Me.Controls.Add(Me.xtbClientCode)
        Me.Controls.Add(Me.lblDayPosition)
        Me.Controls.Add(Me.lblHeirarchy)
        Me.Controls.Add(Me.c1fgClLedBalIntrPosn)
        Me.Controls.Add(Me.lblPercent)
        Me.Controls.Add(Me.lblRisky)
        Me.Controls.Add(Me.pnlRisky)
        Me.Controls.Add(Me.lblRiskPerC)
        Me.Controls.Add(Me.Panel7)
        Me.Font = New System.Drawing.Font("Tahoma", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.FormBorderStyle = System.Windows.Forms.FormBorderStyle.FixedSingle
        Me.KeyPreview = True
        Me.MaximumSize = New System.Drawing.Size(1032, 635)
        Me.MinimumSize = New System.Drawing.Size(1032, 635)
        Me.Name = "frmDashBoard"
        Me.StartPosition = System.Windows.Forms.FormStartPosition.CenterScreen
        Me.Text = "D A S H - B O A R D"
        Me.cmnusMenu.ResumeLayout(False)
        Me.cmnuCRISP.ResumeLayout(False)
        Me.pnlIntra.ResumeLayout(False)
        CType(Me.c1fgClientPosn, System.ComponentModel.ISupportInitialize).EndInit()
        Me.tbcIntra.ResumeLayout(False)
        CType(Me.c1fgClLedBalIntrPosn, System.ComponentModel.ISupportInitialize).EndInit()
        Me.ResumeLayout(False)
        Me.PerformLayout()

    End Sub

End Class
End Namespace
