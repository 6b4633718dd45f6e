namespace xHawkeyeClientUtil
{
    partial class frmDualDynamincReport
    {
        private System.ComponentModel.IContainer components = null;

        protected override void Dispose(bool disposing)
        {
            if (disposing && (components != null))
            {
                components.Dispose();
            }
            base.Dispose(disposing);
        }

        #region Windows Form Designer generated code

        private void InitializeComponent()
        {
            this.components = new System.ComponentModel.Container();
            this.btnRefresh = new DevExpress.XtraEditors.SimpleButton();
            this.pnlFilter = new System.Windows.Forms.Panel();
            this.btnExport = new DevExpress.XtraEditors.SimpleButton();
            this.pnlFilter1 = new System.Windows.Forms.Panel();
            this.btnSettings = new DevExpress.XtraEditors.SimpleButton();
            this.cmnuUpperGrid = new System.Windows.Forms.ContextMenuStrip(this.components);
            this.cmnuUpperGrid_Refresh = new System.Windows.Forms.ToolStripMenuItem();
            this.cmnuUpperGrid_GridSettings = new System.Windows.Forms.ToolStripMenuItem();
            this.cmnuUpperGrid_GridSettings_Hide = new System.Windows.Forms.ToolStripMenuItem();
            this.cmnuUpperGrid_GridSettings_Unhide = new System.Windows.Forms.ToolStripMenuItem();
            this.cmnuUpperGrid_SaveAs = new System.Windows.Forms.ToolStripMenuItem();
            this.cmnuUpperGrid_SaveAs_Excel = new System.Windows.Forms.ToolStripMenuItem();
            this.cmnuUpperGrid_SaveAs_CSV = new System.Windows.Forms.ToolStripMenuItem();
            this.cmnuUpperGrid_VerticalView = new System.Windows.Forms.ToolStripMenuItem();
            this.cmnuUpperGrid_AddCol = new System.Windows.Forms.ToolStripMenuItem();
            this.cmnuUpperGrid_EditCol = new System.Windows.Forms.ToolStripMenuItem();
            this.tlpSeparator1 = new System.Windows.Forms.ToolStripSeparator();
            this.SSDynamicReportStatus = new System.Windows.Forms.StatusStrip();
            this.tssl_Status = new System.Windows.Forms.ToolStripStatusLabel();
            this.tssl_RefreshStatus = new System.Windows.Forms.ToolStripStatusLabel();
            this.tssl_AutoRefresh = new System.Windows.Forms.ToolStripStatusLabel();
            this.tssl_AutoSave = new System.Windows.Forms.ToolStripStatusLabel();
            this.tssl_ReportDetails = new System.Windows.Forms.ToolStripStatusLabel();
            this.grdLowerGrid = new DevExpress.XtraGrid.GridControl();
            this.gvLowerGrid = new DevExpress.XtraGrid.Views.Grid.GridView();
            this.grdUpperGrid = new DevExpress.XtraGrid.GridControl();
            this.gvUpperGrid = new DevExpress.XtraGrid.Views.Grid.GridView();
            this.splitContainer1 = new System.Windows.Forms.SplitContainer();
            this.cmnuLowerGrid = new System.Windows.Forms.ContextMenuStrip(this.components);
            this.cmnuLowerGrid_Refresh = new System.Windows.Forms.ToolStripMenuItem();
            this.cmnuLowerGrid_GridSettings = new System.Windows.Forms.ToolStripMenuItem();
            this.cmnuLowerGrid_GridSettings_Hide = new System.Windows.Forms.ToolStripMenuItem();
            this.cmnuLowerGrid_GridSettings_Unhide = new System.Windows.Forms.ToolStripMenuItem();
            this.cmnuLowerGrid_SaveAs = new System.Windows.Forms.ToolStripMenuItem();
            this.cmnuLowerGrid_SaveAs_Excel = new System.Windows.Forms.ToolStripMenuItem();
            this.cmnuLowerGrid_SaveAs_CSV = new System.Windows.Forms.ToolStripMenuItem();
            this.cmnuLowerGrid_VerticalView = new System.Windows.Forms.ToolStripMenuItem();
            this.cmnuLowerGrid_AddCol = new System.Windows.Forms.ToolStripMenuItem();
            this.cmnuLowerGrid_EditCol = new System.Windows.Forms.ToolStripMenuItem();
            this.toolStripSeparator1 = new System.Windows.Forms.ToolStripSeparator();
            this.pnlFilter.SuspendLayout();
            this.cmnuUpperGrid.SuspendLayout();
            this.SSDynamicReportStatus.SuspendLayout();
            ((System.ComponentModel.ISupportInitialize)(this.grdLowerGrid)).BeginInit();
            ((System.ComponentModel.ISupportInitialize)(this.gvLowerGrid)).BeginInit();
            ((System.ComponentModel.ISupportInitialize)(this.grdUpperGrid)).BeginInit();
            ((System.ComponentModel.ISupportInitialize)(this.gvUpperGrid)).BeginInit();
            ((System.ComponentModel.ISupportInitialize)(this.splitContainer1)).BeginInit();
            this.splitContainer1.Panel1.SuspendLayout();
            this.splitContainer1.Panel2.SuspendLayout();
            this.splitContainer1.SuspendLayout();
            this.cmnuLowerGrid.SuspendLayout();
            this.SuspendLayout();
            // 
            // btnRefresh
            // 
            this.btnRefresh.Anchor = ((System.Windows.Forms.AnchorStyles)((System.Windows.Forms.AnchorStyles.Top | System.Windows.Forms.AnchorStyles.Right)));
            this.btnRefresh.Appearance.Font = new System.Drawing.Font("Tahoma", 8.25F, System.Drawing.FontStyle.Bold);
            this.btnRefresh.Appearance.Options.UseFont = true;
            this.btnRefresh.Location = new System.Drawing.Point(1255, 15);
            this.btnRefresh.Margin = new System.Windows.Forms.Padding(3, 4, 3, 4);
            this.btnRefresh.Name = "btnRefresh";
            this.btnRefresh.Size = new System.Drawing.Size(68, 28);
            this.btnRefresh.TabIndex = 42;
            this.btnRefresh.Text = "Refresh";
            this.btnRefresh.Click += new System.EventHandler(this.btnRefresh_Click);
            // 
            // pnlFilter
            // 
            this.pnlFilter.Anchor = ((System.Windows.Forms.AnchorStyles)(((System.Windows.Forms.AnchorStyles.Top | System.Windows.Forms.AnchorStyles.Left) | System.Windows.Forms.AnchorStyles.Right)));
            this.pnlFilter.Controls.Add(this.btnExport);
            this.pnlFilter.Controls.Add(this.pnlFilter1);
            this.pnlFilter.Controls.Add(this.btnSettings);
            this.pnlFilter.Controls.Add(this.btnRefresh);
            this.pnlFilter.Location = new System.Drawing.Point(5, 2);
            this.pnlFilter.Margin = new System.Windows.Forms.Padding(3, 4, 3, 4);
            this.pnlFilter.Name = "pnlFilter";
            this.pnlFilter.Size = new System.Drawing.Size(1363, 60);
            this.pnlFilter.TabIndex = 46;
            // 
            // btnExport
            // 
            this.btnExport.Anchor = ((System.Windows.Forms.AnchorStyles)((System.Windows.Forms.AnchorStyles.Top | System.Windows.Forms.AnchorStyles.Right)));
            this.btnExport.Appearance.Font = new System.Drawing.Font("Tahoma", 8.25F, System.Drawing.FontStyle.Bold);
            this.btnExport.Appearance.Options.UseFont = true;
            this.btnExport.Location = new System.Drawing.Point(1181, 15);
            this.btnExport.Margin = new System.Windows.Forms.Padding(3, 4, 3, 4);
            this.btnExport.Name = "btnExport";
            this.btnExport.Size = new System.Drawing.Size(68, 28);
            this.btnExport.TabIndex = 78;
            this.btnExport.Text = "Export";
            this.btnExport.Click += new System.EventHandler(this.btnExport_Click);
            // 
            // pnlFilter1
            // 
            this.pnlFilter1.Anchor = ((System.Windows.Forms.AnchorStyles)((((System.Windows.Forms.AnchorStyles.Top | System.Windows.Forms.AnchorStyles.Bottom) | System.Windows.Forms.AnchorStyles.Left) | System.Windows.Forms.AnchorStyles.Right)));
            this.pnlFilter1.BorderStyle = System.Windows.Forms.BorderStyle.FixedSingle;
            this.pnlFilter1.Location = new System.Drawing.Point(7, 7);
            this.pnlFilter1.Margin = new System.Windows.Forms.Padding(3, 4, 3, 4);
            this.pnlFilter1.Name = "pnlFilter1";
            this.pnlFilter1.Size = new System.Drawing.Size(1150, 46);
            this.pnlFilter1.TabIndex = 77;
            // 
            // btnSettings
            // 
            this.btnSettings.Anchor = ((System.Windows.Forms.AnchorStyles)((System.Windows.Forms.AnchorStyles.Top | System.Windows.Forms.AnchorStyles.Right)));
            this.btnSettings.Appearance.Font = new System.Drawing.Font("Tahoma", 8.25F, System.Drawing.FontStyle.Bold);
            this.btnSettings.Appearance.Options.UseFont = true;
            this.btnSettings.Location = new System.Drawing.Point(1329, 15);
            this.btnSettings.Margin = new System.Windows.Forms.Padding(3, 4, 3, 4);
            this.btnSettings.Name = "btnSettings";
            this.btnSettings.Size = new System.Drawing.Size(21, 28);
            this.btnSettings.TabIndex = 76;
            this.btnSettings.Text = "...";
            this.btnSettings.Click += new System.EventHandler(this.btnSettings_Click);
            // 
            // cmnuUpperGrid
            // 
            this.cmnuUpperGrid.Font = new System.Drawing.Font("Tahoma", 8.25F, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, ((byte)(0)));
            this.cmnuUpperGrid.ImageScalingSize = new System.Drawing.Size(20, 20);
            this.cmnuUpperGrid.Items.AddRange(new System.Windows.Forms.ToolStripItem[] {
            this.cmnuUpperGrid_Refresh,
            this.cmnuUpperGrid_GridSettings,
            this.cmnuUpperGrid_SaveAs,
            this.cmnuUpperGrid_VerticalView,
            this.cmnuUpperGrid_AddCol,
            this.cmnuUpperGrid_EditCol,
            this.tlpSeparator1});
            this.cmnuUpperGrid.Name = "cmnuClntRealTime";
            this.cmnuUpperGrid.Size = new System.Drawing.Size(154, 142);
            // 
            // cmnuUpperGrid_Refresh
            // 
            this.cmnuUpperGrid_Refresh.Name = "cmnuUpperGrid_Refresh";
            this.cmnuUpperGrid_Refresh.ShortcutKeys = System.Windows.Forms.Keys.F5;
            this.cmnuUpperGrid_Refresh.Size = new System.Drawing.Size(153, 22);
            this.cmnuUpperGrid_Refresh.Text = "Refresh";
            this.cmnuUpperGrid_Refresh.Click += new System.EventHandler(this.cmnuUpperGrid_Refresh_Click);
            // 
            // cmnuUpperGrid_GridSettings
            // 
            this.cmnuUpperGrid_GridSettings.DropDownItems.AddRange(new System.Windows.Forms.ToolStripItem[] {
            this.cmnuUpperGrid_GridSettings_Hide,
            this.cmnuUpperGrid_GridSettings_Unhide});
            this.cmnuUpperGrid_GridSettings.Name = "cmnuUpperGrid_GridSettings";
            this.cmnuUpperGrid_GridSettings.Size = new System.Drawing.Size(153, 22);
            this.cmnuUpperGrid_GridSettings.Text = "Grid Settings";
            this.cmnuUpperGrid_GridSettings.Visible = false;
            this.cmnuUpperGrid_GridSettings.Click += new System.EventHandler(this.cmnuUpperGrid_GridSettings_Click);
            // 
            // cmnuUpperGrid_GridSettings_Hide
            // 
            this.cmnuUpperGrid_GridSettings_Hide.Name = "cmnuUpperGrid_GridSettings_Hide";
            this.cmnuUpperGrid_GridSettings_Hide.Size = new System.Drawing.Size(189, 26);
            this.cmnuUpperGrid_GridSettings_Hide.Text = "Hide Columns";
            this.cmnuUpperGrid_GridSettings_Hide.Click += new System.EventHandler(this.cmnuLHide_Click);
            // 
            // cmnuUpperGrid_GridSettings_Unhide
            // 
            this.cmnuUpperGrid_GridSettings_Unhide.Name = "cmnuUpperGrid_GridSettings_Unhide";
            this.cmnuUpperGrid_GridSettings_Unhide.Size = new System.Drawing.Size(189, 26);
            this.cmnuUpperGrid_GridSettings_Unhide.Text = "Unhide Columns";
            this.cmnuUpperGrid_GridSettings_Unhide.Click += new System.EventHandler(this.cmnuLUnhide_Click);
            // 
            // cmnuUpperGrid_SaveAs
            // 
            this.cmnuUpperGrid_SaveAs.DropDownItems.AddRange(new System.Windows.Forms.ToolStripItem[] {
            this.cmnuUpperGrid_SaveAs_Excel,
            this.cmnuUpperGrid_SaveAs_CSV});
            this.cmnuUpperGrid_SaveAs.Name = "cmnuUpperGrid_SaveAs";
            this.cmnuUpperGrid_SaveAs.Size = new System.Drawing.Size(153, 22);
            this.cmnuUpperGrid_SaveAs.Text = "Save  As";
            // 
            // cmnuUpperGrid_SaveAs_Excel
            // 
            this.cmnuUpperGrid_SaveAs_Excel.Name = "cmnuUpperGrid_SaveAs_Excel";
            this.cmnuUpperGrid_SaveAs_Excel.Size = new System.Drawing.Size(122, 26);
            this.cmnuUpperGrid_SaveAs_Excel.Text = "Excel";
            this.cmnuUpperGrid_SaveAs_Excel.Click += new System.EventHandler(this.cmnuUpperGrid_SaveAs_Excel_Click);
            // 
            // cmnuUpperGrid_SaveAs_CSV
            // 
            this.cmnuUpperGrid_SaveAs_CSV.Name = "cmnuUpperGrid_SaveAs_CSV";
            this.cmnuUpperGrid_SaveAs_CSV.Size = new System.Drawing.Size(122, 26);
            this.cmnuUpperGrid_SaveAs_CSV.Text = "CSV";
            this.cmnuUpperGrid_SaveAs_CSV.Click += new System.EventHandler(this.cmnuUpperGrid_SaveAs_CSV_Click_1);
            // 
            // cmnuUpperGrid_VerticalView
            // 
            this.cmnuUpperGrid_VerticalView.Name = "cmnuUpperGrid_VerticalView";
            this.cmnuUpperGrid_VerticalView.Size = new System.Drawing.Size(153, 22);
            this.cmnuUpperGrid_VerticalView.Text = "Vertical View";
            this.cmnuUpperGrid_VerticalView.Visible = false;
            this.cmnuUpperGrid_VerticalView.Click += new System.EventHandler(this.cmnuUpperGrid_VerticalView_Click);
            // 
            // cmnuUpperGrid_AddCol
            // 
            this.cmnuUpperGrid_AddCol.Name = "cmnuUpperGrid_AddCol";
            this.cmnuUpperGrid_AddCol.Size = new System.Drawing.Size(153, 22);
            this.cmnuUpperGrid_AddCol.Text = "Add Column";
            this.cmnuUpperGrid_AddCol.Click += new System.EventHandler(this.cmnuUpperGrid_AddCol_Click);
            // 
            // cmnuUpperGrid_EditCol
            // 
            this.cmnuUpperGrid_EditCol.Name = "cmnuUpperGrid_EditCol";
            this.cmnuUpperGrid_EditCol.Size = new System.Drawing.Size(153, 22);
            this.cmnuUpperGrid_EditCol.Text = "Edit Column";
            this.cmnuUpperGrid_EditCol.Click += new System.EventHandler(this.cmnuUpperGrid_EditCol_Click);
            // 
            // tlpSeparator1
            // 
            this.tlpSeparator1.Name = "tlpSeparator1";
            this.tlpSeparator1.Size = new System.Drawing.Size(150, 6);
            // 
            // SSDynamicReportStatus
            // 
            this.SSDynamicReportStatus.ImageScalingSize = new System.Drawing.Size(20, 20);
            this.SSDynamicReportStatus.Items.AddRange(new System.Windows.Forms.ToolStripItem[] {
            this.tssl_Status,
            this.tssl_RefreshStatus,
            this.tssl_AutoRefresh,
            this.tssl_AutoSave,
            this.tssl_ReportDetails});
            this.SSDynamicReportStatus.Location = new System.Drawing.Point(0, 654);
            this.SSDynamicReportStatus.Name = "SSDynamicReportStatus";
            this.SSDynamicReportStatus.Padding = new System.Windows.Forms.Padding(1, 0, 16, 0);
            this.SSDynamicReportStatus.Size = new System.Drawing.Size(1367, 30);
            this.SSDynamicReportStatus.TabIndex = 99;
            // 
            // tssl_Status
            // 
            this.tssl_Status.BorderSides = System.Windows.Forms.ToolStripStatusLabelBorderSides.All;
            this.tssl_Status.Name = "tssl_Status";
            this.tssl_Status.Size = new System.Drawing.Size(392, 24);
            this.tssl_Status.Spring = true;
            this.tssl_Status.Text = "Report Status";
            this.tssl_Status.TextAlign = System.Drawing.ContentAlignment.MiddleLeft;
            // 
            // tssl_RefreshStatus
            // 
            this.tssl_RefreshStatus.BorderSides = System.Windows.Forms.ToolStripStatusLabelBorderSides.All;
            this.tssl_RefreshStatus.Name = "tssl_RefreshStatus";
            this.tssl_RefreshStatus.Size = new System.Drawing.Size(392, 24);
            this.tssl_RefreshStatus.Spring = true;
            this.tssl_RefreshStatus.Text = "Refresh On:";
            this.tssl_RefreshStatus.TextAlign = System.Drawing.ContentAlignment.MiddleLeft;
            // 
            // tssl_AutoRefresh
            // 
            this.tssl_AutoRefresh.BackColor = System.Drawing.Color.Red;
            this.tssl_AutoRefresh.BorderSides = System.Windows.Forms.ToolStripStatusLabelBorderSides.All;
            this.tssl_AutoRefresh.ForeColor = System.Drawing.Color.White;
            this.tssl_AutoRefresh.Name = "tssl_AutoRefresh";
            this.tssl_AutoRefresh.RightToLeftAutoMirrorImage = true;
            this.tssl_AutoRefresh.Size = new System.Drawing.Size(98, 24);
            this.tssl_AutoRefresh.Text = "Auto Refresh";
            this.tssl_AutoRefresh.TextAlign = System.Drawing.ContentAlignment.MiddleLeft;
            // 
            // tssl_AutoSave
            // 
            this.tssl_AutoSave.BackColor = System.Drawing.Color.Red;
            this.tssl_AutoSave.BorderSides = System.Windows.Forms.ToolStripStatusLabelBorderSides.All;
            this.tssl_AutoSave.ForeColor = System.Drawing.Color.White;
            this.tssl_AutoSave.Name = "tssl_AutoSave";
            this.tssl_AutoSave.RightToLeftAutoMirrorImage = true;
            this.tssl_AutoSave.Size = new System.Drawing.Size(76, 24);
            this.tssl_AutoSave.Text = "AutoSave";
            this.tssl_AutoSave.TextAlign = System.Drawing.ContentAlignment.MiddleLeft;
            // 
            // tssl_ReportDetails
            // 
            this.tssl_ReportDetails.BorderSides = System.Windows.Forms.ToolStripStatusLabelBorderSides.All;
            this.tssl_ReportDetails.Name = "tssl_ReportDetails";
            this.tssl_ReportDetails.Size = new System.Drawing.Size(392, 24);
            this.tssl_ReportDetails.Spring = true;
            this.tssl_ReportDetails.Text = "Report Details:";
            this.tssl_ReportDetails.TextAlign = System.Drawing.ContentAlignment.MiddleLeft;
            // 
            // grdLowerGrid
            // 
            this.grdLowerGrid.Anchor = ((System.Windows.Forms.AnchorStyles)((((System.Windows.Forms.AnchorStyles.Top | System.Windows.Forms.AnchorStyles.Bottom) | System.Windows.Forms.AnchorStyles.Left) | System.Windows.Forms.AnchorStyles.Right)));
            this.grdLowerGrid.EmbeddedNavigator.Appearance.BackColor = System.Drawing.Color.Black;
            this.grdLowerGrid.EmbeddedNavigator.Appearance.Options.UseBackColor = true;
            this.grdLowerGrid.EmbeddedNavigator.Margin = new System.Windows.Forms.Padding(3, 4, 3, 4);
            this.grdLowerGrid.Font = new System.Drawing.Font("Tahoma", 8.25F, System.Drawing.FontStyle.Bold);
            this.grdLowerGrid.Location = new System.Drawing.Point(0, 0);
            this.grdLowerGrid.LookAndFeel.SkinName = "Blue";
            this.grdLowerGrid.MainView = this.gvLowerGrid;
            this.grdLowerGrid.Margin = new System.Windows.Forms.Padding(3, 4, 3, 4);
            this.grdLowerGrid.Name = "grdLowerGrid";
            this.grdLowerGrid.Size = new System.Drawing.Size(1361, 238);
            this.grdLowerGrid.TabIndex = 101;
            this.grdLowerGrid.ViewCollection.AddRange(new DevExpress.XtraGrid.Views.Base.BaseView[] {
            this.gvLowerGrid});
            // 
            // gvLowerGrid
            // 
            this.gvLowerGrid.Appearance.ColumnFilterButton.BackColor = System.Drawing.Color.Black;
            this.gvLowerGrid.Appearance.ColumnFilterButton.BorderColor = System.Drawing.Color.Black;
            this.gvLowerGrid.Appearance.ColumnFilterButton.ForeColor = System.Drawing.Color.FromArgb(0, 221, 221);
            this.gvLowerGrid.Appearance.ColumnFilterButton.Options.UseBackColor = true;
            this.gvLowerGrid.Appearance.ColumnFilterButton.Options.UseBorderColor = true;
            this.gvLowerGrid.Appearance.ColumnFilterButton.Options.UseForeColor = true;
            this.gvLowerGrid.Appearance.ColumnFilterButtonActive.BackColor = System.Drawing.Color.Black;
            this.gvLowerGrid.Appearance.ColumnFilterButtonActive.BorderColor = System.Drawing.Color.Black;
            this.gvLowerGrid.Appearance.ColumnFilterButtonActive.ForeColor = System.Drawing.Color.FromArgb(0, 221, 221);
            this.gvLowerGrid.Appearance.ColumnFilterButtonActive.Options.UseBackColor = true;
            this.gvLowerGrid.Appearance.ColumnFilterButtonActive.Options.UseBorderColor = true;
            this.gvLowerGrid.Appearance.ColumnFilterButtonActive.Options.UseForeColor = true;
            this.gvLowerGrid.Appearance.Empty.BackColor = System.Drawing.Color.Black;
            this.gvLowerGrid.Appearance.Empty.BackColor2 = System.Drawing.Color.Black;
            this.gvLowerGrid.Appearance.Empty.ForeColor = System.Drawing.Color.White;
            this.gvLowerGrid.Appearance.Empty.Options.UseBackColor = true;
            this.gvLowerGrid.Appearance.Empty.Options.UseForeColor = true;
            this.gvLowerGrid.Appearance.EvenRow.BackColor = System.Drawing.Color.Black;
            this.gvLowerGrid.Appearance.EvenRow.BorderColor = System.Drawing.Color.Black;
            this.gvLowerGrid.Appearance.EvenRow.Options.UseBackColor = true;
            this.gvLowerGrid.Appearance.EvenRow.Options.UseBorderColor = true;
            this.gvLowerGrid.Appearance.FilterCloseButton.BackColor = System.Drawing.Color.Black;
            this.gvLowerGrid.Appearance.FilterCloseButton.BorderColor = System.Drawing.Color.Black;
            this.gvLowerGrid.Appearance.FilterCloseButton.ForeColor = System.Drawing.Color.FromArgb(0, 221, 221);
            this.gvLowerGrid.Appearance.FilterCloseButton.Options.UseBackColor = true;
            this.gvLowerGrid.Appearance.FilterCloseButton.Options.UseBorderColor = true;
            this.gvLowerGrid.Appearance.FilterCloseButton.Options.UseForeColor = true;
            this.gvLowerGrid.Appearance.FilterPanel.BackColor = System.Drawing.Color.Black;
            this.gvLowerGrid.Appearance.FilterPanel.BackColor2 = System.Drawing.Color.Black;
            this.gvLowerGrid.Appearance.FilterPanel.BorderColor = System.Drawing.Color.Black;
            this.gvLowerGrid.Appearance.FilterPanel.ForeColor = System.Drawing.Color.FromArgb(0, 221, 221);
            this.gvLowerGrid.Appearance.FilterPanel.Options.UseBackColor = true;
            this.gvLowerGrid.Appearance.FilterPanel.Options.UseBorderColor = true;
            this.gvLowerGrid.Appearance.FilterPanel.Options.UseForeColor = true;
            this.gvLowerGrid.Appearance.FixedLine.BackColor = System.Drawing.Color.Black;
            this.gvLowerGrid.Appearance.FixedLine.BorderColor = System.Drawing.Color.Black;
            this.gvLowerGrid.Appearance.FixedLine.ForeColor = System.Drawing.Color.FromArgb(0, 221, 221);
            this.gvLowerGrid.Appearance.FixedLine.Options.UseBackColor = true;
            this.gvLowerGrid.Appearance.FixedLine.Options.UseBorderColor = true;
            this.gvLowerGrid.Appearance.FixedLine.Options.UseForeColor = true;
            this.gvLowerGrid.Appearance.FocusedCell.BackColor = System.Drawing.Color.Black;
            this.gvLowerGrid.Appearance.FocusedCell.BorderColor = System.Drawing.Color.Black;
            this.gvLowerGrid.Appearance.FocusedCell.ForeColor = System.Drawing.Color.FromArgb(0, 221, 221);
            this.gvLowerGrid.Appearance.FocusedCell.Options.UseBackColor = true;
            this.gvLowerGrid.Appearance.FocusedCell.Options.UseBorderColor = true;
            this.gvLowerGrid.Appearance.FocusedCell.Options.UseForeColor = true;
            this.gvLowerGrid.Appearance.FocusedRow.BackColor = System.Drawing.Color.Black;
            this.gvLowerGrid.Appearance.FocusedRow.BorderColor = System.Drawing.Color.Black;
            this.gvLowerGrid.Appearance.FocusedRow.ForeColor = System.Drawing.Color.FromArgb(0, 221, 221);
            this.gvLowerGrid.Appearance.FocusedRow.Options.UseBackColor = true;
            this.gvLowerGrid.Appearance.FocusedRow.Options.UseBorderColor = true;
            this.gvLowerGrid.Appearance.FocusedRow.Options.UseForeColor = true;
            this.gvLowerGrid.Appearance.FooterPanel.BackColor = System.Drawing.Color.Black;
            this.gvLowerGrid.Appearance.FooterPanel.BorderColor = System.Drawing.Color.Black;
            this.gvLowerGrid.Appearance.FooterPanel.ForeColor = System.Drawing.Color.FromArgb(0, 221, 221);
            this.gvLowerGrid.Appearance.FooterPanel.Options.UseBackColor = true;
            this.gvLowerGrid.Appearance.FooterPanel.Options.UseBorderColor = true;
            this.gvLowerGrid.Appearance.FooterPanel.Options.UseForeColor = true;
            this.gvLowerGrid.Appearance.GroupButton.BackColor = System.Drawing.Color.Black;
            this.gvLowerGrid.Appearance.GroupButton.BorderColor = System.Drawing.Color.Black;
            this.gvLowerGrid.Appearance.GroupButton.ForeColor = System.Drawing.Color.FromArgb(0, 221, 221);
            this.gvLowerGrid.Appearance.GroupButton.Options.UseBackColor = true;
            this.gvLowerGrid.Appearance.GroupButton.Options.UseBorderColor = true;
            this.gvLowerGrid.Appearance.GroupButton.Options.UseForeColor = true;
            this.gvLowerGrid.Appearance.GroupFooter.BackColor = System.Drawing.Color.Black;
            this.gvLowerGrid.Appearance.GroupFooter.BorderColor = System.Drawing.Color.Black;
            this.gvLowerGrid.Appearance.GroupFooter.ForeColor = System.Drawing.Color.FromArgb(0, 221, 221);
            this.gvLowerGrid.Appearance.GroupFooter.Options.UseBackColor = true;
            this.gvLowerGrid.Appearance.GroupFooter.Options.UseBorderColor = true;
            this.gvLowerGrid.Appearance.GroupFooter.Options.UseForeColor = true;
            this.gvLowerGrid.Appearance.GroupPanel.BackColor = System.Drawing.Color.Black;
            this.gvLowerGrid.Appearance.GroupPanel.BackColor2 = System.Drawing.Color.Black;
            this.gvLowerGrid.Appearance.GroupPanel.BorderColor = System.Drawing.Color.Black;
            this.gvLowerGrid.Appearance.GroupPanel.ForeColor = System.Drawing.Color.Black;
            this.gvLowerGrid.Appearance.GroupPanel.Options.UseBackColor = true;
            this.gvLowerGrid.Appearance.GroupPanel.Options.UseBorderColor = true;
            this.gvLowerGrid.Appearance.GroupPanel.Options.UseForeColor = true;
            this.gvLowerGrid.Appearance.GroupRow.BackColor = System.Drawing.Color.Black;
            this.gvLowerGrid.Appearance.GroupRow.BorderColor = System.Drawing.Color.Black;
            this.gvLowerGrid.Appearance.GroupRow.ForeColor = System.Drawing.Color.FromArgb(0, 221, 221);
            this.gvLowerGrid.Appearance.GroupRow.Options.UseBackColor = true;
            this.gvLowerGrid.Appearance.GroupRow.Options.UseBorderColor = true;
            this.gvLowerGrid.Appearance.GroupRow.Options.UseForeColor = true;
            this.gvLowerGrid.Appearance.HeaderPanel.BackColor = System.Drawing.Color.Black;
            this.gvLowerGrid.Appearance.HeaderPanel.BorderColor = System.Drawing.Color.Black;
            this.gvLowerGrid.Appearance.HeaderPanel.Font = new System.Drawing.Font("Tahoma", 8.25F, System.Drawing.FontStyle.Bold);
            this.gvLowerGrid.Appearance.HeaderPanel.ForeColor = System.Drawing.Color.Black;
            this.gvLowerGrid.Appearance.HeaderPanel.Options.UseBackColor = true;
            this.gvLowerGrid.Appearance.HeaderPanel.Options.UseBorderColor = true;
            this.gvLowerGrid.Appearance.HeaderPanel.Options.UseFont = true;
            this.gvLowerGrid.Appearance.HeaderPanel.Options.UseForeColor = true;
            this.gvLowerGrid.Appearance.HideSelectionRow.BackColor = System.Drawing.Color.Black;
            this.gvLowerGrid.Appearance.HideSelectionRow.BorderColor = System.Drawing.Color.Black;
            this.gvLowerGrid.Appearance.HideSelectionRow.ForeColor = System.Drawing.Color.FromArgb(0, 221, 221);
            this.gvLowerGrid.Appearance.HideSelectionRow.Options.UseBackColor = true;
            this.gvLowerGrid.Appearance.HideSelectionRow.Options.UseBorderColor = true;
            this.gvLowerGrid.Appearance.HideSelectionRow.Options.UseForeColor = true;
            this.gvLowerGrid.Appearance.HorzLine.BackColor = System.Drawing.Color.White;
            this.gvLowerGrid.Appearance.HorzLine.BorderColor = System.Drawing.Color.Black;
            this.gvLowerGrid.Appearance.HorzLine.ForeColor = System.Drawing.Color.FromArgb(0, 221, 221);
            this.gvLowerGrid.Appearance.HorzLine.Options.UseBackColor = true;
            this.gvLowerGrid.Appearance.HorzLine.Options.UseBorderColor = true;
            this.gvLowerGrid.Appearance.HorzLine.Options.UseForeColor = true;
            this.gvLowerGrid.Appearance.OddRow.BackColor = System.Drawing.Color.Black;
            this.gvLowerGrid.Appearance.OddRow.BorderColor = System.Drawing.Color.Black;
            this.gvLowerGrid.Appearance.OddRow.Options.UseBackColor = true;
            this.gvLowerGrid.Appearance.OddRow.Options.UseBorderColor = true;
            this.gvLowerGrid.Appearance.Preview.BackColor = System.Drawing.Color.Black;
            this.gvLowerGrid.Appearance.Preview.Font = new System.Drawing.Font("Verdana", 7.5F);
            this.gvLowerGrid.Appearance.Preview.ForeColor = System.Drawing.Color.FromArgb(0, 221, 221);
            this.gvLowerGrid.Appearance.Preview.Options.UseBackColor = true;
            this.gvLowerGrid.Appearance.Preview.Options.UseFont = true;
            this.gvLowerGrid.Appearance.Preview.Options.UseForeColor = true;
            this.gvLowerGrid.Appearance.Row.BackColor = System.Drawing.Color.Black;
            this.gvLowerGrid.Appearance.Row.ForeColor = System.Drawing.Color.FromArgb(0, 221, 221);
            this.gvLowerGrid.Appearance.Row.Options.UseBackColor = true;
            this.gvLowerGrid.Appearance.Row.Options.UseForeColor = true;
            this.gvLowerGrid.Appearance.RowSeparator.BackColor = System.Drawing.Color.Black;
            this.gvLowerGrid.Appearance.RowSeparator.BackColor2 = System.Drawing.Color.Black;
            this.gvLowerGrid.Appearance.RowSeparator.ForeColor = System.Drawing.Color.FromArgb(0, 221, 221);
            this.gvLowerGrid.Appearance.RowSeparator.Options.UseBackColor = true;
            this.gvLowerGrid.Appearance.RowSeparator.Options.UseForeColor = true;
            this.gvLowerGrid.Appearance.SelectedRow.BackColor = System.Drawing.Color.Black;
            this.gvLowerGrid.Appearance.SelectedRow.BorderColor = System.Drawing.Color.Black;
            this.gvLowerGrid.Appearance.SelectedRow.ForeColor = System.Drawing.Color.FromArgb(0, 221, 221);
            this.gvLowerGrid.Appearance.SelectedRow.Options.UseBackColor = true;
            this.gvLowerGrid.Appearance.SelectedRow.Options.UseBorderColor = true;
            this.gvLowerGrid.Appearance.SelectedRow.Options.UseForeColor = true;
            this.gvLowerGrid.Appearance.TopNewRow.BackColor = System.Drawing.Color.White;
            this.gvLowerGrid.Appearance.TopNewRow.Options.UseBackColor = true;
            this.gvLowerGrid.Appearance.VertLine.BackColor = System.Drawing.Color.Black;
            this.gvLowerGrid.Appearance.VertLine.Options.UseBackColor = true;
            this.gvLowerGrid.Appearance.ViewCaption.BackColor = System.Drawing.Color.Black;
            this.gvLowerGrid.Appearance.ViewCaption.BackColor2 = System.Drawing.Color.Black;
            this.gvLowerGrid.Appearance.ViewCaption.Options.UseBackColor = true;
            this.gvLowerGrid.GridControl = this.grdLowerGrid;
            this.gvLowerGrid.GroupFooterShowMode = DevExpress.XtraGrid.Views.Grid.GroupFooterShowMode.VisibleAlways;
            this.gvLowerGrid.HorzScrollVisibility = DevExpress.XtraGrid.Views.Base.ScrollVisibility.Always;
            this.gvLowerGrid.Name = "gvLowerGrid";
            this.gvLowerGrid.OptionsBehavior.Editable = false;
            this.gvLowerGrid.OptionsNavigation.AutoMoveRowFocus = false;
            this.gvLowerGrid.OptionsPrint.UsePrintStyles = true;
            this.gvLowerGrid.OptionsView.ColumnAutoWidth = false;
            this.gvLowerGrid.OptionsView.ShowGroupPanel = false;
            this.gvLowerGrid.VertScrollVisibility = DevExpress.XtraGrid.Views.Base.ScrollVisibility.Always;
            // 
            // grdUpperGrid
            // 
            this.grdUpperGrid.Dock = System.Windows.Forms.DockStyle.Fill;
            this.grdUpperGrid.EmbeddedNavigator.Appearance.BackColor = System.Drawing.Color.Black;
            this.grdUpperGrid.EmbeddedNavigator.Appearance.Options.UseBackColor = true;
            this.grdUpperGrid.EmbeddedNavigator.Margin = new System.Windows.Forms.Padding(3, 4, 3, 4);
            this.grdUpperGrid.Font = new System.Drawing.Font("Tahoma", 8.25F, System.Drawing.FontStyle.Bold);
            this.grdUpperGrid.Location = new System.Drawing.Point(0, 0);
            this.grdUpperGrid.LookAndFeel.SkinName = "Blue";
            this.grdUpperGrid.MainView = this.gvUpperGrid;
            this.grdUpperGrid.Margin = new System.Windows.Forms.Padding(3, 4, 3, 4);
            this.grdUpperGrid.Name = "grdUpperGrid";
            this.grdUpperGrid.Size = new System.Drawing.Size(1361, 342);
            this.grdUpperGrid.TabIndex = 100;
            this.grdUpperGrid.ViewCollection.AddRange(new DevExpress.XtraGrid.Views.Base.BaseView[] {
            this.gvUpperGrid});
            this.grdUpperGrid.Click += new System.EventHandler(this.grdUpperGrid_Click);
            this.grdUpperGrid.DoubleClick += new System.EventHandler(this.grdUpperGrid_DoubleClick);
            // 
            // gvUpperGrid
            // 
            this.gvUpperGrid.Appearance.ColumnFilterButton.BackColor = System.Drawing.Color.Black;
            this.gvUpperGrid.Appearance.ColumnFilterButton.BorderColor = System.Drawing.Color.Black;
            this.gvUpperGrid.Appearance.ColumnFilterButton.ForeColor = System.Drawing.Color.FromArgb(0, 221, 221);
            this.gvUpperGrid.Appearance.ColumnFilterButton.Options.UseBackColor = true;
            this.gvUpperGrid.Appearance.ColumnFilterButton.Options.UseBorderColor = true;
            this.gvUpperGrid.Appearance.ColumnFilterButton.Options.UseForeColor = true;
            this.gvUpperGrid.Appearance.ColumnFilterButtonActive.BackColor = System.Drawing.Color.Black;
            this.gvUpperGrid.Appearance.ColumnFilterButtonActive.BorderColor = System.Drawing.Color.Black;
            this.gvUpperGrid.Appearance.ColumnFilterButtonActive.ForeColor = System.Drawing.Color.FromArgb(0, 221, 221);
            this.gvUpperGrid.Appearance.ColumnFilterButtonActive.Options.UseBackColor = true;
            this.gvUpperGrid.Appearance.ColumnFilterButtonActive.Options.UseBorderColor = true;
            this.gvUpperGrid.Appearance.ColumnFilterButtonActive.Options.UseForeColor = true;
            this.gvUpperGrid.Appearance.Empty.BackColor = System.Drawing.Color.Black;
            this.gvUpperGrid.Appearance.Empty.BackColor2 = System.Drawing.Color.Black;
            this.gvUpperGrid.Appearance.Empty.ForeColor = System.Drawing.Color.White;
            this.gvUpperGrid.Appearance.Empty.Options.UseBackColor = true;
            this.gvUpperGrid.Appearance.Empty.Options.UseForeColor = true;
            this.gvUpperGrid.Appearance.EvenRow.BackColor = System.Drawing.Color.Black;
            this.gvUpperGrid.Appearance.EvenRow.BorderColor = System.Drawing.Color.Black;
            this.gvUpperGrid.Appearance.EvenRow.Options.UseBackColor = true;
            this.gvUpperGrid.Appearance.EvenRow.Options.UseBorderColor = true;
            this.gvUpperGrid.Appearance.FilterCloseButton.BackColor = System.Drawing.Color.Black;
            this.gvUpperGrid.Appearance.FilterCloseButton.BorderColor = System.Drawing.Color.Black;
            this.gvUpperGrid.Appearance.FilterCloseButton.ForeColor = System.Drawing.Color.FromArgb(0, 221, 221);
            this.gvUpperGrid.Appearance.FilterCloseButton.Options.UseBackColor = true;
            this.gvUpperGrid.Appearance.FilterCloseButton.Options.UseBorderColor = true;
            this.gvUpperGrid.Appearance.FilterCloseButton.Options.UseForeColor = true;
            this.gvUpperGrid.Appearance.FilterPanel.BackColor = System.Drawing.Color.Black;
            this.gvUpperGrid.Appearance.FilterPanel.BackColor2 = System.Drawing.Color.Black;
            this.gvUpperGrid.Appearance.FilterPanel.BorderColor = System.Drawing.Color.Black;
            this.gvUpperGrid.Appearance.FilterPanel.ForeColor = System.Drawing.Color.FromArgb(0, 221, 221);
            this.gvUpperGrid.Appearance.FilterPanel.Options.UseBackColor = true;
            this.gvUpperGrid.Appearance.FilterPanel.Options.UseBorderColor = true;
            this.gvUpperGrid.Appearance.FilterPanel.Options.UseForeColor = true;
            this.gvUpperGrid.Appearance.FixedLine.BackColor = System.Drawing.Color.Black;
            this.gvUpperGrid.Appearance.FixedLine.BorderColor = System.Drawing.Color.Black;
            this.gvUpperGrid.Appearance.FixedLine.ForeColor = System.Drawing.Color.FromArgb(0, 221, 221);
            this.gvUpperGrid.Appearance.FixedLine.Options.UseBackColor = true;
            this.gvUpperGrid.Appearance.FixedLine.Options.UseBorderColor = true;
            this.gvUpperGrid.Appearance.FixedLine.Options.UseForeColor = true;
            this.gvUpperGrid.Appearance.FocusedCell.BackColor = System.Drawing.Color.Black;
            this.gvUpperGrid.Appearance.FocusedCell.BorderColor = System.Drawing.Color.Black;
            this.gvUpperGrid.Appearance.FocusedCell.ForeColor = System.Drawing.Color.FromArgb(0, 221, 221);
            this.gvUpperGrid.Appearance.FocusedCell.Options.UseBackColor = true;
            this.gvUpperGrid.Appearance.FocusedCell.Options.UseBorderColor = true;
            this.gvUpperGrid.Appearance.FocusedCell.Options.UseForeColor = true;
            this.gvUpperGrid.Appearance.FocusedRow.BackColor = System.Drawing.Color.Black;
            this.gvUpperGrid.Appearance.FocusedRow.BorderColor = System.Drawing.Color.Black;
            this.gvUpperGrid.Appearance.FocusedRow.ForeColor = System.Drawing.Color.FromArgb(0, 221, 221);
            this.gvUpperGrid.Appearance.FocusedRow.Options.UseBackColor = true;
            this.gvUpperGrid.Appearance.FocusedRow.Options.UseBorderColor = true;
            this.gvUpperGrid.Appearance.FocusedRow.Options.UseForeColor = true;
            this.gvUpperGrid.Appearance.FooterPanel.BackColor = System.Drawing.Color.Black;
            this.gvUpperGrid.Appearance.FooterPanel.BorderColor = System.Drawing.Color.Black;
            this.gvUpperGrid.Appearance.FooterPanel.ForeColor = System.Drawing.Color.FromArgb(0, 221, 221);
            this.gvUpperGrid.Appearance.FooterPanel.Options.UseBackColor = true;
            this.gvUpperGrid.Appearance.FooterPanel.Options.UseBorderColor = true;
            this.gvUpperGrid.Appearance.FooterPanel.Options.UseForeColor = true;
            this.gvUpperGrid.Appearance.GroupButton.BackColor = System.Drawing.Color.Black;
            this.gvUpperGrid.Appearance.GroupButton.BorderColor = System.Drawing.Color.Black;
            this.gvUpperGrid.Appearance.GroupButton.ForeColor = System.Drawing.Color.FromArgb(0, 221, 221);
            this.gvUpperGrid.Appearance.GroupButton.Options.UseBackColor = true;
            this.gvUpperGrid.Appearance.GroupButton.Options.UseBorderColor = true;
            this.gvUpperGrid.Appearance.GroupButton.Options.UseForeColor = true;
            this.gvUpperGrid.Appearance.GroupFooter.BackColor = System.Drawing.Color.Black;
            this.gvUpperGrid.Appearance.GroupFooter.BorderColor = System.Drawing.Color.Black;
            this.gvUpperGrid.Appearance.GroupFooter.ForeColor = System.Drawing.Color.FromArgb(0, 221, 221);
            this.gvUpperGrid.Appearance.GroupFooter.Options.UseBackColor = true;
            this.gvUpperGrid.Appearance.GroupFooter.Options.UseBorderColor = true;
            this.gvUpperGrid.Appearance.GroupFooter.Options.UseForeColor = true;
            this.gvUpperGrid.Appearance.GroupPanel.BackColor = System.Drawing.Color.Black;
            this.gvUpperGrid.Appearance.GroupPanel.BackColor2 = System.Drawing.Color.Black;
            this.gvUpperGrid.Appearance.GroupPanel.BorderColor = System.Drawing.Color.Black;
            this.gvUpperGrid.Appearance.GroupPanel.ForeColor = System.Drawing.Color.Black;
            this.gvUpperGrid.Appearance.GroupPanel.Options.UseBackColor = true;
            this.gvUpperGrid.Appearance.GroupPanel.Options.UseBorderColor = true;
            this.gvUpperGrid.Appearance.GroupPanel.Options.UseForeColor = true;
            this.gvUpperGrid.Appearance.GroupRow.BackColor = System.Drawing.Color.Black;
            this.gvUpperGrid.Appearance.GroupRow.BorderColor = System.Drawing.Color.Black;
            this.gvUpperGrid.Appearance.GroupRow.ForeColor = System.Drawing.Color.FromArgb(0, 221, 221);
            this.gvUpperGrid.Appearance.GroupRow.Options.UseBackColor = true;
            this.gvUpperGrid.Appearance.GroupRow.Options.UseBorderColor = true;
            this.gvUpperGrid.Appearance.GroupRow.Options.UseForeColor = true;
            this.gvUpperGrid.Appearance.HeaderPanel.BackColor = System.Drawing.Color.Black;
            this.gvUpperGrid.Appearance.HeaderPanel.BorderColor = System.Drawing.Color.Black;
            this.gvUpperGrid.Appearance.HeaderPanel.Font = new System.Drawing.Font("Tahoma", 8.25F, System.Drawing.FontStyle.Bold);
            this.gvUpperGrid.Appearance.HeaderPanel.ForeColor = System.Drawing.Color.Black;
            this.gvUpperGrid.Appearance.HeaderPanel.Options.UseBackColor = true;
            this.gvUpperGrid.Appearance.HeaderPanel.Options.UseBorderColor = true;
            this.gvUpperGrid.Appearance.HeaderPanel.Options.UseFont = true;
            this.gvUpperGrid.Appearance.HeaderPanel.Options.UseForeColor = true;
            this.gvUpperGrid.Appearance.HideSelectionRow.BackColor = System.Drawing.Color.Black;
            this.gvUpperGrid.Appearance.HideSelectionRow.BorderColor = System.Drawing.Color.Black;
            this.gvUpperGrid.Appearance.HideSelectionRow.ForeColor = System.Drawing.Color.FromArgb(0, 221, 221);
            this.gvUpperGrid.Appearance.HideSelectionRow.Options.UseBackColor = true;
            this.gvUpperGrid.Appearance.HideSelectionRow.Options.UseBorderColor = true;
            this.gvUpperGrid.Appearance.HideSelectionRow.Options.UseForeColor = true;
            this.gvUpperGrid.Appearance.HorzLine.BackColor = System.Drawing.Color.White;
            this.gvUpperGrid.Appearance.HorzLine.BorderColor = System.Drawing.Color.Black;
            this.gvUpperGrid.Appearance.HorzLine.ForeColor = System.Drawing.Color.FromArgb(0, 221, 221);
            this.gvUpperGrid.Appearance.HorzLine.Options.UseBackColor = true;
            this.gvUpperGrid.Appearance.HorzLine.Options.UseBorderColor = true;
            this.gvUpperGrid.Appearance.HorzLine.Options.UseForeColor = true;
            this.gvUpperGrid.Appearance.OddRow.BackColor = System.Drawing.Color.Black;
            this.gvUpperGrid.Appearance.OddRow.BorderColor = System.Drawing.Color.Black;
            this.gvUpperGrid.Appearance.OddRow.Options.UseBackColor = true;
            this.gvUpperGrid.Appearance.OddRow.Options.UseBorderColor = true;
            this.gvUpperGrid.Appearance.Preview.BackColor = System.Drawing.Color.Black;
            this.gvUpperGrid.Appearance.Preview.Font = new System.Drawing.Font("Verdana", 7.5F);
            this.gvUpperGrid.Appearance.Preview.ForeColor = System.Drawing.Color.FromArgb(0, 221, 221);
            this.gvUpperGrid.Appearance.Preview.Options.UseBackColor = true;
            this.gvUpperGrid.Appearance.Preview.Options.UseFont = true;
            this.gvUpperGrid.Appearance.Preview.Options.UseForeColor = true;
            this.gvUpperGrid.Appearance.Row.BackColor = System.Drawing.Color.Black;
            this.gvUpperGrid.Appearance.Row.ForeColor = System.Drawing.Color.FromArgb(0, 221, 221);
            this.gvUpperGrid.Appearance.Row.Options.UseBackColor = true;
            this.gvUpperGrid.Appearance.Row.Options.UseForeColor = true;
            this.gvUpperGrid.Appearance.RowSeparator.BackColor = System.Drawing.Color.Black;
            this.gvUpperGrid.Appearance.RowSeparator.BackColor2 = System.Drawing.Color.Black;
            this.gvUpperGrid.Appearance.RowSeparator.ForeColor = System.Drawing.Color.FromArgb(0, 221, 221);
            this.gvUpperGrid.Appearance.RowSeparator.Options.UseBackColor = true;
            this.gvUpperGrid.Appearance.RowSeparator.Options.UseForeColor = true;
            this.gvUpperGrid.Appearance.SelectedRow.BackColor = System.Drawing.Color.Black;
            this.gvUpperGrid.Appearance.SelectedRow.BorderColor = System.Drawing.Color.Black;
            this.gvUpperGrid.Appearance.SelectedRow.ForeColor = System.Drawing.Color.FromArgb(0, 221, 221);
            this.gvUpperGrid.Appearance.SelectedRow.Options.UseBackColor = true;
            this.gvUpperGrid.Appearance.SelectedRow.Options.UseBorderColor = true;
            this.gvUpperGrid.Appearance.SelectedRow.Options.UseForeColor = true;
            this.gvUpperGrid.Appearance.TopNewRow.BackColor = System.Drawing.Color.White;
            this.gvUpperGrid.Appearance.TopNewRow.Options.UseBackColor = true;
            this.gvUpperGrid.Appearance.VertLine.BackColor = System.Drawing.Color.Black;
            this.gvUpperGrid.Appearance.VertLine.Options.UseBackColor = true;
            this.gvUpperGrid.Appearance.ViewCaption.BackColor = System.Drawing.Color.Black;
            this.gvUpperGrid.Appearance.ViewCaption.BackColor2 = System.Drawing.Color.Black;
            this.gvUpperGrid.Appearance.ViewCaption.Options.UseBackColor = true;
            this.gvUpperGrid.GridControl = this.grdUpperGrid;
            this.gvUpperGrid.GroupFooterShowMode = DevExpress.XtraGrid.Views.Grid.GroupFooterShowMode.VisibleAlways;
            this.gvUpperGrid.HorzScrollVisibility = DevExpress.XtraGrid.Views.Base.ScrollVisibility.Always;
            this.gvUpperGrid.Name = "gvUpperGrid";
            this.gvUpperGrid.OptionsBehavior.Editable = false;
            this.gvUpperGrid.OptionsNavigation.AutoMoveRowFocus = false;
            this.gvUpperGrid.OptionsPrint.UsePrintStyles = true;
            this.gvUpperGrid.OptionsView.ColumnAutoWidth = false;
            this.gvUpperGrid.OptionsView.ShowGroupPanel = false;
            this.gvUpperGrid.VertScrollVisibility = DevExpress.XtraGrid.Views.Base.ScrollVisibility.Always;
            // 
            // splitContainer1
            // 
            this.splitContainer1.Anchor = ((System.Windows.Forms.AnchorStyles)((((System.Windows.Forms.AnchorStyles.Top | System.Windows.Forms.AnchorStyles.Bottom) | System.Windows.Forms.AnchorStyles.Left) | System.Windows.Forms.AnchorStyles.Right)));
            this.splitContainer1.Location = new System.Drawing.Point(6, 64);
            this.splitContainer1.Margin = new System.Windows.Forms.Padding(3, 4, 3, 4);
            this.splitContainer1.Name = "splitContainer1";
            this.splitContainer1.Orientation = System.Windows.Forms.Orientation.Horizontal;
            // 
            // splitContainer1.Panel1
            // 
            this.splitContainer1.Panel1.Controls.Add(this.grdUpperGrid);
            // 
            // splitContainer1.Panel2
            // 
            this.splitContainer1.Panel2.Controls.Add(this.grdLowerGrid);
            this.splitContainer1.Size = new System.Drawing.Size(1361, 587);
            this.splitContainer1.SplitterDistance = 342;
            this.splitContainer1.SplitterWidth = 5;
            this.splitContainer1.TabIndex = 102;
            // 
            // cmnuLowerGrid
            // 
            this.cmnuLowerGrid.Font = new System.Drawing.Font("Tahoma", 8.25F, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, ((byte)(0)));
            this.cmnuLowerGrid.ImageScalingSize = new System.Drawing.Size(20, 20);
            this.cmnuLowerGrid.Items.AddRange(new System.Windows.Forms.ToolStripItem[] {
            this.cmnuLowerGrid_Refresh,
            this.cmnuLowerGrid_GridSettings,
            this.cmnuLowerGrid_SaveAs,
            this.cmnuLowerGrid_VerticalView,
            this.cmnuLowerGrid_AddCol,
            this.cmnuLowerGrid_EditCol,
            this.toolStripSeparator1});
            this.cmnuLowerGrid.Name = "cmnuClntRealTime";
            this.cmnuLowerGrid.Size = new System.Drawing.Size(154, 142);
            // 
            // cmnuLowerGrid_Refresh
            // 
            this.cmnuLowerGrid_Refresh.Name = "cmnuLowerGrid_Refresh";
            this.cmnuLowerGrid_Refresh.ShortcutKeys = System.Windows.Forms.Keys.F5;
            this.cmnuLowerGrid_Refresh.Size = new System.Drawing.Size(153, 22);
            this.cmnuLowerGrid_Refresh.Text = "Refresh";
            this.cmnuLowerGrid_Refresh.Click += new System.EventHandler(this.cmnulowerGrid_Refresh_Click);
            // 
            // cmnuLowerGrid_GridSettings
            // 
            this.cmnuLowerGrid_GridSettings.DropDownItems.AddRange(new System.Windows.Forms.ToolStripItem[] {
            this.cmnuLowerGrid_GridSettings_Hide,
            this.cmnuLowerGrid_GridSettings_Unhide});
            this.cmnuLowerGrid_GridSettings.Name = "cmnuLowerGrid_GridSettings";
            this.cmnuLowerGrid_GridSettings.Size = new System.Drawing.Size(153, 22);
            this.cmnuLowerGrid_GridSettings.Text = "Grid Settings";
            this.cmnuLowerGrid_GridSettings.Visible = false;
            this.cmnuLowerGrid_GridSettings.Click += new System.EventHandler(this.cmnulowerGrid_GridSettings_Click);
            // 
            // cmnuLowerGrid_GridSettings_Hide
            // 
            this.cmnuLowerGrid_GridSettings_Hide.Name = "cmnuLowerGrid_GridSettings_Hide";
            this.cmnuLowerGrid_GridSettings_Hide.Size = new System.Drawing.Size(189, 26);
            this.cmnuLowerGrid_GridSettings_Hide.Text = "Hide Columns";
            this.cmnuLowerGrid_GridSettings_Hide.Click += new System.EventHandler(this.cmnuLHide_Click);
            // 
            // cmnuLowerGrid_GridSettings_Unhide
            // 
            this.cmnuLowerGrid_GridSettings_Unhide.Name = "cmnuLowerGrid_GridSettings_Unhide";
            this.cmnuLowerGrid_GridSettings_Unhide.Size = new System.Drawing.Size(189, 26);
            this.cmnuLowerGrid_GridSettings_Unhide.Text = "Unhide Columns";
            this.cmnuLowerGrid_GridSettings_Unhide.Click += new System.EventHandler(this.cmnuLUnhide_Click);
            // 
            // cmnuLowerGrid_SaveAs
            // 
            this.cmnuLowerGrid_SaveAs.DropDownItems.AddRange(new System.Windows.Forms.ToolStripItem[] {
            this.cmnuLowerGrid_SaveAs_Excel,
            this.cmnuLowerGrid_SaveAs_CSV});
            this.cmnuLowerGrid_SaveAs.Name = "cmnuLowerGrid_SaveAs";
            this.cmnuLowerGrid_SaveAs.Size = new System.Drawing.Size(153, 22);
            this.cmnuLowerGrid_SaveAs.Text = "Save  As";
            // 
            // cmnuLowerGrid_SaveAs_Excel
            // 
            this.cmnuLowerGrid_SaveAs_Excel.Name = "cmnuLowerGrid_SaveAs_Excel";
            this.cmnuLowerGrid_SaveAs_Excel.Size = new System.Drawing.Size(122, 26);
            this.cmnuLowerGrid_SaveAs_Excel.Text = "Excel";
            this.cmnuLowerGrid_SaveAs_Excel.Click += new System.EventHandler(this.cmnuLowerGrid_SaveAs_Excel_Click);
            // 
            // cmnuLowerGrid_SaveAs_CSV
            // 
            this.cmnuLowerGrid_SaveAs_CSV.Name = "cmnuLowerGrid_SaveAs_CSV";
            this.cmnuLowerGrid_SaveAs_CSV.Size = new System.Drawing.Size(122, 26);
            this.cmnuLowerGrid_SaveAs_CSV.Text = "CSV";
            this.cmnuLowerGrid_SaveAs_CSV.Click += new System.EventHandler(this.cmnuLowerGrid_SaveAs_CSV_Click);
            // 
            // cmnuLowerGrid_VerticalView
            // 
            this.cmnuLowerGrid_VerticalView.Name = "cmnuLowerGrid_VerticalView";
            this.cmnuLowerGrid_VerticalView.Size = new System.Drawing.Size(153, 22);
            this.cmnuLowerGrid_VerticalView.Text = "Vertical View";
            this.cmnuLowerGrid_VerticalView.Visible = false;
            this.cmnuLowerGrid_VerticalView.Click += new System.EventHandler(this.cmnulowerGrid_VerticalView_Click);
            // 
            // cmnuLowerGrid_AddCol
            // 
            this.cmnuLowerGrid_AddCol.Name = "cmnuLowerGrid_AddCol";
            this.cmnuLowerGrid_AddCol.Size = new System.Drawing.Size(153, 22);
            this.cmnuLowerGrid_AddCol.Text = "Add Column";
            this.cmnuLowerGrid_AddCol.Click += new System.EventHandler(this.cmnuLowerGrid_AddCol_Click);
            // 
            // cmnuLowerGrid_EditCol
            // 
            this.cmnuLowerGrid_EditCol.Name = "cmnuLowerGrid_EditCol";
            this.cmnuLowerGrid_EditCol.Size = new System.Drawing.Size(153, 22);
            this.cmnuLowerGrid_EditCol.Text = "Edit Column";
            this.cmnuLowerGrid_EditCol.Click += new System.EventHandler(this.cmnulowerGrid_EditCol_Click);
            // 
            // toolStripSeparator1
            // 
            this.toolStripSeparator1.Name = "toolStripSeparator1";
            this.toolStripSeparator1.Size = new System.Drawing.Size(150, 6);
            // 
            // frmDualDynamincReport
            // 
            this.AutoScaleDimensions = new System.Drawing.SizeF(7F, 16F);
            this.AutoScaleMode = System.Windows.Forms.AutoScaleMode.Font;
            this.ClientSize = new System.Drawing.Size(1367, 684);
            this.Controls.Add(this.splitContainer1);
            this.Controls.Add(this.SSDynamicReportStatus);
            this.Controls.Add(this.pnlFilter);
            this.Margin = new System.Windows.Forms.Padding(3, 4, 3, 4);
            this.Name = "frmDualDynamincReport";
            this.Text = "Master";
            this.WindowState = System.Windows.Forms.FormWindowState.Maximized;
            this.FormClosing += new System.Windows.Forms.FormClosingEventHandler(this.frmDualDynamincReport_FormClosing);
            this.Load += new System.EventHandler(this.frmDualDynamincReport_Load);
            this.pnlFilter.ResumeLayout(false);
            this.cmnuUpperGrid.ResumeLayout(false);
            this.SSDynamicReportStatus.ResumeLayout(false);
            this.SSDynamicReportStatus.PerformLayout();
            ((System.ComponentModel.ISupportInitialize)(this.grdLowerGrid)).EndInit();
            ((System.ComponentModel.ISupportInitialize)(this.gvLowerGrid)).EndInit();
            ((System.ComponentModel.ISupportInitialize)(this.grdUpperGrid)).EndInit();
            ((System.ComponentModel.ISupportInitialize)(this.gvUpperGrid)).EndInit();
            this.splitContainer1.Panel1.ResumeLayout(false);
            this.splitContainer1.Panel2.ResumeLayout(false);
            ((System.ComponentModel.ISupportInitialize)(this.splitContainer1)).EndInit();
            this.splitContainer1.ResumeLayout(false);
            this.cmnuLowerGrid.ResumeLayout(false);
            this.ResumeLayout(false);
            this.PerformLayout();

        }

        #endregion

        internal DevExpress.XtraEditors.SimpleButton btnRefresh;
        private System.Windows.Forms.Panel pnlFilter;
        internal System.Windows.Forms.ContextMenuStrip cmnuUpperGrid;
        internal System.Windows.Forms.ToolStripMenuItem cmnuUpperGrid_Refresh;
        internal System.Windows.Forms.ToolStripMenuItem cmnuUpperGrid_GridSettings;
        internal System.Windows.Forms.ToolStripMenuItem cmnuUpperGrid_GridSettings_Hide;
        internal System.Windows.Forms.ToolStripMenuItem cmnuUpperGrid_GridSettings_Unhide;
        internal System.Windows.Forms.ToolStripMenuItem cmnuUpperGrid_SaveAs;
        internal System.Windows.Forms.ToolStripMenuItem cmnuUpperGrid_SaveAs_Excel;
        internal System.Windows.Forms.ToolStripMenuItem cmnuUpperGrid_SaveAs_CSV;
        internal System.Windows.Forms.ToolStripMenuItem cmnuUpperGrid_VerticalView;
        internal System.Windows.Forms.ToolStripMenuItem cmnuUpperGrid_AddCol;
        internal System.Windows.Forms.ToolStripSeparator tlpSeparator1;
        private System.Windows.Forms.ToolStripMenuItem cmnuUpperGrid_EditCol;
        private System.Windows.Forms.StatusStrip SSDynamicReportStatus;
        private System.Windows.Forms.ToolStripStatusLabel tssl_Status;
        internal DevExpress.XtraEditors.SimpleButton btnSettings;
        private System.Windows.Forms.Panel pnlFilter1;
        private System.Windows.Forms.ToolStripStatusLabel tssl_RefreshStatus;
        private System.Windows.Forms.ToolStripStatusLabel tssl_AutoRefresh;
        private System.Windows.Forms.ToolStripStatusLabel tssl_ReportDetails;
        private System.Windows.Forms.ToolStripStatusLabel tssl_AutoSave;
        internal DevExpress.XtraGrid.GridControl grdLowerGrid;
        internal DevExpress.XtraGrid.Views.Grid.GridView gvLowerGrid;
        internal DevExpress.XtraGrid.GridControl grdUpperGrid;
        internal DevExpress.XtraGrid.Views.Grid.GridView gvUpperGrid;
        private System.Windows.Forms.SplitContainer splitContainer1;
        internal System.Windows.Forms.ContextMenuStrip cmnuLowerGrid;
        internal System.Windows.Forms.ToolStripMenuItem cmnuLowerGrid_Refresh;
        internal System.Windows.Forms.ToolStripMenuItem cmnuLowerGrid_GridSettings;
        internal System.Windows.Forms.ToolStripMenuItem cmnuLowerGrid_GridSettings_Hide;
        internal System.Windows.Forms.ToolStripMenuItem cmnuLowerGrid_GridSettings_Unhide;
        internal System.Windows.Forms.ToolStripMenuItem cmnuLowerGrid_SaveAs;
        internal System.Windows.Forms.ToolStripMenuItem cmnuLowerGrid_SaveAs_Excel;
        internal System.Windows.Forms.ToolStripMenuItem cmnuLowerGrid_SaveAs_CSV;
        internal System.Windows.Forms.ToolStripMenuItem cmnuLowerGrid_VerticalView;
        internal System.Windows.Forms.ToolStripMenuItem cmnuLowerGrid_AddCol;
        private System.Windows.Forms.ToolStripMenuItem cmnuLowerGrid_EditCol;
        internal System.Windows.Forms.ToolStripSeparator toolStripSeparator1;
        internal DevExpress.XtraEditors.SimpleButton btnExport;
    }
}
