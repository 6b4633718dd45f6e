Namespace xHawkEyeClient
Partial Class frmGreekCalculator
    Inherits System.Windows.Forms.Form

    'NOTE: The following procedure is required by the Windows Form Designer
    'It can be modified using the Windows Form Designer.  
    'Do not modify it using the code editor.
    <System.Diagnostics.DebuggerStepThrough()> _
    Private Sub InitializeComponent()
        Me.grdPartyMaster = New DevExpress.XtraGrid.GridControl
        Me.GridView1 = New DevExpress.XtraGrid.Views.Grid.GridView
        Me.lblPortfolioList = New DevExpress.XtraEditors.LabelControl
        Me.Panel1 = New System.Windows.Forms.Panel
        Me.txtSpotPrice = New DevExpress.XtraEditors.TextEdit
        Me.lblSpotprice = New DevExpress.XtraEditors.LabelControl
        Me.txtClientCode = New DevExpress.XtraEditors.TextEdit
        Me.LabelControl2 = New DevExpress.XtraEditors.LabelControl
        Me.txtYield = New DevExpress.XtraEditors.TextEdit
        Me.lblReturn = New DevExpress.XtraEditors.LabelControl
        Me.btnClose = New System.Windows.Forms.Button
        Me.btnShow = New System.Windows.Forms.Button
        Me.txtExpire = New DevExpress.XtraEditors.TextEdit
        Me.lblVolatility = New DevExpress.XtraEditors.LabelControl
        Me.txtToday = New DevExpress.XtraEditors.TextEdit
        Me.lblToday = New DevExpress.XtraEditors.LabelControl
        Me.txtP = New DevExpress.XtraEditors.TextEdit
        Me.lblP = New DevExpress.XtraEditors.LabelControl
        Me.txtC = New DevExpress.XtraEditors.TextEdit
        Me.txtRate = New DevExpress.XtraEditors.TextEdit
        Me.lblC = New DevExpress.XtraEditors.LabelControl
        Me.lblRate = New DevExpress.XtraEditors.LabelControl
        Me.txtDays = New DevExpress.XtraEditors.TextEdit
        Me.lblDays = New DevExpress.XtraEditors.LabelControl
        Me.txtEQToken = New DevExpress.XtraEditors.TextEdit
        Me.lblEQToken = New DevExpress.XtraEditors.LabelControl
        Me.txtFNOToken = New DevExpress.XtraEditors.TextEdit
        Me.lblFNOToken = New DevExpress.XtraEditors.LabelControl
        Me.txtLotSize = New DevExpress.XtraEditors.TextEdit
        Me.lblLotSize = New DevExpress.XtraEditors.LabelControl
        Me.cmbUserName = New DevExpress.XtraEditors.ComboBoxEdit
        Me.lblUserName = New DevExpress.XtraEditors.LabelControl
        Me.cmbUserGroup = New DevExpress.XtraEditors.ComboBoxEdit
        Me.lblUsergrp = New DevExpress.XtraEditors.LabelControl
        Me.cmbPortfolioList = New DevExpress.XtraEditors.ComboBoxEdit
        Me.btnAddPosition = New System.Windows.Forms.Button
        Me.lblDeltaNeutral = New DevExpress.XtraEditors.LabelControl
        Me.txtDeltaNeutral = New DevExpress.XtraEditors.TextEdit
        Me.lblDelVal = New DevExpress.XtraEditors.LabelControl
        Me.txtDelVal = New DevExpress.XtraEditors.TextEdit
        Me.lblThetaVal = New DevExpress.XtraEditors.LabelControl
        Me.txtThetaVal = New DevExpress.XtraEditors.TextEdit
        Me.lblVegVal = New DevExpress.XtraEditors.LabelControl
        Me.txtVegVal = New DevExpress.XtraEditors.TextEdit
        Me.lblGmVal = New DevExpress.XtraEditors.LabelControl
        Me.txtGmVal = New DevExpress.XtraEditors.TextEdit
        Me.Panel2 = New System.Windows.Forms.Panel
        Me.Panel3 = New System.Windows.Forms.Panel
        Me.GroupBox2 = New System.Windows.Forms.GroupBox
        Me.txtAvgTrade = New DevExpress.XtraEditors.TextEdit
        Me.txtFutTrade = New DevExpress.XtraEditors.TextEdit
        Me.txtAvgNews = New DevExpress.XtraEditors.TextEdit
        Me.txtFutNews = New DevExpress.XtraEditors.TextEdit
        Me.txtStockTrade = New DevExpress.XtraEditors.TextEdit
        Me.txtStockNews = New DevExpress.XtraEditors.TextEdit
        Me.txtAvgToday = New DevExpress.XtraEditors.TextEdit
        Me.txtFutToday = New DevExpress.XtraEditors.TextEdit
        Me.txtStockToday = New DevExpress.XtraEditors.TextEdit
        Me.txtAvgBal = New DevExpress.XtraEditors.TextEdit
        Me.txtFutBal = New DevExpress.XtraEditors.TextEdit
        Me.txtStockBal = New DevExpress.XtraEditors.TextEdit
        Me.lblTrade = New DevExpress.XtraEditors.LabelControl
        Me.lblNet = New DevExpress.XtraEditors.LabelControl
        Me.lblTodays = New DevExpress.XtraEditors.LabelControl
        Me.lblPrevBalance = New DevExpress.XtraEditors.LabelControl
        Me.lblAverage = New DevExpress.XtraEditors.LabelControl
        Me.lblFutures = New DevExpress.XtraEditors.LabelControl
        Me.lblStock = New DevExpress.XtraEditors.LabelControl
        Me.Panel4 = New System.Windows.Forms.Panel
        Me.txtVegaT = New DevExpress.XtraEditors.TextEdit
        Me.txtVegaP = New DevExpress.XtraEditors.TextEdit
        Me.txtVegaC = New DevExpress.XtraEditors.TextEdit
        Me.LabelControl1 = New DevExpress.XtraEditors.LabelControl
        Me.txtTT = New DevExpress.XtraEditors.TextEdit
        Me.txtPT = New DevExpress.XtraEditors.TextEdit
        Me.txtCT = New DevExpress.XtraEditors.TextEdit
        Me.txtGammaT = New DevExpress.XtraEditors.TextEdit
        Me.txtGammaP = New DevExpress.XtraEditors.TextEdit
        Me.txtGammaC = New DevExpress.XtraEditors.TextEdit
        Me.txtThetaT = New DevExpress.XtraEditors.TextEdit
        Me.txtThetaP = New DevExpress.XtraEditors.TextEdit
        Me.txtThetaC = New DevExpress.XtraEditors.TextEdit
        Me.txtDeltaT = New DevExpress.XtraEditors.TextEdit
        Me.txtDeltaP = New DevExpress.XtraEditors.TextEdit
        Me.txtDeltaC = New DevExpress.XtraEditors.TextEdit
        Me.lblT = New DevExpress.XtraEditors.LabelControl
        Me.lblP1 = New DevExpress.XtraEditors.LabelControl
        Me.lblC1 = New DevExpress.XtraEditors.LabelControl
        Me.lblGamma = New DevExpress.XtraEditors.LabelControl
        Me.lblTheta = New DevExpress.XtraEditors.LabelControl
        Me.lblDelta = New DevExpress.XtraEditors.LabelControl
        Me.GroupBox1 = New System.Windows.Forms.GroupBox
        Me.lblPremium = New DevExpress.XtraEditors.LabelControl
        Me.lblNewBalance = New DevExpress.XtraEditors.LabelControl
        Me.txtNewBal = New DevExpress.XtraEditors.TextEdit
        Me.txtNewOptionU = New DevExpress.XtraEditors.TextEdit
        Me.lblNewOptionU = New DevExpress.XtraEditors.LabelControl
        Me.txtBal = New DevExpress.XtraEditors.TextEdit
        Me.lblBalance = New DevExpress.XtraEditors.LabelControl
        Me.txtOptionU = New DevExpress.XtraEditors.TextEdit
        Me.lblOptionU = New DevExpress.XtraEditors.LabelControl
        Me.txtFutStkU = New DevExpress.XtraEditors.TextEdit
        Me.lblFutStkU = New DevExpress.XtraEditors.LabelControl
        Me.txtOption = New DevExpress.XtraEditors.TextEdit
        Me.lblOption = New DevExpress.XtraEditors.LabelControl
        Me.txtFutStk = New DevExpress.XtraEditors.TextEdit
        Me.lblFutStk = New DevExpress.XtraEditors.LabelControl
        Me.txtPremium = New DevExpress.XtraEditors.TextEdit
        Me.tlsAddScrip = New System.Windows.Forms.ToolStrip
        Me.tscSegment = New System.Windows.Forms.ToolStripComboBox
        Me.tscNSEScrips = New System.Windows.Forms.ToolStripComboBox
        Me.tscBSEScrips = New System.Windows.Forms.ToolStripComboBox
        Me.tscSeries = New System.Windows.Forms.ToolStripComboBox
        Me.tscNMInstType = New System.Windows.Forms.ToolStripComboBox
        Me.tscUnderlying = New System.Windows.Forms.ToolStripComboBox
        Me.tscICEXUnderlying = New System.Windows.Forms.ToolStripComboBox
        Me.tscInstType = New System.Windows.Forms.ToolStripComboBox
        Me.tscExpiry = New System.Windows.Forms.ToolStripComboBox
        Me.tscStrikePrice = New System.Windows.Forms.ToolStripComboBox
        Me.txtclientcode2 = New DevExpress.XtraEditors.TextEdit
        Me.LabelControl3 = New DevExpress.XtraEditors.LabelControl
        Me.txtQty = New DevExpress.XtraEditors.TextEdit
        Me.LabelControl4 = New DevExpress.XtraEditors.LabelControl
        CType(Me.grdPartyMaster, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.GridView1, System.ComponentModel.ISupportInitialize).BeginInit()
        Me.Panel1.SuspendLayout()
        CType(Me.txtSpotPrice.Properties, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.txtClientCode.Properties, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.txtYield.Properties, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.txtExpire.Properties, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.txtToday.Properties, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.txtP.Properties, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.txtC.Properties, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.txtRate.Properties, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.txtDays.Properties, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.txtEQToken.Properties, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.txtFNOToken.Properties, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.txtLotSize.Properties, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.cmbUserName.Properties, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.cmbUserGroup.Properties, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.cmbPortfolioList.Properties, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.txtDeltaNeutral.Properties, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.txtDelVal.Properties, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.txtThetaVal.Properties, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.txtVegVal.Properties, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.txtGmVal.Properties, System.ComponentModel.ISupportInitialize).BeginInit()
        Me.Panel2.SuspendLayout()
        Me.Panel3.SuspendLayout()
        Me.GroupBox2.SuspendLayout()
        CType(Me.txtAvgTrade.Properties, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.txtFutTrade.Properties, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.txtAvgNews.Properties, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.txtFutNews.Properties, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.txtStockTrade.Properties, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.txtStockNews.Properties, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.txtAvgToday.Properties, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.txtFutToday.Properties, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.txtStockToday.Properties, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.txtAvgBal.Properties, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.txtFutBal.Properties, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.txtStockBal.Properties, System.ComponentModel.ISupportInitialize).BeginInit()
        Me.Panel4.SuspendLayout()
        CType(Me.txtVegaT.Properties, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.txtVegaP.Properties, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.txtVegaC.Properties, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.txtTT.Properties, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.txtPT.Properties, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.txtCT.Properties, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.txtGammaT.Properties, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.txtGammaP.Properties, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.txtGammaC.Properties, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.txtThetaT.Properties, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.txtThetaP.Properties, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.txtThetaC.Properties, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.txtDeltaT.Properties, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.txtDeltaP.Properties, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.txtDeltaC.Properties, System.ComponentModel.ISupportInitialize).BeginInit()
        Me.GroupBox1.SuspendLayout()
        CType(Me.txtNewBal.Properties, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.txtNewOptionU.Properties, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.txtBal.Properties, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.txtOptionU.Properties, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.txtFutStkU.Properties, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.txtOption.Properties, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.txtFutStk.Properties, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.txtPremium.Properties, System.ComponentModel.ISupportInitialize).BeginInit()
        Me.tlsAddScrip.SuspendLayout()
        CType(Me.txtclientcode2.Properties, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.txtQty.Properties, System.ComponentModel.ISupportInitialize).BeginInit()
        Me.SuspendLayout()
        'grdPartyMaster
        Me.grdPartyMaster.Anchor = CType((((System.Windows.Forms.AnchorStyles.Top Or System.Windows.Forms.AnchorStyles.Bottom) _
                    Or System.Windows.Forms.AnchorStyles.Left) _
                    Or System.Windows.Forms.AnchorStyles.Right), System.Windows.Forms.AnchorStyles)
        Me.grdPartyMaster.EmbeddedNavigator.Appearance.BackColor = System.Drawing.Color.White
        Me.grdPartyMaster.EmbeddedNavigator.Appearance.Options.UseBackColor = True
        Me.grdPartyMaster.Location = New System.Drawing.Point(0, 143)
        Me.grdPartyMaster.LookAndFeel.SkinName = "Blue"
        Me.grdPartyMaster.MainView = Me.GridView1
        Me.grdPartyMaster.Name = "grdPartyMaster"
        Me.grdPartyMaster.Size = New System.Drawing.Size(951, 564)
        Me.grdPartyMaster.TabIndex = 66
        Me.grdPartyMaster.ViewCollection.AddRange(New DevExpress.XtraGrid.Views.Base.BaseView() {Me.GridView1})
        'GridView1
        Me.GridView1.Appearance.ColumnFilterButton.BackColor = System.Drawing.Color.Black
        Me.GridView1.Appearance.ColumnFilterButton.ForeColor = System.Drawing.Color.Black
        Me.GridView1.Appearance.ColumnFilterButton.Options.UseBackColor = True
        Me.GridView1.Appearance.ColumnFilterButton.Options.UseForeColor = True
        Me.GridView1.Appearance.ColumnFilterButtonActive.BackColor = System.Drawing.Color.FromArgb(CType(CType(221, Byte), Integer), CType(CType(231, Byte), Integer), CType(CType(234, Byte), Integer))
        Me.GridView1.Appearance.ColumnFilterButtonActive.BorderColor = System.Drawing.Color.FromArgb(CType(CType(221, Byte), Integer), CType(CType(231, Byte), Integer), CType(CType(234, Byte), Integer))
        Me.GridView1.Appearance.ColumnFilterButtonActive.ForeColor = System.Drawing.Color.Black
        Me.GridView1.Appearance.ColumnFilterButtonActive.Options.UseBackColor = True
        Me.GridView1.Appearance.ColumnFilterButtonActive.Options.UseBorderColor = True
        Me.GridView1.Appearance.ColumnFilterButtonActive.Options.UseForeColor = True
        Me.GridView1.Appearance.Empty.BackColor = System.Drawing.Color.Black
        Me.GridView1.Appearance.Empty.BackColor2 = System.Drawing.Color.Black
        Me.GridView1.Appearance.Empty.Options.UseBackColor = True
        Me.GridView1.Appearance.EvenRow.BackColor = System.Drawing.Color.Black
        Me.GridView1.Appearance.EvenRow.BorderColor = System.Drawing.Color.Black
        Me.GridView1.Appearance.EvenRow.ForeColor = System.Drawing.Color.FromArgb(CType(CType(0, Byte), Integer), CType(CType(221, Byte), Integer), CType(CType(221, Byte), Integer))
        Me.GridView1.Appearance.EvenRow.Options.UseBackColor = True
        Me.GridView1.Appearance.EvenRow.Options.UseBorderColor = True
        Me.GridView1.Appearance.EvenRow.Options.UseForeColor = True
        Me.GridView1.Appearance.FilterCloseButton.BackColor = System.Drawing.Color.Black
        Me.GridView1.Appearance.FilterCloseButton.BorderColor = System.Drawing.Color.Black
        Me.GridView1.Appearance.FilterCloseButton.ForeColor = System.Drawing.Color.FromArgb(CType(CType(0, Byte), Integer), CType(CType(221, Byte), Integer), CType(CType(221, Byte), Integer))
        Me.GridView1.Appearance.FilterCloseButton.Options.UseBackColor = True
        Me.GridView1.Appearance.FilterCloseButton.Options.UseBorderColor = True
        Me.GridView1.Appearance.FilterCloseButton.Options.UseForeColor = True
        Me.GridView1.Appearance.FilterPanel.BackColor = System.Drawing.Color.Black
        Me.GridView1.Appearance.FilterPanel.BackColor2 = System.Drawing.Color.Black
        Me.GridView1.Appearance.FilterPanel.ForeColor = System.Drawing.Color.FromArgb(CType(CType(0, Byte), Integer), CType(CType(221, Byte), Integer), CType(CType(221, Byte), Integer))
        Me.GridView1.Appearance.FilterPanel.Options.UseBackColor = True
        Me.GridView1.Appearance.FilterPanel.Options.UseForeColor = True
        Me.GridView1.Appearance.FixedLine.BackColor = System.Drawing.Color.Black
        Me.GridView1.Appearance.FixedLine.ForeColor = System.Drawing.Color.FromArgb(CType(CType(0, Byte), Integer), CType(CType(221, Byte), Integer), CType(CType(221, Byte), Integer))
        Me.GridView1.Appearance.FixedLine.Options.UseBackColor = True
        Me.GridView1.Appearance.FixedLine.Options.UseForeColor = True
        Me.GridView1.Appearance.FocusedCell.BackColor = System.Drawing.Color.Black
        Me.GridView1.Appearance.FocusedCell.ForeColor = System.Drawing.Color.FromArgb(CType(CType(0, Byte), Integer), CType(CType(221, Byte), Integer), CType(CType(221, Byte), Integer))
        Me.GridView1.Appearance.FocusedCell.Options.UseBackColor = True
        Me.GridView1.Appearance.FocusedCell.Options.UseForeColor = True
        Me.GridView1.Appearance.FocusedRow.BackColor = System.Drawing.Color.Black
        Me.GridView1.Appearance.FocusedRow.BorderColor = System.Drawing.Color.Black
        Me.GridView1.Appearance.FocusedRow.ForeColor = System.Drawing.Color.FromArgb(CType(CType(0, Byte), Integer), CType(CType(221, Byte), Integer), CType(CType(221, Byte), Integer))
        Me.GridView1.Appearance.FocusedRow.Options.UseBackColor = True
        Me.GridView1.Appearance.FocusedRow.Options.UseBorderColor = True
        Me.GridView1.Appearance.FocusedRow.Options.UseForeColor = True
        Me.GridView1.Appearance.FooterPanel.BackColor = System.Drawing.Color.Black
        Me.GridView1.Appearance.FooterPanel.BackColor2 = System.Drawing.Color.Black
        Me.GridView1.Appearance.FooterPanel.BorderColor = System.Drawing.Color.Black
        Me.GridView1.Appearance.FooterPanel.ForeColor = System.Drawing.Color.FromArgb(CType(CType(0, Byte), Integer), CType(CType(221, Byte), Integer), CType(CType(221, Byte), Integer))
        Me.GridView1.Appearance.FooterPanel.Options.UseBackColor = True
        Me.GridView1.Appearance.FooterPanel.Options.UseBorderColor = True
        Me.GridView1.Appearance.FooterPanel.Options.UseForeColor = True
        Me.GridView1.Appearance.GroupButton.BackColor = System.Drawing.Color.FromArgb(CType(CType(216, Byte), Integer), CType(CType(209, Byte), Integer), CType(CType(179, Byte), Integer))
        Me.GridView1.Appearance.GroupButton.BorderColor = System.Drawing.Color.FromArgb(CType(CType(216, Byte), Integer), CType(CType(209, Byte), Integer), CType(CType(179, Byte), Integer))
        Me.GridView1.Appearance.GroupButton.Options.UseBackColor = True
        Me.GridView1.Appearance.GroupButton.Options.UseBorderColor = True
        Me.GridView1.Appearance.GroupFooter.BackColor = System.Drawing.Color.Black
        Me.GridView1.Appearance.GroupFooter.BorderColor = System.Drawing.Color.Black
        Me.GridView1.Appearance.GroupFooter.ForeColor = System.Drawing.Color.FromArgb(CType(CType(0, Byte), Integer), CType(CType(221, Byte), Integer), CType(CType(221, Byte), Integer))
        Me.GridView1.Appearance.GroupFooter.Options.UseBackColor = True
        Me.GridView1.Appearance.GroupFooter.Options.UseBorderColor = True
        Me.GridView1.Appearance.GroupFooter.Options.UseForeColor = True
        Me.GridView1.Appearance.GroupPanel.BackColor = System.Drawing.Color.Black
        Me.GridView1.Appearance.GroupPanel.BackColor2 = System.Drawing.Color.Black
        Me.GridView1.Appearance.GroupPanel.ForeColor = System.Drawing.Color.Black
        Me.GridView1.Appearance.GroupPanel.Options.UseBackColor = True
        Me.GridView1.Appearance.GroupPanel.Options.UseForeColor = True
        Me.GridView1.Appearance.GroupRow.BackColor = System.Drawing.Color.Black
        Me.GridView1.Appearance.GroupRow.BorderColor = System.Drawing.Color.Black
        Me.GridView1.Appearance.GroupRow.ForeColor = System.Drawing.Color.FromArgb(CType(CType(0, Byte), Integer), CType(CType(221, Byte), Integer), CType(CType(221, Byte), Integer))
        Me.GridView1.Appearance.GroupRow.Options.UseBackColor = True
        Me.GridView1.Appearance.GroupRow.Options.UseBorderColor = True
        Me.GridView1.Appearance.GroupRow.Options.UseForeColor = True
        Me.GridView1.Appearance.HeaderPanel.BackColor = System.Drawing.Color.FromArgb(CType(CType(216, Byte), Integer), CType(CType(209, Byte), Integer), CType(CType(170, Byte), Integer))
        Me.GridView1.Appearance.HeaderPanel.BorderColor = System.Drawing.Color.FromArgb(CType(CType(216, Byte), Integer), CType(CType(209, Byte), Integer), CType(CType(170, Byte), Integer))
        Me.GridView1.Appearance.HeaderPanel.ForeColor = System.Drawing.Color.Black
        Me.GridView1.Appearance.HeaderPanel.Options.UseBackColor = True
        Me.GridView1.Appearance.HeaderPanel.Options.UseBorderColor = True
        Me.GridView1.Appearance.HeaderPanel.Options.UseForeColor = True
        Me.GridView1.Appearance.HideSelectionRow.BackColor = System.Drawing.Color.Black
        Me.GridView1.Appearance.HideSelectionRow.BorderColor = System.Drawing.Color.Black
        Me.GridView1.Appearance.HideSelectionRow.ForeColor = System.Drawing.Color.FromArgb(CType(CType(0, Byte), Integer), CType(CType(221, Byte), Integer), CType(CType(221, Byte), Integer))
        Me.GridView1.Appearance.HideSelectionRow.Options.UseBackColor = True
        Me.GridView1.Appearance.HideSelectionRow.Options.UseBorderColor = True
        Me.GridView1.Appearance.HideSelectionRow.Options.UseForeColor = True
        Me.GridView1.Appearance.HorzLine.BackColor = System.Drawing.Color.Black
        Me.GridView1.Appearance.HorzLine.Options.UseBackColor = True
        Me.GridView1.Appearance.OddRow.BackColor = System.Drawing.Color.Black
        Me.GridView1.Appearance.OddRow.BorderColor = System.Drawing.Color.Black
        Me.GridView1.Appearance.OddRow.ForeColor = System.Drawing.Color.FromArgb(CType(CType(0, Byte), Integer), CType(CType(221, Byte), Integer), CType(CType(221, Byte), Integer))
        Me.GridView1.Appearance.OddRow.Options.UseBackColor = True
        Me.GridView1.Appearance.OddRow.Options.UseBorderColor = True
        Me.GridView1.Appearance.OddRow.Options.UseForeColor = True
        Me.GridView1.Appearance.Preview.BackColor = System.Drawing.Color.Black
        Me.GridView1.Appearance.Preview.BackColor2 = System.Drawing.Color.Black
        Me.GridView1.Appearance.Preview.Font = New System.Drawing.Font("Verdana", 7.5!)
        Me.GridView1.Appearance.Preview.ForeColor = System.Drawing.Color.FromArgb(CType(CType(0, Byte), Integer), CType(CType(221, Byte), Integer), CType(CType(221, Byte), Integer))
        Me.GridView1.Appearance.Preview.Options.UseBackColor = True
        Me.GridView1.Appearance.Preview.Options.UseFont = True
        Me.GridView1.Appearance.Preview.Options.UseForeColor = True
        Me.GridView1.Appearance.Row.BackColor = System.Drawing.Color.Black
        Me.GridView1.Appearance.Row.ForeColor = System.Drawing.Color.FromArgb(CType(CType(0, Byte), Integer), CType(CType(221, Byte), Integer), CType(CType(221, Byte), Integer))
        Me.GridView1.Appearance.Row.Options.UseBackColor = True
        Me.GridView1.Appearance.Row.Options.UseForeColor = True
        Me.GridView1.Appearance.RowSeparator.BackColor = System.Drawing.Color.Black
        Me.GridView1.Appearance.RowSeparator.BackColor2 = System.Drawing.Color.Black
        Me.GridView1.Appearance.RowSeparator.Options.UseBackColor = True
        Me.GridView1.Appearance.SelectedRow.BackColor = System.Drawing.Color.Black
        Me.GridView1.Appearance.SelectedRow.BorderColor = System.Drawing.Color.Black
        Me.GridView1.Appearance.SelectedRow.ForeColor = System.Drawing.Color.FromArgb(CType(CType(0, Byte), Integer), CType(CType(221, Byte), Integer), CType(CType(221, Byte), Integer))
        Me.GridView1.Appearance.SelectedRow.Options.UseBackColor = True
        Me.GridView1.Appearance.SelectedRow.Options.UseBorderColor = True
        Me.GridView1.Appearance.SelectedRow.Options.UseForeColor = True
        Me.GridView1.Appearance.TopNewRow.BackColor = System.Drawing.Color.Black
        Me.GridView1.Appearance.TopNewRow.ForeColor = System.Drawing.Color.FromArgb(CType(CType(0, Byte), Integer), CType(CType(221, Byte), Integer), CType(CType(221, Byte), Integer))
        Me.GridView1.Appearance.TopNewRow.Options.UseBackColor = True
        Me.GridView1.Appearance.TopNewRow.Options.UseForeColor = True
        Me.GridView1.Appearance.VertLine.BackColor = System.Drawing.Color.Black
        Me.GridView1.Appearance.VertLine.ForeColor = System.Drawing.Color.FromArgb(CType(CType(0, Byte), Integer), CType(CType(221, Byte), Integer), CType(CType(221, Byte), Integer))
        Me.GridView1.Appearance.VertLine.Options.UseBackColor = True
        Me.GridView1.Appearance.VertLine.Options.UseForeColor = True
        Me.GridView1.GridControl = Me.grdPartyMaster
        Me.GridView1.GroupFooterShowMode = DevExpress.XtraGrid.Views.Grid.GroupFooterShowMode.VisibleAlways
        Me.GridView1.HorzScrollVisibility = DevExpress.XtraGrid.Views.Base.ScrollVisibility.Always
        Me.GridView1.Name = "GridView1"
        Me.GridView1.OptionsBehavior.Editable = False
        Me.GridView1.OptionsNavigation.AutoMoveRowFocus = False
        Me.GridView1.OptionsPrint.UsePrintStyles = True
        Me.GridView1.OptionsView.ColumnAutoWidth = False
        Me.GridView1.OptionsView.ShowGroupPanel = False
        Me.GridView1.VertScrollVisibility = DevExpress.XtraGrid.Views.Base.ScrollVisibility.Always
        'lblPortfolioList
        Me.lblPortfolioList.Appearance.Font = New System.Drawing.Font("Tahoma", 8.25!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.lblPortfolioList.Appearance.ForeColor = System.Drawing.Color.Orange
        Me.lblPortfolioList.Location = New System.Drawing.Point(11, 10)
        Me.lblPortfolioList.Name = "lblPortfolioList"
        Me.lblPortfolioList.Size = New System.Drawing.Size(71, 13)
        Me.lblPortfolioList.TabIndex = 67
        Me.lblPortfolioList.Text = "Portfolio List"
        'Panel1
        Me.Panel1.Anchor = CType(((System.Windows.Forms.AnchorStyles.Top Or System.Windows.Forms.AnchorStyles.Left) _
                    Or System.Windows.Forms.AnchorStyles.Right), System.Windows.Forms.AnchorStyles)
        Me.Panel1.BorderStyle = System.Windows.Forms.BorderStyle.Fixed3D
        Me.Panel1.Controls.Add(Me.txtSpotPrice)
        Me.Panel1.Controls.Add(Me.lblSpotprice)
        Me.Panel1.Controls.Add(Me.txtClientCode)
        Me.Panel1.Controls.Add(Me.LabelControl2)
        Me.Panel1.Controls.Add(Me.txtYield)
        Me.Panel1.Controls.Add(Me.lblReturn)
        Me.Panel1.Controls.Add(Me.btnClose)
        Me.Panel1.Controls.Add(Me.btnShow)
        Me.Panel1.Controls.Add(Me.txtExpire)
        Me.Panel1.Controls.Add(Me.lblVolatility)
        Me.Panel1.Controls.Add(Me.txtToday)
        Me.Panel1.Controls.Add(Me.lblToday)
        Me.Panel1.Controls.Add(Me.txtP)
        Me.Panel1.Controls.Add(Me.lblP)
        Me.Panel1.Controls.Add(Me.txtC)
        Me.Panel1.Controls.Add(Me.txtRate)
        Me.Panel1.Controls.Add(Me.lblC)
        Me.Panel1.Controls.Add(Me.lblRate)
        Me.Panel1.Controls.Add(Me.txtDays)
        Me.Panel1.Controls.Add(Me.lblDays)
        Me.Panel1.Controls.Add(Me.txtEQToken)
        Me.Panel1.Controls.Add(Me.lblEQToken)
        Me.Panel1.Controls.Add(Me.txtFNOToken)
        Me.Panel1.Controls.Add(Me.lblFNOToken)
        Me.Panel1.Controls.Add(Me.txtLotSize)
        Me.Panel1.Controls.Add(Me.lblLotSize)
        Me.Panel1.Controls.Add(Me.cmbUserName)
        Me.Panel1.Controls.Add(Me.lblUserName)
        Me.Panel1.Controls.Add(Me.cmbUserGroup)
        Me.Panel1.Controls.Add(Me.lblUsergrp)
        Me.Panel1.Controls.Add(Me.cmbPortfolioList)
        Me.Panel1.Controls.Add(Me.lblPortfolioList)
        Me.Panel1.Location = New System.Drawing.Point(0, 0)
        Me.Panel1.Name = "Panel1"
        Me.Panel1.Size = New System.Drawing.Size(947, 96)
        Me.Panel1.TabIndex = 68
        'txtSpotPrice
        Me.txtSpotPrice.Location = New System.Drawing.Point(783, 39)
        Me.txtSpotPrice.Name = "txtSpotPrice"
        Me.txtSpotPrice.Properties.Appearance.BackColor = System.Drawing.Color.Black
        Me.txtSpotPrice.Properties.Appearance.Font = New System.Drawing.Font("Tahoma", 8.25!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.txtSpotPrice.Properties.Appearance.ForeColor = System.Drawing.Color.FromArgb(CType(CType(0, Byte), Integer), CType(CType(221, Byte), Integer), CType(CType(221, Byte), Integer))
        Me.txtSpotPrice.Properties.Appearance.Options.UseBackColor = True
        Me.txtSpotPrice.Properties.Appearance.Options.UseFont = True
        Me.txtSpotPrice.Properties.Appearance.Options.UseForeColor = True
        Me.txtSpotPrice.Properties.BorderStyle = DevExpress.XtraEditors.Controls.BorderStyles.NoBorder
        Me.txtSpotPrice.Size = New System.Drawing.Size(100, 18)
        Me.txtSpotPrice.TabIndex = 98
        'lblSpotprice
        Me.lblSpotprice.Appearance.Font = New System.Drawing.Font("Tahoma", 8.25!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.lblSpotprice.Appearance.ForeColor = System.Drawing.Color.Orange
        Me.lblSpotprice.Location = New System.Drawing.Point(720, 41)
        Me.lblSpotprice.Name = "lblSpotprice"
        Me.lblSpotprice.Size = New System.Drawing.Size(57, 13)
        Me.lblSpotprice.TabIndex = 97
        Me.lblSpotprice.Text = "Spot Price"
        'txtClientCode
        Me.txtClientCode.Location = New System.Drawing.Point(388, 7)
        Me.txtClientCode.Name = "txtClientCode"
        Me.txtClientCode.Properties.Appearance.BackColor = System.Drawing.Color.Black
        Me.txtClientCode.Properties.Appearance.Font = New System.Drawing.Font("Tahoma", 8.25!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.txtClientCode.Properties.Appearance.ForeColor = System.Drawing.Color.FromArgb(CType(CType(0, Byte), Integer), CType(CType(221, Byte), Integer), CType(CType(221, Byte), Integer))
        Me.txtClientCode.Properties.Appearance.Options.UseBackColor = True
        Me.txtClientCode.Properties.Appearance.Options.UseFont = True
        Me.txtClientCode.Properties.Appearance.Options.UseForeColor = True
        Me.txtClientCode.Size = New System.Drawing.Size(119, 20)
        Me.txtClientCode.TabIndex = 96
        'LabelControl2
        Me.LabelControl2.Appearance.Font = New System.Drawing.Font("Tahoma", 8.25!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.LabelControl2.Appearance.ForeColor = System.Drawing.Color.Orange
        Me.LabelControl2.Location = New System.Drawing.Point(310, 9)
        Me.LabelControl2.Name = "LabelControl2"
        Me.LabelControl2.Size = New System.Drawing.Size(63, 13)
        Me.LabelControl2.TabIndex = 95
        Me.LabelControl2.Text = "Client Code"
        'txtYield
        Me.txtYield.Location = New System.Drawing.Point(645, 39)
        Me.txtYield.Name = "txtYield"
        Me.txtYield.Properties.Appearance.BackColor = System.Drawing.Color.Black
        Me.txtYield.Properties.Appearance.Font = New System.Drawing.Font("Tahoma", 8.25!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.txtYield.Properties.Appearance.ForeColor = System.Drawing.Color.FromArgb(CType(CType(0, Byte), Integer), CType(CType(221, Byte), Integer), CType(CType(221, Byte), Integer))
        Me.txtYield.Properties.Appearance.Options.UseBackColor = True
        Me.txtYield.Properties.Appearance.Options.UseFont = True
        Me.txtYield.Properties.Appearance.Options.UseForeColor = True
        Me.txtYield.Size = New System.Drawing.Size(69, 20)
        Me.txtYield.TabIndex = 94
        'lblReturn
        Me.lblReturn.Appearance.Font = New System.Drawing.Font("Tahoma", 8.25!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.lblReturn.Appearance.ForeColor = System.Drawing.Color.Orange
        Me.lblReturn.Location = New System.Drawing.Point(547, 41)
        Me.lblReturn.Name = "lblReturn"
        Me.lblReturn.Size = New System.Drawing.Size(92, 13)
        Me.lblReturn.TabIndex = 93
        Me.lblReturn.Text = "Dividend Yield%"
        'btnClose
        Me.btnClose.BackColor = System.Drawing.Color.White
        Me.btnClose.Font = New System.Drawing.Font("Tahoma", 8.25!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.btnClose.ForeColor = System.Drawing.Color.Black
        Me.btnClose.Location = New System.Drawing.Point(854, 6)
        Me.btnClose.Name = "btnClose"
        Me.btnClose.Size = New System.Drawing.Size(75, 26)
        Me.btnClose.TabIndex = 92
        Me.btnClose.Text = "Close"
        Me.btnClose.UseVisualStyleBackColor = False
        'btnShow
        Me.btnShow.BackColor = System.Drawing.Color.White
        Me.btnShow.Font = New System.Drawing.Font("Tahoma", 8.25!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.btnShow.ForeColor = System.Drawing.Color.Black
        Me.btnShow.Location = New System.Drawing.Point(773, 6)
        Me.btnShow.Name = "btnShow"
        Me.btnShow.Size = New System.Drawing.Size(75, 26)
        Me.btnShow.TabIndex = 91
        Me.btnShow.Text = "Show"
        Me.btnShow.UseVisualStyleBackColor = False
        'txtExpire
        Me.txtExpire.Location = New System.Drawing.Point(416, 38)
        Me.txtExpire.Name = "txtExpire"
        Me.txtExpire.Properties.Appearance.BackColor = System.Drawing.Color.Black
        Me.txtExpire.Properties.Appearance.Font = New System.Drawing.Font("Tahoma", 8.25!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.txtExpire.Properties.Appearance.ForeColor = System.Drawing.Color.FromArgb(CType(CType(0, Byte), Integer), CType(CType(221, Byte), Integer), CType(CType(221, Byte), Integer))
        Me.txtExpire.Properties.Appearance.Options.UseBackColor = True
        Me.txtExpire.Properties.Appearance.Options.UseFont = True
        Me.txtExpire.Properties.Appearance.Options.UseForeColor = True
        Me.txtExpire.Size = New System.Drawing.Size(119, 20)
        Me.txtExpire.TabIndex = 90
        'lblVolatility
        Me.lblVolatility.Appearance.Font = New System.Drawing.Font("Tahoma", 8.25!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.lblVolatility.Appearance.ForeColor = System.Drawing.Color.Orange
        Me.lblVolatility.Location = New System.Drawing.Point(362, 41)
        Me.lblVolatility.Name = "lblVolatility"
        Me.lblVolatility.Size = New System.Drawing.Size(50, 13)
        Me.lblVolatility.TabIndex = 89
        Me.lblVolatility.Text = "Volatility"
        'txtToday
        Me.txtToday.Location = New System.Drawing.Point(230, 39)
        Me.txtToday.Name = "txtToday"
        Me.txtToday.Properties.Appearance.BackColor = System.Drawing.Color.Black
        Me.txtToday.Properties.Appearance.Font = New System.Drawing.Font("Tahoma", 8.25!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.txtToday.Properties.Appearance.ForeColor = System.Drawing.Color.FromArgb(CType(CType(0, Byte), Integer), CType(CType(221, Byte), Integer), CType(CType(221, Byte), Integer))
        Me.txtToday.Properties.Appearance.Options.UseBackColor = True
        Me.txtToday.Properties.Appearance.Options.UseFont = True
        Me.txtToday.Properties.Appearance.Options.UseForeColor = True
        Me.txtToday.Size = New System.Drawing.Size(119, 20)
        Me.txtToday.TabIndex = 88
        'lblToday
        Me.lblToday.Appearance.Font = New System.Drawing.Font("Tahoma", 8.25!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.lblToday.Appearance.ForeColor = System.Drawing.Color.Orange
        Me.lblToday.Location = New System.Drawing.Point(187, 42)
        Me.lblToday.Name = "lblToday"
        Me.lblToday.Size = New System.Drawing.Size(35, 13)
        Me.lblToday.TabIndex = 87
        Me.lblToday.Text = "Today"
        'txtP
        Me.txtP.Location = New System.Drawing.Point(408, 67)
        Me.txtP.Name = "txtP"
        Me.txtP.Properties.Appearance.BackColor = System.Drawing.Color.Black
        Me.txtP.Properties.Appearance.Font = New System.Drawing.Font("Tahoma", 8.25!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.txtP.Properties.Appearance.ForeColor = System.Drawing.Color.FromArgb(CType(CType(0, Byte), Integer), CType(CType(221, Byte), Integer), CType(CType(221, Byte), Integer))
        Me.txtP.Properties.Appearance.Options.UseBackColor = True
        Me.txtP.Properties.Appearance.Options.UseFont = True
        Me.txtP.Properties.Appearance.Options.UseForeColor = True
        Me.txtP.Size = New System.Drawing.Size(69, 20)
        Me.txtP.TabIndex = 86
        'lblP
        Me.lblP.Appearance.Font = New System.Drawing.Font("Tahoma", 8.25!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.lblP.Appearance.ForeColor = System.Drawing.Color.Orange
        Me.lblP.Location = New System.Drawing.Point(380, 71)
        Me.lblP.Name = "lblP"
        Me.lblP.Size = New System.Drawing.Size(17, 13)
        Me.lblP.TabIndex = 85
        Me.lblP.Text = "(P)"
        'txtC
        Me.txtC.Location = New System.Drawing.Point(290, 67)
        Me.txtC.Name = "txtC"
        Me.txtC.Properties.Appearance.BackColor = System.Drawing.Color.Black
        Me.txtC.Properties.Appearance.Font = New System.Drawing.Font("Tahoma", 8.25!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.txtC.Properties.Appearance.ForeColor = System.Drawing.Color.FromArgb(CType(CType(0, Byte), Integer), CType(CType(221, Byte), Integer), CType(CType(221, Byte), Integer))
        Me.txtC.Properties.Appearance.Options.UseBackColor = True
        Me.txtC.Properties.Appearance.Options.UseFont = True
        Me.txtC.Properties.Appearance.Options.UseForeColor = True
        Me.txtC.Size = New System.Drawing.Size(69, 20)
        Me.txtC.TabIndex = 84
        'txtRate
        Me.txtRate.Location = New System.Drawing.Point(167, 67)
        Me.txtRate.Name = "txtRate"
        Me.txtRate.Properties.Appearance.BackColor = System.Drawing.Color.Black
        Me.txtRate.Properties.Appearance.Font = New System.Drawing.Font("Tahoma", 8.25!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.txtRate.Properties.Appearance.ForeColor = System.Drawing.Color.FromArgb(CType(CType(0, Byte), Integer), CType(CType(221, Byte), Integer), CType(CType(221, Byte), Integer))
        Me.txtRate.Properties.Appearance.Options.UseBackColor = True
        Me.txtRate.Properties.Appearance.Options.UseFont = True
        Me.txtRate.Properties.Appearance.Options.UseForeColor = True
        Me.txtRate.Size = New System.Drawing.Size(72, 20)
        Me.txtRate.TabIndex = 83
        'lblC
        Me.lblC.Appearance.Font = New System.Drawing.Font("Tahoma", 8.25!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.lblC.Appearance.ForeColor = System.Drawing.Color.Orange
        Me.lblC.Location = New System.Drawing.Point(263, 71)
        Me.lblC.Name = "lblC"
        Me.lblC.Size = New System.Drawing.Size(17, 13)
        Me.lblC.TabIndex = 82
        Me.lblC.Text = "(C)"
        'lblRate
        Me.lblRate.Appearance.Font = New System.Drawing.Font("Tahoma", 8.25!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.lblRate.Appearance.ForeColor = System.Drawing.Color.Orange
        Me.lblRate.Location = New System.Drawing.Point(119, 71)
        Me.lblRate.Name = "lblRate"
        Me.lblRate.Size = New System.Drawing.Size(47, 13)
        Me.lblRate.TabIndex = 81
        Me.lblRate.Text = "Int Rate"
        'txtDays
        Me.txtDays.Location = New System.Drawing.Point(46, 67)
        Me.txtDays.Name = "txtDays"
        Me.txtDays.Properties.Appearance.BackColor = System.Drawing.Color.Black
        Me.txtDays.Properties.Appearance.Font = New System.Drawing.Font("Tahoma", 8.25!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.txtDays.Properties.Appearance.ForeColor = System.Drawing.Color.FromArgb(CType(CType(0, Byte), Integer), CType(CType(221, Byte), Integer), CType(CType(221, Byte), Integer))
        Me.txtDays.Properties.Appearance.Options.UseBackColor = True
        Me.txtDays.Properties.Appearance.Options.UseFont = True
        Me.txtDays.Properties.Appearance.Options.UseForeColor = True
        Me.txtDays.Size = New System.Drawing.Size(64, 20)
        Me.txtDays.TabIndex = 80
        'lblDays
        Me.lblDays.Appearance.Font = New System.Drawing.Font("Tahoma", 8.25!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.lblDays.Appearance.ForeColor = System.Drawing.Color.Orange
        Me.lblDays.Location = New System.Drawing.Point(11, 70)
        Me.lblDays.Name = "lblDays"
        Me.lblDays.Size = New System.Drawing.Size(28, 13)
        Me.lblDays.TabIndex = 79
        Me.lblDays.Text = "Days"
        'txtEQToken
        Me.txtEQToken.Location = New System.Drawing.Point(808, 68)
        Me.txtEQToken.Name = "txtEQToken"
        Me.txtEQToken.Properties.Appearance.BackColor = System.Drawing.Color.Black
        Me.txtEQToken.Properties.Appearance.Font = New System.Drawing.Font("Tahoma", 8.25!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.txtEQToken.Properties.Appearance.ForeColor = System.Drawing.Color.FromArgb(CType(CType(0, Byte), Integer), CType(CType(221, Byte), Integer), CType(CType(221, Byte), Integer))
        Me.txtEQToken.Properties.Appearance.Options.UseBackColor = True
        Me.txtEQToken.Properties.Appearance.Options.UseFont = True
        Me.txtEQToken.Properties.Appearance.Options.UseForeColor = True
        Me.txtEQToken.Properties.BorderStyle = DevExpress.XtraEditors.Controls.BorderStyles.NoBorder
        Me.txtEQToken.Size = New System.Drawing.Size(100, 18)
        Me.txtEQToken.TabIndex = 78
        Me.txtEQToken.Visible = False
        'lblEQToken
        Me.lblEQToken.Appearance.Font = New System.Drawing.Font("Tahoma", 8.25!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.lblEQToken.Appearance.ForeColor = System.Drawing.Color.Orange
        Me.lblEQToken.Location = New System.Drawing.Point(741, 70)
        Me.lblEQToken.Name = "lblEQToken"
        Me.lblEQToken.Size = New System.Drawing.Size(52, 13)
        Me.lblEQToken.TabIndex = 77
        Me.lblEQToken.Text = "EQ Token"
        Me.lblEQToken.Visible = False
        'txtFNOToken
        Me.txtFNOToken.Location = New System.Drawing.Point(632, 67)
        Me.txtFNOToken.Name = "txtFNOToken"
        Me.txtFNOToken.Properties.Appearance.BackColor = System.Drawing.Color.Black
        Me.txtFNOToken.Properties.Appearance.Font = New System.Drawing.Font("Tahoma", 8.25!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.txtFNOToken.Properties.Appearance.ForeColor = System.Drawing.Color.FromArgb(CType(CType(0, Byte), Integer), CType(CType(221, Byte), Integer), CType(CType(221, Byte), Integer))
        Me.txtFNOToken.Properties.Appearance.Options.UseBackColor = True
        Me.txtFNOToken.Properties.Appearance.Options.UseFont = True
        Me.txtFNOToken.Properties.Appearance.Options.UseForeColor = True
        Me.txtFNOToken.Size = New System.Drawing.Size(100, 20)
        Me.txtFNOToken.TabIndex = 76
        Me.txtFNOToken.Visible = False
        'lblFNOToken
        Me.lblFNOToken.Appearance.Font = New System.Drawing.Font("Tahoma", 8.25!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.lblFNOToken.Appearance.ForeColor = System.Drawing.Color.Orange
        Me.lblFNOToken.Location = New System.Drawing.Point(555, 71)
        Me.lblFNOToken.Name = "lblFNOToken"
        Me.lblFNOToken.Size = New System.Drawing.Size(61, 13)
        Me.lblFNOToken.TabIndex = 75
        Me.lblFNOToken.Text = "F&&O Token"
        Me.lblFNOToken.Visible = False
        'txtLotSize
        Me.txtLotSize.Enabled = False
        Me.txtLotSize.Location = New System.Drawing.Point(68, 39)
        Me.txtLotSize.Name = "txtLotSize"
        Me.txtLotSize.Properties.Appearance.BackColor = System.Drawing.Color.Black
        Me.txtLotSize.Properties.Appearance.Font = New System.Drawing.Font("Tahoma", 8.25!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.txtLotSize.Properties.Appearance.ForeColor = System.Drawing.Color.FromArgb(CType(CType(0, Byte), Integer), CType(CType(221, Byte), Integer), CType(CType(221, Byte), Integer))
        Me.txtLotSize.Properties.Appearance.Options.UseBackColor = True
        Me.txtLotSize.Properties.Appearance.Options.UseFont = True
        Me.txtLotSize.Properties.Appearance.Options.UseForeColor = True
        Me.txtLotSize.Size = New System.Drawing.Size(100, 20)
        Me.txtLotSize.TabIndex = 74
        'lblLotSize
        Me.lblLotSize.Appearance.Font = New System.Drawing.Font("Tahoma", 8.25!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.lblLotSize.Appearance.ForeColor = System.Drawing.Color.Orange
        Me.lblLotSize.Location = New System.Drawing.Point(11, 42)
        Me.lblLotSize.Name = "lblLotSize"
        Me.lblLotSize.Size = New System.Drawing.Size(44, 13)
        Me.lblLotSize.TabIndex = 73
        Me.lblLotSize.Text = "Lot Size"
        'cmbUserName
        Me.cmbUserName.Location = New System.Drawing.Point(700, 10)
        Me.cmbUserName.Name = "cmbUserName"
        Me.cmbUserName.Properties.Appearance.BackColor = System.Drawing.Color.Black
        Me.cmbUserName.Properties.Appearance.Font = New System.Drawing.Font("Tahoma", 8.25!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.cmbUserName.Properties.Appearance.ForeColor = System.Drawing.Color.FromArgb(CType(CType(0, Byte), Integer), CType(CType(221, Byte), Integer), CType(CType(221, Byte), Integer))
        Me.cmbUserName.Properties.Appearance.Options.UseBackColor = True
        Me.cmbUserName.Properties.Appearance.Options.UseFont = True
        Me.cmbUserName.Properties.Appearance.Options.UseForeColor = True
        Me.cmbUserName.Properties.Buttons.AddRange(New DevExpress.XtraEditors.Controls.EditorButton() {New DevExpress.XtraEditors.Controls.EditorButton(DevExpress.XtraEditors.Controls.ButtonPredefines.Combo)})
        Me.cmbUserName.Properties.TextEditStyle = DevExpress.XtraEditors.Controls.TextEditStyles.DisableTextEditor
        Me.cmbUserName.Size = New System.Drawing.Size(67, 20)
        Me.cmbUserName.TabIndex = 72
        'lblUserName
        Me.lblUserName.Appearance.Font = New System.Drawing.Font("Tahoma", 8.25!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.lblUserName.Appearance.ForeColor = System.Drawing.Color.Orange
        Me.lblUserName.Location = New System.Drawing.Point(626, 11)
        Me.lblUserName.Name = "lblUserName"
        Me.lblUserName.Size = New System.Drawing.Size(61, 13)
        Me.lblUserName.TabIndex = 71
        Me.lblUserName.Text = "User Name"
        'cmbUserGroup
        Me.cmbUserGroup.Location = New System.Drawing.Point(555, 10)
        Me.cmbUserGroup.Name = "cmbUserGroup"
        Me.cmbUserGroup.Properties.Appearance.BackColor = System.Drawing.Color.Black
        Me.cmbUserGroup.Properties.Appearance.Font = New System.Drawing.Font("Tahoma", 8.25!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.cmbUserGroup.Properties.Appearance.ForeColor = System.Drawing.Color.FromArgb(CType(CType(0, Byte), Integer), CType(CType(221, Byte), Integer), CType(CType(221, Byte), Integer))
        Me.cmbUserGroup.Properties.Appearance.Options.UseBackColor = True
        Me.cmbUserGroup.Properties.Appearance.Options.UseFont = True
        Me.cmbUserGroup.Properties.Appearance.Options.UseForeColor = True
        Me.cmbUserGroup.Properties.Buttons.AddRange(New DevExpress.XtraEditors.Controls.EditorButton() {New DevExpress.XtraEditors.Controls.EditorButton(DevExpress.XtraEditors.Controls.ButtonPredefines.Combo)})
        Me.cmbUserGroup.Properties.TextEditStyle = DevExpress.XtraEditors.Controls.TextEditStyles.DisableTextEditor
        Me.cmbUserGroup.Size = New System.Drawing.Size(62, 20)
        Me.cmbUserGroup.TabIndex = 70
        'lblUsergrp
        Me.lblUsergrp.Appearance.Font = New System.Drawing.Font("Tahoma", 8.25!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.lblUsergrp.Appearance.ForeColor = System.Drawing.Color.Orange
        Me.lblUsergrp.Location = New System.Drawing.Point(513, 10)
        Me.lblUsergrp.Name = "lblUsergrp"
        Me.lblUsergrp.Size = New System.Drawing.Size(34, 13)
        Me.lblUsergrp.TabIndex = 69
        Me.lblUsergrp.Text = "Group"
        'cmbPortfolioList
        Me.cmbPortfolioList.Location = New System.Drawing.Point(99, 8)
        Me.cmbPortfolioList.Name = "cmbPortfolioList"
        Me.cmbPortfolioList.Properties.Appearance.BackColor = System.Drawing.Color.Black
        Me.cmbPortfolioList.Properties.Appearance.Font = New System.Drawing.Font("Tahoma", 8.25!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.cmbPortfolioList.Properties.Appearance.ForeColor = System.Drawing.Color.FromArgb(CType(CType(0, Byte), Integer), CType(CType(221, Byte), Integer), CType(CType(221, Byte), Integer))
        Me.cmbPortfolioList.Properties.Appearance.Options.UseBackColor = True
        Me.cmbPortfolioList.Properties.Appearance.Options.UseFont = True
        Me.cmbPortfolioList.Properties.Appearance.Options.UseForeColor = True
        Me.cmbPortfolioList.Properties.Buttons.AddRange(New DevExpress.XtraEditors.Controls.EditorButton() {New DevExpress.XtraEditors.Controls.EditorButton(DevExpress.XtraEditors.Controls.ButtonPredefines.Combo)})
        Me.cmbPortfolioList.Properties.TextEditStyle = DevExpress.XtraEditors.Controls.TextEditStyles.DisableTextEditor
        Me.cmbPortfolioList.Size = New System.Drawing.Size(205, 20)
        Me.cmbPortfolioList.TabIndex = 68
        'btnAddPosition
        Me.btnAddPosition.BackColor = System.Drawing.Color.White
        Me.btnAddPosition.Font = New System.Drawing.Font("Tahoma", 8.25!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.btnAddPosition.ForeColor = System.Drawing.Color.Black
        Me.btnAddPosition.Location = New System.Drawing.Point(863, 112)
        Me.btnAddPosition.Name = "btnAddPosition"
        Me.btnAddPosition.Size = New System.Drawing.Size(88, 28)
        Me.btnAddPosition.TabIndex = 97
        Me.btnAddPosition.Text = "Add Position"
        Me.btnAddPosition.UseVisualStyleBackColor = False
        'lblDeltaNeutral
        Me.lblDeltaNeutral.Appearance.Font = New System.Drawing.Font("Tahoma", 8.25!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.lblDeltaNeutral.Appearance.ForeColor = System.Drawing.Color.Gold
        Me.lblDeltaNeutral.Location = New System.Drawing.Point(19, 7)
        Me.lblDeltaNeutral.Name = "lblDeltaNeutral"
        Me.lblDeltaNeutral.Size = New System.Drawing.Size(74, 13)
        Me.lblDeltaNeutral.TabIndex = 80
        Me.lblDeltaNeutral.Text = "Delta Neutral"
        'txtDeltaNeutral
        Me.txtDeltaNeutral.Enabled = False
        Me.txtDeltaNeutral.Location = New System.Drawing.Point(105, 3)
        Me.txtDeltaNeutral.Name = "txtDeltaNeutral"
        Me.txtDeltaNeutral.Properties.Appearance.BackColor = System.Drawing.Color.LemonChiffon
        Me.txtDeltaNeutral.Properties.Appearance.Font = New System.Drawing.Font("Tahoma", 8.25!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.txtDeltaNeutral.Properties.Appearance.Options.UseBackColor = True
        Me.txtDeltaNeutral.Properties.Appearance.Options.UseFont = True
        Me.txtDeltaNeutral.Size = New System.Drawing.Size(101, 20)
        Me.txtDeltaNeutral.TabIndex = 81
        'lblDelVal
        Me.lblDelVal.Appearance.Font = New System.Drawing.Font("Tahoma", 8.25!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.lblDelVal.Appearance.ForeColor = System.Drawing.Color.Gold
        Me.lblDelVal.Location = New System.Drawing.Point(224, 6)
        Me.lblDelVal.Name = "lblDelVal"
        Me.lblDelVal.Size = New System.Drawing.Size(38, 13)
        Me.lblDelVal.TabIndex = 82
        Me.lblDelVal.Text = "Del Val"
        'txtDelVal
        Me.txtDelVal.Enabled = False
        Me.txtDelVal.Location = New System.Drawing.Point(272, 4)
        Me.txtDelVal.Name = "txtDelVal"
        Me.txtDelVal.Properties.Appearance.BackColor = System.Drawing.Color.LemonChiffon
        Me.txtDelVal.Properties.Appearance.Font = New System.Drawing.Font("Tahoma", 8.25!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.txtDelVal.Properties.Appearance.Options.UseBackColor = True
        Me.txtDelVal.Properties.Appearance.Options.UseFont = True
        Me.txtDelVal.Size = New System.Drawing.Size(101, 20)
        Me.txtDelVal.TabIndex = 83
        'lblThetaVal
        Me.lblThetaVal.Appearance.Font = New System.Drawing.Font("Tahoma", 8.25!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.lblThetaVal.Appearance.ForeColor = System.Drawing.Color.Gold
        Me.lblThetaVal.Location = New System.Drawing.Point(390, 7)
        Me.lblThetaVal.Name = "lblThetaVal"
        Me.lblThetaVal.Size = New System.Drawing.Size(53, 13)
        Me.lblThetaVal.TabIndex = 84
        Me.lblThetaVal.Text = "Theta Val"
        'txtThetaVal
        Me.txtThetaVal.Enabled = False
        Me.txtThetaVal.Location = New System.Drawing.Point(454, 5)
        Me.txtThetaVal.Name = "txtThetaVal"
        Me.txtThetaVal.Properties.Appearance.BackColor = System.Drawing.Color.LemonChiffon
        Me.txtThetaVal.Properties.Appearance.Font = New System.Drawing.Font("Tahoma", 8.25!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.txtThetaVal.Properties.Appearance.Options.UseBackColor = True
        Me.txtThetaVal.Properties.Appearance.Options.UseFont = True
        Me.txtThetaVal.Size = New System.Drawing.Size(101, 20)
        Me.txtThetaVal.TabIndex = 85
        'lblVegVal
        Me.lblVegVal.Appearance.Font = New System.Drawing.Font("Tahoma", 8.25!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.lblVegVal.Appearance.ForeColor = System.Drawing.Color.Gold
        Me.lblVegVal.Location = New System.Drawing.Point(577, 7)
        Me.lblVegVal.Name = "lblVegVal"
        Me.lblVegVal.Size = New System.Drawing.Size(44, 13)
        Me.lblVegVal.TabIndex = 86
        Me.lblVegVal.Text = "Veg. Val"
        'txtVegVal
        Me.txtVegVal.Enabled = False
        Me.txtVegVal.Location = New System.Drawing.Point(634, 4)
        Me.txtVegVal.Name = "txtVegVal"
        Me.txtVegVal.Properties.Appearance.BackColor = System.Drawing.Color.LemonChiffon
        Me.txtVegVal.Properties.Appearance.Font = New System.Drawing.Font("Tahoma", 8.25!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.txtVegVal.Properties.Appearance.Options.UseBackColor = True
        Me.txtVegVal.Properties.Appearance.Options.UseFont = True
        Me.txtVegVal.Size = New System.Drawing.Size(100, 20)
        Me.txtVegVal.TabIndex = 87
        'lblGmVal
        Me.lblGmVal.Appearance.Font = New System.Drawing.Font("Tahoma", 8.25!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.lblGmVal.Appearance.ForeColor = System.Drawing.Color.Gold
        Me.lblGmVal.Location = New System.Drawing.Point(758, 8)
        Me.lblGmVal.Name = "lblGmVal"
        Me.lblGmVal.Size = New System.Drawing.Size(42, 13)
        Me.lblGmVal.TabIndex = 88
        Me.lblGmVal.Text = "Gm. Val"
        'txtGmVal
        Me.txtGmVal.Enabled = False
        Me.txtGmVal.Location = New System.Drawing.Point(812, 4)
        Me.txtGmVal.Name = "txtGmVal"
        Me.txtGmVal.Properties.Appearance.BackColor = System.Drawing.Color.LemonChiffon
        Me.txtGmVal.Properties.Appearance.Font = New System.Drawing.Font("Tahoma", 8.25!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.txtGmVal.Properties.Appearance.Options.UseBackColor = True
        Me.txtGmVal.Properties.Appearance.Options.UseFont = True
        Me.txtGmVal.Size = New System.Drawing.Size(100, 20)
        Me.txtGmVal.TabIndex = 89
        'Panel2
        Me.Panel2.Controls.Add(Me.Panel3)
        Me.Panel2.Controls.Add(Me.GroupBox1)
        Me.Panel2.Controls.Add(Me.lblDeltaNeutral)
        Me.Panel2.Controls.Add(Me.txtGmVal)
        Me.Panel2.Controls.Add(Me.txtDeltaNeutral)
        Me.Panel2.Controls.Add(Me.lblGmVal)
        Me.Panel2.Controls.Add(Me.lblDelVal)
        Me.Panel2.Controls.Add(Me.txtVegVal)
        Me.Panel2.Controls.Add(Me.txtDelVal)
        Me.Panel2.Controls.Add(Me.lblVegVal)
        Me.Panel2.Controls.Add(Me.lblThetaVal)
        Me.Panel2.Controls.Add(Me.txtThetaVal)
        Me.Panel2.ForeColor = System.Drawing.Color.Snow
        Me.Panel2.Location = New System.Drawing.Point(-2, 474)
        Me.Panel2.Name = "Panel2"
        Me.Panel2.Size = New System.Drawing.Size(953, 235)
        Me.Panel2.TabIndex = 90
        'Panel3
        Me.Panel3.Controls.Add(Me.GroupBox2)
        Me.Panel3.Controls.Add(Me.Panel4)
        Me.Panel3.Location = New System.Drawing.Point(4, 97)
        Me.Panel3.Name = "Panel3"
        Me.Panel3.Size = New System.Drawing.Size(946, 136)
        Me.Panel3.TabIndex = 92
        'GroupBox2
        Me.GroupBox2.Controls.Add(Me.txtAvgTrade)
        Me.GroupBox2.Controls.Add(Me.txtFutTrade)
        Me.GroupBox2.Controls.Add(Me.txtAvgNews)
        Me.GroupBox2.Controls.Add(Me.txtFutNews)
        Me.GroupBox2.Controls.Add(Me.txtStockTrade)
        Me.GroupBox2.Controls.Add(Me.txtStockNews)
        Me.GroupBox2.Controls.Add(Me.txtAvgToday)
        Me.GroupBox2.Controls.Add(Me.txtFutToday)
        Me.GroupBox2.Controls.Add(Me.txtStockToday)
        Me.GroupBox2.Controls.Add(Me.txtAvgBal)
        Me.GroupBox2.Controls.Add(Me.txtFutBal)
        Me.GroupBox2.Controls.Add(Me.txtStockBal)
        Me.GroupBox2.Controls.Add(Me.lblTrade)
        Me.GroupBox2.Controls.Add(Me.lblNet)
        Me.GroupBox2.Controls.Add(Me.lblTodays)
        Me.GroupBox2.Controls.Add(Me.lblPrevBalance)
        Me.GroupBox2.Controls.Add(Me.lblAverage)
        Me.GroupBox2.Controls.Add(Me.lblFutures)
        Me.GroupBox2.Controls.Add(Me.lblStock)
        Me.GroupBox2.Font = New System.Drawing.Font("Tahoma", 8.25!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.GroupBox2.ForeColor = System.Drawing.Color.Snow
        Me.GroupBox2.Location = New System.Drawing.Point(481, 0)
        Me.GroupBox2.Name = "GroupBox2"
        Me.GroupBox2.Size = New System.Drawing.Size(465, 131)
        Me.GroupBox2.TabIndex = 1
        Me.GroupBox2.TabStop = False
        Me.GroupBox2.Text = "Stock/Futures"
        'txtAvgTrade
        Me.txtAvgTrade.Enabled = False
        Me.txtAvgTrade.Location = New System.Drawing.Point(362, 93)
        Me.txtAvgTrade.Name = "txtAvgTrade"
        Me.txtAvgTrade.Properties.Appearance.Font = New System.Drawing.Font("Tahoma", 8.25!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.txtAvgTrade.Properties.Appearance.Options.UseFont = True
        Me.txtAvgTrade.Size = New System.Drawing.Size(97, 20)
        Me.txtAvgTrade.TabIndex = 101
        'txtFutTrade
        Me.txtFutTrade.Enabled = False
        Me.txtFutTrade.Location = New System.Drawing.Point(362, 65)
        Me.txtFutTrade.Name = "txtFutTrade"
        Me.txtFutTrade.Properties.Appearance.Font = New System.Drawing.Font("Tahoma", 8.25!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.txtFutTrade.Properties.Appearance.Options.UseFont = True
        Me.txtFutTrade.Size = New System.Drawing.Size(97, 20)
        Me.txtFutTrade.TabIndex = 100
        'txtAvgNews
        Me.txtAvgNews.Enabled = False
        Me.txtAvgNews.Location = New System.Drawing.Point(261, 93)
        Me.txtAvgNews.Name = "txtAvgNews"
        Me.txtAvgNews.Properties.Appearance.Font = New System.Drawing.Font("Tahoma", 8.25!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.txtAvgNews.Properties.Appearance.Options.UseFont = True
        Me.txtAvgNews.Size = New System.Drawing.Size(97, 20)
        Me.txtAvgNews.TabIndex = 99
        'txtFutNews
        Me.txtFutNews.Enabled = False
        Me.txtFutNews.Location = New System.Drawing.Point(261, 65)
        Me.txtFutNews.Name = "txtFutNews"
        Me.txtFutNews.Properties.Appearance.Font = New System.Drawing.Font("Tahoma", 8.25!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.txtFutNews.Properties.Appearance.Options.UseFont = True
        Me.txtFutNews.Size = New System.Drawing.Size(97, 20)
        Me.txtFutNews.TabIndex = 98
        'txtStockTrade
        Me.txtStockTrade.Enabled = False
        Me.txtStockTrade.Location = New System.Drawing.Point(362, 36)
        Me.txtStockTrade.Name = "txtStockTrade"
        Me.txtStockTrade.Properties.Appearance.Font = New System.Drawing.Font("Tahoma", 8.25!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.txtStockTrade.Properties.Appearance.Options.UseFont = True
        Me.txtStockTrade.Size = New System.Drawing.Size(97, 20)
        Me.txtStockTrade.TabIndex = 97
        'txtStockNews
        Me.txtStockNews.Enabled = False
        Me.txtStockNews.Location = New System.Drawing.Point(261, 36)
        Me.txtStockNews.Name = "txtStockNews"
        Me.txtStockNews.Properties.Appearance.Font = New System.Drawing.Font("Tahoma", 8.25!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.txtStockNews.Properties.Appearance.Options.UseFont = True
        Me.txtStockNews.Size = New System.Drawing.Size(97, 20)
        Me.txtStockNews.TabIndex = 96
        'txtAvgToday
        Me.txtAvgToday.Enabled = False
        Me.txtAvgToday.Location = New System.Drawing.Point(159, 94)
        Me.txtAvgToday.Name = "txtAvgToday"
        Me.txtAvgToday.Properties.Appearance.Font = New System.Drawing.Font("Tahoma", 8.25!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.txtAvgToday.Properties.Appearance.Options.UseFont = True
        Me.txtAvgToday.Size = New System.Drawing.Size(97, 20)
        Me.txtAvgToday.TabIndex = 95
        'txtFutToday
        Me.txtFutToday.Enabled = False
        Me.txtFutToday.Location = New System.Drawing.Point(159, 65)
        Me.txtFutToday.Name = "txtFutToday"
        Me.txtFutToday.Properties.Appearance.Font = New System.Drawing.Font("Tahoma", 8.25!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.txtFutToday.Properties.Appearance.Options.UseFont = True
        Me.txtFutToday.Size = New System.Drawing.Size(97, 20)
        Me.txtFutToday.TabIndex = 94
        'txtStockToday
        Me.txtStockToday.Enabled = False
        Me.txtStockToday.Location = New System.Drawing.Point(159, 36)
        Me.txtStockToday.Name = "txtStockToday"
        Me.txtStockToday.Properties.Appearance.Font = New System.Drawing.Font("Tahoma", 8.25!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.txtStockToday.Properties.Appearance.Options.UseFont = True
        Me.txtStockToday.Size = New System.Drawing.Size(97, 20)
        Me.txtStockToday.TabIndex = 93
        'txtAvgBal
        Me.txtAvgBal.Enabled = False
        Me.txtAvgBal.Location = New System.Drawing.Point(58, 95)
        Me.txtAvgBal.Name = "txtAvgBal"
        Me.txtAvgBal.Properties.Appearance.Font = New System.Drawing.Font("Tahoma", 8.25!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.txtAvgBal.Properties.Appearance.Options.UseFont = True
        Me.txtAvgBal.Size = New System.Drawing.Size(97, 20)
        Me.txtAvgBal.TabIndex = 92
        'txtFutBal
        Me.txtFutBal.Enabled = False
        Me.txtFutBal.Location = New System.Drawing.Point(57, 65)
        Me.txtFutBal.Name = "txtFutBal"
        Me.txtFutBal.Properties.Appearance.Font = New System.Drawing.Font("Tahoma", 8.25!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.txtFutBal.Properties.Appearance.Options.UseFont = True
        Me.txtFutBal.Size = New System.Drawing.Size(97, 20)
        Me.txtFutBal.TabIndex = 91
        'txtStockBal
        Me.txtStockBal.Enabled = False
        Me.txtStockBal.Location = New System.Drawing.Point(57, 36)
        Me.txtStockBal.Name = "txtStockBal"
        Me.txtStockBal.Properties.Appearance.Font = New System.Drawing.Font("Tahoma", 8.25!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.txtStockBal.Properties.Appearance.Options.UseFont = True
        Me.txtStockBal.Size = New System.Drawing.Size(97, 20)
        Me.txtStockBal.TabIndex = 90
        'lblTrade
        Me.lblTrade.Appearance.Font = New System.Drawing.Font("Tahoma", 8.25!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.lblTrade.Appearance.ForeColor = System.Drawing.Color.LawnGreen
        Me.lblTrade.Location = New System.Drawing.Point(387, 19)
        Me.lblTrade.Name = "lblTrade"
        Me.lblTrade.Size = New System.Drawing.Size(33, 13)
        Me.lblTrade.TabIndex = 89
        Me.lblTrade.Text = "Trade"
        'lblNet
        Me.lblNet.Appearance.Font = New System.Drawing.Font("Tahoma", 8.25!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.lblNet.Appearance.ForeColor = System.Drawing.Color.LawnGreen
        Me.lblNet.Location = New System.Drawing.Point(297, 19)
        Me.lblNet.Name = "lblNet"
        Me.lblNet.Size = New System.Drawing.Size(19, 13)
        Me.lblNet.TabIndex = 88
        Me.lblNet.Text = "Net"
        'lblTodays
        Me.lblTodays.Appearance.Font = New System.Drawing.Font("Tahoma", 8.25!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.lblTodays.Appearance.ForeColor = System.Drawing.Color.LawnGreen
        Me.lblTodays.Location = New System.Drawing.Point(183, 19)
        Me.lblTodays.Name = "lblTodays"
        Me.lblTodays.Size = New System.Drawing.Size(41, 13)
        Me.lblTodays.TabIndex = 87
        Me.lblTodays.Text = "Todays"
        'lblPrevBalance
        Me.lblPrevBalance.Appearance.Font = New System.Drawing.Font("Tahoma", 8.25!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.lblPrevBalance.Appearance.ForeColor = System.Drawing.Color.LawnGreen
        Me.lblPrevBalance.Location = New System.Drawing.Point(68, 19)
        Me.lblPrevBalance.Name = "lblPrevBalance"
        Me.lblPrevBalance.Size = New System.Drawing.Size(73, 13)
        Me.lblPrevBalance.TabIndex = 86
        Me.lblPrevBalance.Text = "Prev Balance"
        'lblAverage
        Me.lblAverage.Appearance.Font = New System.Drawing.Font("Tahoma", 8.25!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.lblAverage.Appearance.ForeColor = System.Drawing.Color.LawnGreen
        Me.lblAverage.Location = New System.Drawing.Point(4, 96)
        Me.lblAverage.Name = "lblAverage"
        Me.lblAverage.Size = New System.Drawing.Size(48, 13)
        Me.lblAverage.TabIndex = 85
        Me.lblAverage.Text = "Average"
        'lblFutures
        Me.lblFutures.Appearance.Font = New System.Drawing.Font("Tahoma", 8.25!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.lblFutures.Appearance.ForeColor = System.Drawing.Color.LawnGreen
        Me.lblFutures.Location = New System.Drawing.Point(4, 67)
        Me.lblFutures.Name = "lblFutures"
        Me.lblFutures.Size = New System.Drawing.Size(43, 13)
        Me.lblFutures.TabIndex = 84
        Me.lblFutures.Text = "Futures"
        'lblStock
        Me.lblStock.Appearance.Font = New System.Drawing.Font("Tahoma", 8.25!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.lblStock.Appearance.ForeColor = System.Drawing.Color.LawnGreen
        Me.lblStock.Location = New System.Drawing.Point(5, 38)
        Me.lblStock.Name = "lblStock"
        Me.lblStock.Size = New System.Drawing.Size(32, 13)
        Me.lblStock.TabIndex = 83
        Me.lblStock.Text = "Stock"
        'Panel4
        Me.Panel4.BorderStyle = System.Windows.Forms.BorderStyle.Fixed3D
        Me.Panel4.Controls.Add(Me.txtVegaT)
        Me.Panel4.Controls.Add(Me.txtVegaP)
        Me.Panel4.Controls.Add(Me.txtVegaC)
        Me.Panel4.Controls.Add(Me.LabelControl1)
        Me.Panel4.Controls.Add(Me.txtTT)
        Me.Panel4.Controls.Add(Me.txtPT)
        Me.Panel4.Controls.Add(Me.txtCT)
        Me.Panel4.Controls.Add(Me.txtGammaT)
        Me.Panel4.Controls.Add(Me.txtGammaP)
        Me.Panel4.Controls.Add(Me.txtGammaC)
        Me.Panel4.Controls.Add(Me.txtThetaT)
        Me.Panel4.Controls.Add(Me.txtThetaP)
        Me.Panel4.Controls.Add(Me.txtThetaC)
        Me.Panel4.Controls.Add(Me.txtDeltaT)
        Me.Panel4.Controls.Add(Me.txtDeltaP)
        Me.Panel4.Controls.Add(Me.txtDeltaC)
        Me.Panel4.Controls.Add(Me.lblT)
        Me.Panel4.Controls.Add(Me.lblP1)
        Me.Panel4.Controls.Add(Me.lblC1)
        Me.Panel4.Controls.Add(Me.lblGamma)
        Me.Panel4.Controls.Add(Me.lblTheta)
        Me.Panel4.Controls.Add(Me.lblDelta)
        Me.Panel4.Font = New System.Drawing.Font("Tahoma", 8.25!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Panel4.Location = New System.Drawing.Point(4, 1)
        Me.Panel4.Name = "Panel4"
        Me.Panel4.Size = New System.Drawing.Size(473, 130)
        Me.Panel4.TabIndex = 0
        'txtVegaT
        Me.txtVegaT.Enabled = False
        Me.txtVegaT.Location = New System.Drawing.Point(196, 92)
        Me.txtVegaT.Name = "txtVegaT"
        Me.txtVegaT.Properties.Appearance.Font = New System.Drawing.Font("Tahoma", 8.25!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.txtVegaT.Properties.Appearance.Options.UseFont = True
        Me.txtVegaT.Size = New System.Drawing.Size(84, 20)
        Me.txtVegaT.TabIndex = 103
        'txtVegaP
        Me.txtVegaP.Enabled = False
        Me.txtVegaP.Location = New System.Drawing.Point(196, 62)
        Me.txtVegaP.Name = "txtVegaP"
        Me.txtVegaP.Properties.Appearance.Font = New System.Drawing.Font("Tahoma", 8.25!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.txtVegaP.Properties.Appearance.Options.UseFont = True
        Me.txtVegaP.Size = New System.Drawing.Size(84, 20)
        Me.txtVegaP.TabIndex = 102
        'txtVegaC
        Me.txtVegaC.Enabled = False
        Me.txtVegaC.Location = New System.Drawing.Point(196, 32)
        Me.txtVegaC.Name = "txtVegaC"
        Me.txtVegaC.Properties.Appearance.Font = New System.Drawing.Font("Tahoma", 8.25!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.txtVegaC.Properties.Appearance.Options.UseFont = True
        Me.txtVegaC.Size = New System.Drawing.Size(84, 20)
        Me.txtVegaC.TabIndex = 101
        'LabelControl1
        Me.LabelControl1.Appearance.Font = New System.Drawing.Font("Tahoma", 8.25!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.LabelControl1.Appearance.ForeColor = System.Drawing.Color.LawnGreen
        Me.LabelControl1.Location = New System.Drawing.Point(217, 12)
        Me.LabelControl1.Name = "LabelControl1"
        Me.LabelControl1.Size = New System.Drawing.Size(28, 13)
        Me.LabelControl1.TabIndex = 100
        Me.LabelControl1.Text = "Vega"
        'txtTT
        Me.txtTT.Enabled = False
        Me.txtTT.Location = New System.Drawing.Point(372, 92)
        Me.txtTT.Name = "txtTT"
        Me.txtTT.Properties.Appearance.Font = New System.Drawing.Font("Tahoma", 8.25!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.txtTT.Properties.Appearance.Options.UseFont = True
        Me.txtTT.Size = New System.Drawing.Size(92, 20)
        Me.txtTT.TabIndex = 99
        'txtPT
        Me.txtPT.Enabled = False
        Me.txtPT.Location = New System.Drawing.Point(372, 62)
        Me.txtPT.Name = "txtPT"
        Me.txtPT.Properties.Appearance.Font = New System.Drawing.Font("Tahoma", 8.25!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.txtPT.Properties.Appearance.Options.UseFont = True
        Me.txtPT.Size = New System.Drawing.Size(92, 20)
        Me.txtPT.TabIndex = 98
        'txtCT
        Me.txtCT.Enabled = False
        Me.txtCT.Location = New System.Drawing.Point(372, 32)
        Me.txtCT.Name = "txtCT"
        Me.txtCT.Properties.Appearance.Font = New System.Drawing.Font("Tahoma", 8.25!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.txtCT.Properties.Appearance.Options.UseFont = True
        Me.txtCT.Size = New System.Drawing.Size(92, 20)
        Me.txtCT.TabIndex = 97
        'txtGammaT
        Me.txtGammaT.Enabled = False
        Me.txtGammaT.Location = New System.Drawing.Point(285, 92)
        Me.txtGammaT.Name = "txtGammaT"
        Me.txtGammaT.Properties.Appearance.Font = New System.Drawing.Font("Tahoma", 8.25!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.txtGammaT.Properties.Appearance.Options.UseFont = True
        Me.txtGammaT.Size = New System.Drawing.Size(82, 20)
        Me.txtGammaT.TabIndex = 96
        'txtGammaP
        Me.txtGammaP.Enabled = False
        Me.txtGammaP.Location = New System.Drawing.Point(285, 62)
        Me.txtGammaP.Name = "txtGammaP"
        Me.txtGammaP.Properties.Appearance.Font = New System.Drawing.Font("Tahoma", 8.25!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.txtGammaP.Properties.Appearance.Options.UseFont = True
        Me.txtGammaP.Size = New System.Drawing.Size(82, 20)
        Me.txtGammaP.TabIndex = 95
        'txtGammaC
        Me.txtGammaC.Enabled = False
        Me.txtGammaC.Location = New System.Drawing.Point(285, 32)
        Me.txtGammaC.Name = "txtGammaC"
        Me.txtGammaC.Properties.Appearance.Font = New System.Drawing.Font("Tahoma", 8.25!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.txtGammaC.Properties.Appearance.Options.UseFont = True
        Me.txtGammaC.Size = New System.Drawing.Size(82, 20)
        Me.txtGammaC.TabIndex = 94
        'txtThetaT
        Me.txtThetaT.Enabled = False
        Me.txtThetaT.Location = New System.Drawing.Point(103, 92)
        Me.txtThetaT.Name = "txtThetaT"
        Me.txtThetaT.Properties.Appearance.Font = New System.Drawing.Font("Tahoma", 8.25!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.txtThetaT.Properties.Appearance.Options.UseFont = True
        Me.txtThetaT.Size = New System.Drawing.Size(89, 20)
        Me.txtThetaT.TabIndex = 93
        'txtThetaP
        Me.txtThetaP.Enabled = False
        Me.txtThetaP.Location = New System.Drawing.Point(103, 62)
        Me.txtThetaP.Name = "txtThetaP"
        Me.txtThetaP.Properties.Appearance.Font = New System.Drawing.Font("Tahoma", 8.25!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.txtThetaP.Properties.Appearance.Options.UseFont = True
        Me.txtThetaP.Size = New System.Drawing.Size(89, 20)
        Me.txtThetaP.TabIndex = 92
        'txtThetaC
        Me.txtThetaC.Enabled = False
        Me.txtThetaC.Location = New System.Drawing.Point(103, 32)
        Me.txtThetaC.Name = "txtThetaC"
        Me.txtThetaC.Properties.Appearance.Font = New System.Drawing.Font("Tahoma", 8.25!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.txtThetaC.Properties.Appearance.Options.UseFont = True
        Me.txtThetaC.Size = New System.Drawing.Size(89, 20)
        Me.txtThetaC.TabIndex = 91
        'txtDeltaT
        Me.txtDeltaT.Enabled = False
        Me.txtDeltaT.Location = New System.Drawing.Point(14, 92)
        Me.txtDeltaT.Name = "txtDeltaT"
        Me.txtDeltaT.Properties.Appearance.Font = New System.Drawing.Font("Tahoma", 8.25!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.txtDeltaT.Properties.Appearance.Options.UseFont = True
        Me.txtDeltaT.Size = New System.Drawing.Size(85, 20)
        Me.txtDeltaT.TabIndex = 90
        'txtDeltaP
        Me.txtDeltaP.Enabled = False
        Me.txtDeltaP.Location = New System.Drawing.Point(14, 62)
        Me.txtDeltaP.Name = "txtDeltaP"
        Me.txtDeltaP.Properties.Appearance.Font = New System.Drawing.Font("Tahoma", 8.25!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.txtDeltaP.Properties.Appearance.Options.UseFont = True
        Me.txtDeltaP.Size = New System.Drawing.Size(85, 20)
        Me.txtDeltaP.TabIndex = 89
        'txtDeltaC
        Me.txtDeltaC.Enabled = False
        Me.txtDeltaC.Location = New System.Drawing.Point(15, 31)
        Me.txtDeltaC.Name = "txtDeltaC"
        Me.txtDeltaC.Properties.Appearance.Font = New System.Drawing.Font("Tahoma", 8.25!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.txtDeltaC.Properties.Appearance.Options.UseFont = True
        Me.txtDeltaC.Properties.AppearanceReadOnly.BackColor = System.Drawing.Color.White
        Me.txtDeltaC.Properties.AppearanceReadOnly.Options.UseBackColor = True
        Me.txtDeltaC.Size = New System.Drawing.Size(84, 20)
        Me.txtDeltaC.TabIndex = 88
        'lblT
        Me.lblT.Appearance.Font = New System.Drawing.Font("Tahoma", 8.25!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.lblT.Appearance.ForeColor = System.Drawing.Color.LawnGreen
        Me.lblT.Location = New System.Drawing.Point(2, 94)
        Me.lblT.Name = "lblT"
        Me.lblT.Size = New System.Drawing.Size(7, 13)
        Me.lblT.TabIndex = 87
        Me.lblT.Text = "T"
        'lblP1
        Me.lblP1.Appearance.Font = New System.Drawing.Font("Tahoma", 8.25!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.lblP1.Appearance.ForeColor = System.Drawing.Color.LawnGreen
        Me.lblP1.Location = New System.Drawing.Point(2, 64)
        Me.lblP1.Name = "lblP1"
        Me.lblP1.Size = New System.Drawing.Size(7, 13)
        Me.lblP1.TabIndex = 86
        Me.lblP1.Text = "P"
        'lblC1
        Me.lblC1.Appearance.Font = New System.Drawing.Font("Tahoma", 9.0!, System.Drawing.FontStyle.Bold)
        Me.lblC1.Appearance.ForeColor = System.Drawing.Color.LawnGreen
        Me.lblC1.Location = New System.Drawing.Point(3, 34)
        Me.lblC1.Name = "lblC1"
        Me.lblC1.Size = New System.Drawing.Size(8, 14)
        Me.lblC1.TabIndex = 85
        Me.lblC1.Text = "C"
        'lblGamma
        Me.lblGamma.Appearance.Font = New System.Drawing.Font("Tahoma", 8.25!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.lblGamma.Appearance.ForeColor = System.Drawing.Color.LawnGreen
        Me.lblGamma.Location = New System.Drawing.Point(296, 13)
        Me.lblGamma.Name = "lblGamma"
        Me.lblGamma.Size = New System.Drawing.Size(44, 13)
        Me.lblGamma.TabIndex = 84
        Me.lblGamma.Text = "Gamma"
        'lblTheta
        Me.lblTheta.Appearance.Font = New System.Drawing.Font("Tahoma", 8.25!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.lblTheta.Appearance.ForeColor = System.Drawing.Color.LawnGreen
        Me.lblTheta.Location = New System.Drawing.Point(131, 13)
        Me.lblTheta.Name = "lblTheta"
        Me.lblTheta.Size = New System.Drawing.Size(33, 13)
        Me.lblTheta.TabIndex = 83
        Me.lblTheta.Text = "Theta"
        'lblDelta
        Me.lblDelta.Appearance.Font = New System.Drawing.Font("Tahoma", 8.25!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.lblDelta.Appearance.ForeColor = System.Drawing.Color.LawnGreen
        Me.lblDelta.Location = New System.Drawing.Point(42, 12)
        Me.lblDelta.Name = "lblDelta"
        Me.lblDelta.Size = New System.Drawing.Size(30, 13)
        Me.lblDelta.TabIndex = 82
        Me.lblDelta.Text = "Delta"
        'GroupBox1
        Me.GroupBox1.Controls.Add(Me.lblPremium)
        Me.GroupBox1.Controls.Add(Me.lblNewBalance)
        Me.GroupBox1.Controls.Add(Me.txtNewBal)
        Me.GroupBox1.Controls.Add(Me.txtNewOptionU)
        Me.GroupBox1.Controls.Add(Me.lblNewOptionU)
        Me.GroupBox1.Controls.Add(Me.txtBal)
        Me.GroupBox1.Controls.Add(Me.lblBalance)
        Me.GroupBox1.Controls.Add(Me.txtOptionU)
        Me.GroupBox1.Controls.Add(Me.lblOptionU)
        Me.GroupBox1.Controls.Add(Me.txtFutStkU)
        Me.GroupBox1.Controls.Add(Me.lblFutStkU)
        Me.GroupBox1.Controls.Add(Me.txtOption)
        Me.GroupBox1.Controls.Add(Me.lblOption)
        Me.GroupBox1.Controls.Add(Me.txtFutStk)
        Me.GroupBox1.Controls.Add(Me.lblFutStk)
        Me.GroupBox1.Controls.Add(Me.txtPremium)
        Me.GroupBox1.Font = New System.Drawing.Font("Tahoma", 8.25!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.GroupBox1.ForeColor = System.Drawing.Color.OldLace
        Me.GroupBox1.Location = New System.Drawing.Point(4, 29)
        Me.GroupBox1.Name = "GroupBox1"
        Me.GroupBox1.Size = New System.Drawing.Size(946, 65)
        Me.GroupBox1.TabIndex = 91
        Me.GroupBox1.TabStop = False
        Me.GroupBox1.Text = "Accounting And P/L"
        'lblPremium
        Me.lblPremium.Appearance.Font = New System.Drawing.Font("Tahoma", 8.25!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.lblPremium.Appearance.ForeColor = System.Drawing.Color.Cyan
        Me.lblPremium.Location = New System.Drawing.Point(36, 19)
        Me.lblPremium.Name = "lblPremium"
        Me.lblPremium.Size = New System.Drawing.Size(51, 13)
        Me.lblPremium.TabIndex = 97
        Me.lblPremium.Text = "Premium"
        'lblNewBalance
        Me.lblNewBalance.Appearance.Font = New System.Drawing.Font("Tahoma", 8.25!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.lblNewBalance.Appearance.ForeColor = System.Drawing.Color.Cyan
        Me.lblNewBalance.Location = New System.Drawing.Point(821, 20)
        Me.lblNewBalance.Name = "lblNewBalance"
        Me.lblNewBalance.Size = New System.Drawing.Size(70, 13)
        Me.lblNewBalance.TabIndex = 96
        Me.lblNewBalance.Text = "New Balance"
        'txtNewBal
        Me.txtNewBal.EditValue = "0"
        Me.txtNewBal.Enabled = False
        Me.txtNewBal.Location = New System.Drawing.Point(807, 35)
        Me.txtNewBal.Name = "txtNewBal"
        Me.txtNewBal.Properties.Appearance.Font = New System.Drawing.Font("Tahoma", 8.25!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.txtNewBal.Properties.Appearance.Options.UseFont = True
        Me.txtNewBal.Size = New System.Drawing.Size(101, 20)
        Me.txtNewBal.TabIndex = 95
        'txtNewOptionU
        Me.txtNewOptionU.EditValue = "0"
        Me.txtNewOptionU.Enabled = False
        Me.txtNewOptionU.Location = New System.Drawing.Point(694, 36)
        Me.txtNewOptionU.Name = "txtNewOptionU"
        Me.txtNewOptionU.Properties.Appearance.Font = New System.Drawing.Font("Tahoma", 8.25!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.txtNewOptionU.Properties.Appearance.Options.UseFont = True
        Me.txtNewOptionU.Size = New System.Drawing.Size(101, 20)
        Me.txtNewOptionU.TabIndex = 94
        'lblNewOptionU
        Me.lblNewOptionU.Appearance.Font = New System.Drawing.Font("Tahoma", 8.25!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.lblNewOptionU.Appearance.ForeColor = System.Drawing.Color.Cyan
        Me.lblNewOptionU.Location = New System.Drawing.Point(701, 20)
        Me.lblNewOptionU.Name = "lblNewOptionU"
        Me.lblNewOptionU.Size = New System.Drawing.Size(81, 13)
        Me.lblNewOptionU.TabIndex = 93
        Me.lblNewOptionU.Text = "New Option(U)"
        'txtBal
        Me.txtBal.EditValue = "0"
        Me.txtBal.Enabled = False
        Me.txtBal.Location = New System.Drawing.Point(581, 36)
        Me.txtBal.Name = "txtBal"
        Me.txtBal.Properties.Appearance.Font = New System.Drawing.Font("Tahoma", 8.25!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.txtBal.Properties.Appearance.Options.UseFont = True
        Me.txtBal.Size = New System.Drawing.Size(101, 20)
        Me.txtBal.TabIndex = 92
        'lblBalance
        Me.lblBalance.Appearance.Font = New System.Drawing.Font("Tahoma", 8.25!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.lblBalance.Appearance.ForeColor = System.Drawing.Color.Cyan
        Me.lblBalance.Location = New System.Drawing.Point(609, 20)
        Me.lblBalance.Name = "lblBalance"
        Me.lblBalance.Size = New System.Drawing.Size(44, 13)
        Me.lblBalance.TabIndex = 91
        Me.lblBalance.Text = "Balance"
        'txtOptionU
        Me.txtOptionU.EditValue = "0"
        Me.txtOptionU.Enabled = False
        Me.txtOptionU.Location = New System.Drawing.Point(467, 36)
        Me.txtOptionU.Name = "txtOptionU"
        Me.txtOptionU.Properties.Appearance.Font = New System.Drawing.Font("Tahoma", 8.25!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.txtOptionU.Properties.Appearance.Options.UseFont = True
        Me.txtOptionU.Size = New System.Drawing.Size(101, 20)
        Me.txtOptionU.TabIndex = 90
        'lblOptionU
        Me.lblOptionU.Appearance.Font = New System.Drawing.Font("Tahoma", 8.25!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.lblOptionU.Appearance.ForeColor = System.Drawing.Color.Cyan
        Me.lblOptionU.Location = New System.Drawing.Point(481, 20)
        Me.lblOptionU.Name = "lblOptionU"
        Me.lblOptionU.Size = New System.Drawing.Size(55, 13)
        Me.lblOptionU.TabIndex = 89
        Me.lblOptionU.Text = "Option(U)"
        'txtFutStkU
        Me.txtFutStkU.EditValue = "0"
        Me.txtFutStkU.Enabled = False
        Me.txtFutStkU.Location = New System.Drawing.Point(353, 36)
        Me.txtFutStkU.Name = "txtFutStkU"
        Me.txtFutStkU.Properties.Appearance.Font = New System.Drawing.Font("Tahoma", 8.25!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.txtFutStkU.Properties.Appearance.Options.UseFont = True
        Me.txtFutStkU.Size = New System.Drawing.Size(101, 20)
        Me.txtFutStkU.TabIndex = 88
        'lblFutStkU
        Me.lblFutStkU.Appearance.Font = New System.Drawing.Font("Tahoma", 8.25!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.lblFutStkU.Appearance.ForeColor = System.Drawing.Color.Cyan
        Me.lblFutStkU.Location = New System.Drawing.Point(370, 20)
        Me.lblFutStkU.Name = "lblFutStkU"
        Me.lblFutStkU.Size = New System.Drawing.Size(61, 13)
        Me.lblFutStkU.TabIndex = 87
        Me.lblFutStkU.Text = "Fut/Stk(U)"
        'txtOption
        Me.txtOption.EditValue = "0"
        Me.txtOption.Enabled = False
        Me.txtOption.Location = New System.Drawing.Point(241, 36)
        Me.txtOption.Name = "txtOption"
        Me.txtOption.Properties.Appearance.Font = New System.Drawing.Font("Tahoma", 8.25!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.txtOption.Properties.Appearance.Options.UseFont = True
        Me.txtOption.Size = New System.Drawing.Size(101, 20)
        Me.txtOption.TabIndex = 86
        'lblOption
        Me.lblOption.Appearance.Font = New System.Drawing.Font("Tahoma", 8.25!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.lblOption.Appearance.ForeColor = System.Drawing.Color.Cyan
        Me.lblOption.Location = New System.Drawing.Point(260, 20)
        Me.lblOption.Name = "lblOption"
        Me.lblOption.Size = New System.Drawing.Size(55, 13)
        Me.lblOption.TabIndex = 85
        Me.lblOption.Text = "Option(R)"
        'txtFutStk
        Me.txtFutStk.EditValue = "0"
        Me.txtFutStk.Enabled = False
        Me.txtFutStk.Location = New System.Drawing.Point(129, 36)
        Me.txtFutStk.Name = "txtFutStk"
        Me.txtFutStk.Properties.Appearance.Font = New System.Drawing.Font("Tahoma", 8.25!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.txtFutStk.Properties.Appearance.Options.UseFont = True
        Me.txtFutStk.Size = New System.Drawing.Size(101, 20)
        Me.txtFutStk.TabIndex = 84
        'lblFutStk
        Me.lblFutStk.Appearance.Font = New System.Drawing.Font("Tahoma", 8.25!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.lblFutStk.Appearance.ForeColor = System.Drawing.Color.Cyan
        Me.lblFutStk.Location = New System.Drawing.Point(144, 20)
        Me.lblFutStk.Name = "lblFutStk"
        Me.lblFutStk.Size = New System.Drawing.Size(61, 13)
        Me.lblFutStk.TabIndex = 83
        Me.lblFutStk.Text = "Fut/Stk(R)"
        'txtPremium
        Me.txtPremium.Enabled = False
        Me.txtPremium.Location = New System.Drawing.Point(16, 36)
        Me.txtPremium.Name = "txtPremium"
        Me.txtPremium.Properties.Appearance.Font = New System.Drawing.Font("Tahoma", 8.25!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.txtPremium.Properties.Appearance.Options.UseFont = True
        Me.txtPremium.Properties.ReadOnly = True
        Me.txtPremium.Size = New System.Drawing.Size(101, 20)
        Me.txtPremium.TabIndex = 82
        'tlsAddScrip
        Me.tlsAddScrip.BackColor = System.Drawing.Color.SlateGray
        Me.tlsAddScrip.Dock = System.Windows.Forms.DockStyle.None
        Me.tlsAddScrip.Items.AddRange(New System.Windows.Forms.ToolStripItem() {Me.tscSegment, Me.tscNSEScrips, Me.tscBSEScrips, Me.tscSeries, Me.tscNMInstType, Me.tscUnderlying, Me.tscICEXUnderlying, Me.tscInstType, Me.tscExpiry, Me.tscStrikePrice})
        Me.tlsAddScrip.Location = New System.Drawing.Point(2, 112)
        Me.tlsAddScrip.Name = "tlsAddScrip"
        Me.tlsAddScrip.RenderMode = System.Windows.Forms.ToolStripRenderMode.System
        Me.tlsAddScrip.Size = New System.Drawing.Size(124, 25)
        Me.tlsAddScrip.TabIndex = 91
        Me.tlsAddScrip.Text = "ToolStrip1"
        'tscSegment
        Me.tscSegment.AutoCompleteMode = System.Windows.Forms.AutoCompleteMode.SuggestAppend
        Me.tscSegment.AutoCompleteSource = System.Windows.Forms.AutoCompleteSource.ListItems
        Me.tscSegment.AutoSize = False
        Me.tscSegment.BackColor = System.Drawing.Color.Black
        Me.tscSegment.DropDownWidth = 110
        Me.tscSegment.FlatStyle = System.Windows.Forms.FlatStyle.System
        Me.tscSegment.ForeColor = System.Drawing.Color.FromArgb(CType(CType(0, Byte), Integer), CType(CType(221, Byte), Integer), CType(CType(221, Byte), Integer))
        Me.tscSegment.Name = "tscSegment"
        Me.tscSegment.Size = New System.Drawing.Size(110, 21)
        'tscNSEScrips
        Me.tscNSEScrips.AutoCompleteMode = System.Windows.Forms.AutoCompleteMode.SuggestAppend
        Me.tscNSEScrips.AutoCompleteSource = System.Windows.Forms.AutoCompleteSource.ListItems
        Me.tscNSEScrips.AutoSize = False
        Me.tscNSEScrips.BackColor = System.Drawing.Color.Black
        Me.tscNSEScrips.FlatStyle = System.Windows.Forms.FlatStyle.System
        Me.tscNSEScrips.ForeColor = System.Drawing.Color.FromArgb(CType(CType(0, Byte), Integer), CType(CType(221, Byte), Integer), CType(CType(221, Byte), Integer))
        Me.tscNSEScrips.Name = "tscNSEScrips"
        Me.tscNSEScrips.Size = New System.Drawing.Size(100, 21)
        Me.tscNSEScrips.Sorted = True
        Me.tscNSEScrips.Visible = False
        'tscBSEScrips
        Me.tscBSEScrips.AutoCompleteMode = System.Windows.Forms.AutoCompleteMode.SuggestAppend
        Me.tscBSEScrips.AutoCompleteSource = System.Windows.Forms.AutoCompleteSource.ListItems
        Me.tscBSEScrips.AutoSize = False
        Me.tscBSEScrips.BackColor = System.Drawing.Color.Black
        Me.tscBSEScrips.FlatStyle = System.Windows.Forms.FlatStyle.System
        Me.tscBSEScrips.ForeColor = System.Drawing.Color.FromArgb(CType(CType(0, Byte), Integer), CType(CType(221, Byte), Integer), CType(CType(221, Byte), Integer))
        Me.tscBSEScrips.Name = "tscBSEScrips"
        Me.tscBSEScrips.Size = New System.Drawing.Size(100, 21)
        Me.tscBSEScrips.Sorted = True
        Me.tscBSEScrips.Visible = False
        'tscSeries
        Me.tscSeries.AutoCompleteMode = System.Windows.Forms.AutoCompleteMode.SuggestAppend
        Me.tscSeries.AutoCompleteSource = System.Windows.Forms.AutoCompleteSource.ListItems
        Me.tscSeries.AutoSize = False
        Me.tscSeries.BackColor = System.Drawing.Color.Black
        Me.tscSeries.FlatStyle = System.Windows.Forms.FlatStyle.System
        Me.tscSeries.ForeColor = System.Drawing.Color.FromArgb(CType(CType(0, Byte), Integer), CType(CType(221, Byte), Integer), CType(CType(221, Byte), Integer))
        Me.tscSeries.Name = "tscSeries"
        Me.tscSeries.Size = New System.Drawing.Size(45, 21)
        Me.tscSeries.Visible = False
        'tscNMInstType
        Me.tscNMInstType.AutoCompleteMode = System.Windows.Forms.AutoCompleteMode.SuggestAppend
        Me.tscNMInstType.AutoCompleteSource = System.Windows.Forms.AutoCompleteSource.ListItems
        Me.tscNMInstType.AutoSize = False
        Me.tscNMInstType.BackColor = System.Drawing.Color.Black
        Me.tscNMInstType.FlatStyle = System.Windows.Forms.FlatStyle.System
        Me.tscNMInstType.ForeColor = System.Drawing.Color.FromArgb(CType(CType(0, Byte), Integer), CType(CType(221, Byte), Integer), CType(CType(221, Byte), Integer))
        Me.tscNMInstType.Name = "tscNMInstType"
        Me.tscNMInstType.Size = New System.Drawing.Size(84, 21)
        Me.tscNMInstType.Visible = False
        'tscUnderlying
        Me.tscUnderlying.AutoCompleteMode = System.Windows.Forms.AutoCompleteMode.SuggestAppend
        Me.tscUnderlying.AutoCompleteSource = System.Windows.Forms.AutoCompleteSource.ListItems
        Me.tscUnderlying.AutoSize = False
        Me.tscUnderlying.BackColor = System.Drawing.Color.Black
        Me.tscUnderlying.FlatStyle = System.Windows.Forms.FlatStyle.System
        Me.tscUnderlying.ForeColor = System.Drawing.Color.FromArgb(CType(CType(0, Byte), Integer), CType(CType(221, Byte), Integer), CType(CType(221, Byte), Integer))
        Me.tscUnderlying.Name = "tscUnderlying"
        Me.tscUnderlying.Size = New System.Drawing.Size(121, 21)
        Me.tscUnderlying.Sorted = True
        Me.tscUnderlying.Visible = False
        'tscICEXUnderlying
        Me.tscICEXUnderlying.AutoCompleteMode = System.Windows.Forms.AutoCompleteMode.SuggestAppend
        Me.tscICEXUnderlying.AutoCompleteSource = System.Windows.Forms.AutoCompleteSource.ListItems
        Me.tscICEXUnderlying.AutoSize = False
        Me.tscICEXUnderlying.BackColor = System.Drawing.Color.Black
        Me.tscICEXUnderlying.FlatStyle = System.Windows.Forms.FlatStyle.System
        Me.tscICEXUnderlying.ForeColor = System.Drawing.Color.FromArgb(CType(CType(0, Byte), Integer), CType(CType(221, Byte), Integer), CType(CType(221, Byte), Integer))
        Me.tscICEXUnderlying.Name = "tscICEXUnderlying"
        Me.tscICEXUnderlying.Size = New System.Drawing.Size(121, 21)
        Me.tscICEXUnderlying.Sorted = True
        Me.tscICEXUnderlying.Visible = False
        'tscInstType
        Me.tscInstType.AutoCompleteMode = System.Windows.Forms.AutoCompleteMode.SuggestAppend
        Me.tscInstType.AutoCompleteSource = System.Windows.Forms.AutoCompleteSource.ListItems
        Me.tscInstType.AutoSize = False
        Me.tscInstType.BackColor = System.Drawing.Color.Black
        Me.tscInstType.FlatStyle = System.Windows.Forms.FlatStyle.System
        Me.tscInstType.ForeColor = System.Drawing.Color.FromArgb(CType(CType(0, Byte), Integer), CType(CType(221, Byte), Integer), CType(CType(221, Byte), Integer))
        Me.tscInstType.Name = "tscInstType"
        Me.tscInstType.Size = New System.Drawing.Size(84, 21)
        Me.tscInstType.Visible = False
        'tscExpiry
        Me.tscExpiry.AutoCompleteMode = System.Windows.Forms.AutoCompleteMode.SuggestAppend
        Me.tscExpiry.AutoCompleteSource = System.Windows.Forms.AutoCompleteSource.ListItems
        Me.tscExpiry.AutoSize = False
        Me.tscExpiry.BackColor = System.Drawing.Color.Black
        Me.tscExpiry.FlatStyle = System.Windows.Forms.FlatStyle.System
        Me.tscExpiry.ForeColor = System.Drawing.Color.FromArgb(CType(CType(0, Byte), Integer), CType(CType(221, Byte), Integer), CType(CType(221, Byte), Integer))
        Me.tscExpiry.Name = "tscExpiry"
        Me.tscExpiry.Size = New System.Drawing.Size(84, 21)
        Me.tscExpiry.Visible = False
        'tscStrikePrice
        Me.tscStrikePrice.AutoCompleteMode = System.Windows.Forms.AutoCompleteMode.SuggestAppend
        Me.tscStrikePrice.AutoCompleteSource = System.Windows.Forms.AutoCompleteSource.ListItems
        Me.tscStrikePrice.AutoSize = False
        Me.tscStrikePrice.BackColor = System.Drawing.Color.Black
        Me.tscStrikePrice.FlatStyle = System.Windows.Forms.FlatStyle.System
        Me.tscStrikePrice.ForeColor = System.Drawing.Color.FromArgb(CType(CType(0, Byte), Integer), CType(CType(221, Byte), Integer), CType(CType(221, Byte), Integer))
        Me.tscStrikePrice.Name = "tscStrikePrice"
        Me.tscStrikePrice.Size = New System.Drawing.Size(84, 21)
        Me.tscStrikePrice.Visible = False
        'txtclientcode2
        Me.txtclientcode2.Location = New System.Drawing.Point(618, 117)
        Me.txtclientcode2.Name = "txtclientcode2"
        Me.txtclientcode2.Properties.Appearance.BackColor = System.Drawing.Color.Black
        Me.txtclientcode2.Properties.Appearance.Font = New System.Drawing.Font("Tahoma", 8.25!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.txtclientcode2.Properties.Appearance.ForeColor = System.Drawing.Color.FromArgb(CType(CType(0, Byte), Integer), CType(CType(221, Byte), Integer), CType(CType(221, Byte), Integer))
        Me.txtclientcode2.Properties.Appearance.Options.UseBackColor = True
        Me.txtclientcode2.Properties.Appearance.Options.UseFont = True
        Me.txtclientcode2.Properties.Appearance.Options.UseForeColor = True
        Me.txtclientcode2.Size = New System.Drawing.Size(119, 20)
        Me.txtclientcode2.TabIndex = 98
        'LabelControl3
        Me.LabelControl3.Appearance.Font = New System.Drawing.Font("Tahoma", 8.25!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.LabelControl3.Appearance.ForeColor = System.Drawing.Color.Orange
        Me.LabelControl3.Location = New System.Drawing.Point(540, 120)
        Me.LabelControl3.Name = "LabelControl3"
        Me.LabelControl3.Size = New System.Drawing.Size(63, 13)
        Me.LabelControl3.TabIndex = 97
        Me.LabelControl3.Text = "Client Code"
        'txtQty
        Me.txtQty.Location = New System.Drawing.Point(787, 117)
        Me.txtQty.Name = "txtQty"
        Me.txtQty.Properties.Appearance.BackColor = System.Drawing.Color.Black
        Me.txtQty.Properties.Appearance.Font = New System.Drawing.Font("Tahoma", 8.25!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.txtQty.Properties.Appearance.ForeColor = System.Drawing.Color.FromArgb(CType(CType(0, Byte), Integer), CType(CType(221, Byte), Integer), CType(CType(221, Byte), Integer))
        Me.txtQty.Properties.Appearance.Options.UseBackColor = True
        Me.txtQty.Properties.Appearance.Options.UseFont = True
        Me.txtQty.Properties.Appearance.Options.UseForeColor = True
        Me.txtQty.Size = New System.Drawing.Size(69, 20)
        Me.txtQty.TabIndex = 97
        'LabelControl4
        Me.LabelControl4.Appearance.Font = New System.Drawing.Font("Tahoma", 8.25!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.LabelControl4.Appearance.ForeColor = System.Drawing.Color.Orange
        Me.LabelControl4.Location = New System.Drawing.Point(754, 120)
        Me.LabelControl4.Name = "LabelControl4"
        Me.LabelControl4.Size = New System.Drawing.Size(20, 13)
        Me.LabelControl4.TabIndex = 97
        Me.LabelControl4.Text = "Qty"
        'frmGreekCalculator
        Me.AutoScaleDimensions = New System.Drawing.SizeF(6.0!, 13.0!)
        Me.AutoScaleMode = System.Windows.Forms.AutoScaleMode.Font
        Me.BackColor = System.Drawing.Color.SlateGray
        Me.ClientSize = New System.Drawing.Size(952, 709)
        Me.Controls.Add(Me.LabelControl4)
        Me.Controls.Add(Me.txtQty)
        Me.Controls.Add(Me.btnAddPosition)
        Me.Controls.Add(Me.txtclientcode2)
        Me.Controls.Add(Me.LabelControl3)
        Me.Controls.Add(Me.tlsAddScrip)
        Me.Controls.Add(Me.Panel2)
        Me.Controls.Add(Me.Panel1)
        Me.Controls.Add(Me.grdPartyMaster)
        Me.MaximizeBox = False
        Me.Name = "frmGreekCalculator"
        Me.Text = "Greek Calculator"
        CType(Me.grdPartyMaster, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.GridView1, System.ComponentModel.ISupportInitialize).EndInit()
        Me.Panel1.ResumeLayout(False)
        Me.Panel1.PerformLayout()
        CType(Me.txtSpotPrice.Properties, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.txtClientCode.Properties, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.txtYield.Properties, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.txtExpire.Properties, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.txtToday.Properties, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.txtP.Properties, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.txtC.Properties, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.txtRate.Properties, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.txtDays.Properties, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.txtEQToken.Properties, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.txtFNOToken.Properties, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.txtLotSize.Properties, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.cmbUserName.Properties, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.cmbUserGroup.Properties, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.cmbPortfolioList.Properties, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.txtDeltaNeutral.Properties, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.txtDelVal.Properties, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.txtThetaVal.Properties, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.txtVegVal.Properties, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.txtGmVal.Properties, System.ComponentModel.ISupportInitialize).EndInit()
        Me.Panel2.ResumeLayout(False)
        Me.Panel2.PerformLayout()
        Me.Panel3.ResumeLayout(False)
        Me.GroupBox2.ResumeLayout(False)
        Me.GroupBox2.PerformLayout()
        CType(Me.txtAvgTrade.Properties, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.txtFutTrade.Properties, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.txtAvgNews.Properties, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.txtFutNews.Properties, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.txtStockTrade.Properties, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.txtStockNews.Properties, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.txtAvgToday.Properties, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.txtFutToday.Properties, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.txtStockToday.Properties, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.txtAvgBal.Properties, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.txtFutBal.Properties, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.txtStockBal.Properties, System.ComponentModel.ISupportInitialize).EndInit()
        Me.Panel4.ResumeLayout(False)
        Me.Panel4.PerformLayout()
        CType(Me.txtVegaT.Properties, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.txtVegaP.Properties, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.txtVegaC.Properties, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.txtTT.Properties, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.txtPT.Properties, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.txtCT.Properties, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.txtGammaT.Properties, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.txtGammaP.Properties, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.txtGammaC.Properties, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.txtThetaT.Properties, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.txtThetaP.Properties, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.txtThetaC.Properties, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.txtDeltaT.Properties, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.txtDeltaP.Properties, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.txtDeltaC.Properties, System.ComponentModel.ISupportInitialize).EndInit()
        Me.GroupBox1.ResumeLayout(False)
        Me.GroupBox1.PerformLayout()
        CType(Me.txtNewBal.Properties, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.txtNewOptionU.Properties, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.txtBal.Properties, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.txtOptionU.Properties, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.txtFutStkU.Properties, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.txtOption.Properties, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.txtFutStk.Properties, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.txtPremium.Properties, System.ComponentModel.ISupportInitialize).EndInit()
        Me.tlsAddScrip.ResumeLayout(False)
        Me.tlsAddScrip.PerformLayout()
        CType(Me.txtclientcode2.Properties, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.txtQty.Properties, System.ComponentModel.ISupportInitialize).EndInit()
        Me.ResumeLayout(False)
        Me.PerformLayout()

    End Sub
End Class
End Namespace
