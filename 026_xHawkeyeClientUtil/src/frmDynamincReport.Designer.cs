namespace xHawkeyeClientUtil
{
    partial class frmDynamincReport
    {
        /// <summary>
        /// Required designer variable.
        /// </summary>
        private System.ComponentModel.IContainer components = null;

        /// <summary>
        /// Clean up any resources being used.
        /// </summary>
        /// <param name="disposing">true if managed resources should be disposed; otherwise, false.</param>
        protected override void Dispose(bool disposing)
        {
            if (disposing && (components != null))
            {
                components.Dispose();
            }
            base.Dispose(disposing);
        }

        #region Windows Form Designer generated code

        /// <summary>
        /// Required method for Designer support - do not modify
        /// the contents of this method with the code editor.
        /// </summary>
        private void InitializeComponent()
        {
            this.components = new System.ComponentModel.Container();
            this.btnRefresh = new DevExpress.XtraEditors.SimpleButton();
            this.pnlFilter = new System.Windows.Forms.Panel();
            this.btnExport2XLS = new DevExpress.XtraEditors.SimpleButton();
            this.btnPause = new DevExpress.XtraEditors.SimpleButton();
            this.pnlFilter1 = new System.Windows.Forms.Panel();
            this.btnSettings = new DevExpress.XtraEditors.SimpleButton();
            this.cmnuDevXReport = new System.Windows.Forms.ContextMenuStrip(this.components);
            this.cmnuRefresh = new System.Windows.Forms.ToolStripMenuItem();
            this.cmnuLGridSettings = new System.Windows.Forms.ToolStripMenuItem();
            this.cmnuLHide = new System.Windows.Forms.ToolStripMenuItem();
            this.cmnuLUnhide = new System.Windows.Forms.ToolStripMenuItem();
            this.cmnuSaveAs = new System.Windows.Forms.ToolStripMenuItem();
            this.mnuSaveExcel = new System.Windows.Forms.ToolStripMenuItem();
            this.mnuSaveCSV = new System.Windows.Forms.ToolStripMenuItem();
            this.mnuSaveTxt = new System.Windows.Forms.ToolStripMenuItem();
            this.cmnuVerticalView = new System.Windows.Forms.ToolStripMenuItem();
            this.cmnuAddCol = new System.Windows.Forms.ToolStripMenuItem();
            this.cmnuEditCol = new System.Windows.Forms.ToolStripMenuItem();
            this.tlpSeparator1 = new System.Windows.Forms.ToolStripSeparator();
            this.SSDynamicReportStatus = new System.Windows.Forms.StatusStrip();
            this.tssl_Status = new System.Windows.Forms.ToolStripStatusLabel();
            this.tssl_RefreshStatus = new System.Windows.Forms.ToolStripStatusLabel();
            this.tssl_AutoRefresh = new System.Windows.Forms.ToolStripStatusLabel();
            this.tssl_AutoSave = new System.Windows.Forms.ToolStripStatusLabel();
            this.tssl_ReportDetails = new System.Windows.Forms.ToolStripStatusLabel();
            this.grdJobs = new DevExpress.XtraGrid.GridControl();
            this.gvJobs = new DevExpress.XtraGrid.Views.Grid.GridView();
            this.pnlFilter.SuspendLayout();
            this.cmnuDevXReport.SuspendLayout();
            this.SSDynamicReportStatus.SuspendLayout();
            ((System.ComponentModel.ISupportInitialize)(this.grdJobs)).BeginInit();
            ((System.ComponentModel.ISupportInitialize)(this.gvJobs)).BeginInit();
            this.SuspendLayout();
            // 
            // btnRefresh
            // 
            this.btnRefresh.Anchor = ((System.Windows.Forms.AnchorStyles)((System.Windows.Forms.AnchorStyles.Top | System.Windows.Forms.AnchorStyles.Right)));
            this.btnRefresh.Appearance.Font = new System.Drawing.Font("Tahoma", 8.25F, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, ((byte)(0)));
            this.btnRefresh.Appearance.Options.UseFont = true;
            this.btnRefresh.Location = new System.Drawing.Point(1262, 15);
            this.btnRefresh.Margin = new System.Windows.Forms.Padding(3, 4, 3, 4);
            this.btnRefresh.Name = "btnRefresh";
            this.btnRefresh.Size = new System.Drawing.Size(68, 28);
            this.btnRefresh.TabIndex = 42;
            this.btnRefresh.Text = "Refresh";
            this.btnRefresh.Click += new System.EventHandler(this.btnRefresh_Click);
            // 
            // pnlFilter
            // 
            this.pnlFilter.Anchor = ((System.Windows.Forms.AnchorStyles)(((System.Windows.Forms.AnchorStyles.Top | System.Windows.Forms.AnchorStyles.Left) 
            | System.Windows.Forms.AnchorStyles.Right)));
            this.pnlFilter.BorderStyle = System.Windows.Forms.BorderStyle.FixedSingle;
            this.pnlFilter.Controls.Add(this.btnExport2XLS);
            this.pnlFilter.Controls.Add(this.btnPause);
            this.pnlFilter.Controls.Add(this.pnlFilter1);
            this.pnlFilter.Controls.Add(this.btnSettings);
            this.pnlFilter.Controls.Add(this.btnRefresh);
            this.pnlFilter.Location = new System.Drawing.Point(5, 2);
            this.pnlFilter.Margin = new System.Windows.Forms.Padding(3, 4, 3, 4);
            this.pnlFilter.Name = "pnlFilter";
            this.pnlFilter.Size = new System.Drawing.Size(1363, 60);
            this.pnlFilter.TabIndex = 46;
            // 
            // btnExport2XLS
            // 
            this.btnExport2XLS.Anchor = ((System.Windows.Forms.AnchorStyles)((System.Windows.Forms.AnchorStyles.Top | System.Windows.Forms.AnchorStyles.Right)));
            this.btnExport2XLS.Appearance.Font = new System.Drawing.Font("Tahoma", 8.25F, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, ((byte)(0)));
            this.btnExport2XLS.Appearance.Options.UseFont = true;
            this.btnExport2XLS.Location = new System.Drawing.Point(1106, 15);
            this.btnExport2XLS.Margin = new System.Windows.Forms.Padding(3, 4, 3, 4);
            this.btnExport2XLS.Name = "btnExport2XLS";
            this.btnExport2XLS.Size = new System.Drawing.Size(97, 28);
            this.btnExport2XLS.TabIndex = 79;
            this.btnExport2XLS.Text = "Export 2 XLS";
            this.btnExport2XLS.Click += new System.EventHandler(this.btnExport2XLS_Click);
            // 
            // btnPause
            // 
            this.btnPause.Anchor = ((System.Windows.Forms.AnchorStyles)((System.Windows.Forms.AnchorStyles.Top | System.Windows.Forms.AnchorStyles.Right)));
            this.btnPause.Appearance.Font = new System.Drawing.Font("Tahoma", 8.25F, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, ((byte)(0)));
            this.btnPause.Appearance.Options.UseFont = true;
            this.btnPause.Location = new System.Drawing.Point(1206, 15);
            this.btnPause.Margin = new System.Windows.Forms.Padding(3, 4, 3, 4);
            this.btnPause.Name = "btnPause";
            this.btnPause.Size = new System.Drawing.Size(54, 28);
            this.btnPause.TabIndex = 78;
            this.btnPause.Text = "Pause";
            this.btnPause.Click += new System.EventHandler(this.btnPause_Click);
            // 
            // pnlFilter1
            // 
            this.pnlFilter1.Anchor = ((System.Windows.Forms.AnchorStyles)((((System.Windows.Forms.AnchorStyles.Top | System.Windows.Forms.AnchorStyles.Bottom) 
            | System.Windows.Forms.AnchorStyles.Left) 
            | System.Windows.Forms.AnchorStyles.Right)));
            this.pnlFilter1.BorderStyle = System.Windows.Forms.BorderStyle.FixedSingle;
            this.pnlFilter1.Location = new System.Drawing.Point(5, 5);
            this.pnlFilter1.Margin = new System.Windows.Forms.Padding(3, 4, 3, 4);
            this.pnlFilter1.Name = "pnlFilter1";
            this.pnlFilter1.Size = new System.Drawing.Size(1092, 47);
            this.pnlFilter1.TabIndex = 77;
            // 
            // btnSettings
            // 
            this.btnSettings.Anchor = ((System.Windows.Forms.AnchorStyles)((System.Windows.Forms.AnchorStyles.Top | System.Windows.Forms.AnchorStyles.Right)));
            this.btnSettings.Appearance.Font = new System.Drawing.Font("Tahoma", 8.25F, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, ((byte)(0)));
            this.btnSettings.Appearance.Options.UseFont = true;
            this.btnSettings.Location = new System.Drawing.Point(1333, 15);
            this.btnSettings.Margin = new System.Windows.Forms.Padding(3, 4, 3, 4);
            this.btnSettings.Name = "btnSettings";
            this.btnSettings.Size = new System.Drawing.Size(21, 28);
            this.btnSettings.TabIndex = 76;
            this.btnSettings.Text = "...";
            this.btnSettings.Click += new System.EventHandler(this.btnSettings_Click);
            // 
            // cmnuDevXReport
            // 
            this.cmnuDevXReport.Font = new System.Drawing.Font("Tahoma", 8.25F, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, ((byte)(0)));
            this.cmnuDevXReport.ImageScalingSize = new System.Drawing.Size(20, 20);
            this.cmnuDevXReport.Items.AddRange(new System.Windows.Forms.ToolStripItem[] {
            this.cmnuRefresh,
            this.cmnuLGridSettings,
            this.cmnuSaveAs,
            this.cmnuVerticalView,
            this.cmnuAddCol,
            this.cmnuEditCol,
            this.tlpSeparator1});
            this.cmnuDevXReport.Name = "cmnuClntRealTime";
            this.cmnuDevXReport.Size = new System.Drawing.Size(154, 142);
            // 
            // cmnuRefresh
            // 
            this.cmnuRefresh.Name = "cmnuRefresh";
            this.cmnuRefresh.ShortcutKeys = System.Windows.Forms.Keys.F5;
            this.cmnuRefresh.Size = new System.Drawing.Size(153, 22);
            this.cmnuRefresh.Text = "Refresh";
            this.cmnuRefresh.Click += new System.EventHandler(this.cmnuRefresh_Click);
            // 
            // cmnuLGridSettings
            // 
            this.cmnuLGridSettings.DropDownItems.AddRange(new System.Windows.Forms.ToolStripItem[] {
            this.cmnuLHide,
            this.cmnuLUnhide});
            this.cmnuLGridSettings.Name = "cmnuLGridSettings";
            this.cmnuLGridSettings.Size = new System.Drawing.Size(153, 22);
            this.cmnuLGridSettings.Text = "Grid Settings";
            this.cmnuLGridSettings.Visible = false;
            this.cmnuLGridSettings.Click += new System.EventHandler(this.cmnuLGridSettings_Click);
            // 
            // cmnuLHide
            // 
            this.cmnuLHide.Name = "cmnuLHide";
            this.cmnuLHide.Size = new System.Drawing.Size(189, 26);
            this.cmnuLHide.Text = "Hide Columns";
            this.cmnuLHide.Click += new System.EventHandler(this.cmnuLHide_Click);
            // 
            // cmnuLUnhide
            // 
            this.cmnuLUnhide.Name = "cmnuLUnhide";
            this.cmnuLUnhide.Size = new System.Drawing.Size(189, 26);
            this.cmnuLUnhide.Text = "Unhide Columns";
            this.cmnuLUnhide.Click += new System.EventHandler(this.cmnuLUnhide_Click);
            // 
            // cmnuSaveAs
            // 
            this.cmnuSaveAs.DropDownItems.AddRange(new System.Windows.Forms.ToolStripItem[] {
            this.mnuSaveExcel,
            this.mnuSaveCSV,
            this.mnuSaveTxt});
            this.cmnuSaveAs.Name = "cmnuSaveAs";
            this.cmnuSaveAs.Size = new System.Drawing.Size(153, 22);
            this.cmnuSaveAs.Text = "Save  As";
            // 
            // mnuSaveExcel
            // 
            this.mnuSaveExcel.Name = "mnuSaveExcel";
            this.mnuSaveExcel.Size = new System.Drawing.Size(122, 26);
            this.mnuSaveExcel.Text = "Excel";
            this.mnuSaveExcel.Click += new System.EventHandler(this.mnuSaveExcel_Click);
            // 
            // mnuSaveCSV
            // 
            this.mnuSaveCSV.Name = "mnuSaveCSV";
            this.mnuSaveCSV.Size = new System.Drawing.Size(122, 26);
            this.mnuSaveCSV.Text = "CSV";
            this.mnuSaveCSV.Click += new System.EventHandler(this.mnuSaveCSV_Click);
            // 
            // mnuSaveTxt
            // 
            this.mnuSaveTxt.Name = "mnuSaveTxt";
            this.mnuSaveTxt.Size = new System.Drawing.Size(122, 26);
            this.mnuSaveTxt.Text = "Txt";
            this.mnuSaveTxt.Click += new System.EventHandler(this.mnuSaveTxt_Click);
            // 
            // cmnuVerticalView
            // 
            this.cmnuVerticalView.Name = "cmnuVerticalView";
            this.cmnuVerticalView.Size = new System.Drawing.Size(153, 22);
            this.cmnuVerticalView.Text = "Vertical View";
            this.cmnuVerticalView.Visible = false;
            this.cmnuVerticalView.Click += new System.EventHandler(this.cmnuVerticalView_Click);
            // 
            // cmnuAddCol
            // 
            this.cmnuAddCol.Name = "cmnuAddCol";
            this.cmnuAddCol.Size = new System.Drawing.Size(153, 22);
            this.cmnuAddCol.Text = "Add Column";
            this.cmnuAddCol.Click += new System.EventHandler(this.cmnuAddCol_Click);
            // 
            // cmnuEditCol
            // 
            this.cmnuEditCol.Name = "cmnuEditCol";
            this.cmnuEditCol.Size = new System.Drawing.Size(153, 22);
            this.cmnuEditCol.Text = "Edit Column";
            this.cmnuEditCol.Click += new System.EventHandler(this.cmnuEditCol_Click);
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
            this.tssl_Status.BorderSides = ((System.Windows.Forms.ToolStripStatusLabelBorderSides)((((System.Windows.Forms.ToolStripStatusLabelBorderSides.Left | System.Windows.Forms.ToolStripStatusLabelBorderSides.Top)
                        | System.Windows.Forms.ToolStripStatusLabelBorderSides.Right)
                        | System.Windows.Forms.ToolStripStatusLabelBorderSides.Bottom)));
            this.tssl_Status.Name = "tssl_Status";
            this.tssl_Status.Size = new System.Drawing.Size(392, 24);
            this.tssl_Status.Spring = true;
            this.tssl_Status.Text = "Report Status";
            this.tssl_Status.TextAlign = System.Drawing.ContentAlignment.MiddleLeft;
            // 
            // tssl_RefreshStatus
            // 
            this.tssl_RefreshStatus.BorderSides = ((System.Windows.Forms.ToolStripStatusLabelBorderSides)((((System.Windows.Forms.ToolStripStatusLabelBorderSides.Left | System.Windows.Forms.ToolStripStatusLabelBorderSides.Top)
                        | System.Windows.Forms.ToolStripStatusLabelBorderSides.Right)
                        | System.Windows.Forms.ToolStripStatusLabelBorderSides.Bottom)));
            this.tssl_RefreshStatus.Name = "tssl_RefreshStatus";
            this.tssl_RefreshStatus.Size = new System.Drawing.Size(392, 24);
            this.tssl_RefreshStatus.Spring = true;
            this.tssl_RefreshStatus.Text = "Refresh On:";
            this.tssl_RefreshStatus.TextAlign = System.Drawing.ContentAlignment.MiddleLeft;
            // 
            // tssl_AutoRefresh
            // 
            this.tssl_AutoRefresh.BackColor = System.Drawing.Color.Red;
            this.tssl_AutoRefresh.BorderSides = ((System.Windows.Forms.ToolStripStatusLabelBorderSides)((((System.Windows.Forms.ToolStripStatusLabelBorderSides.Left | System.Windows.Forms.ToolStripStatusLabelBorderSides.Top)
                        | System.Windows.Forms.ToolStripStatusLabelBorderSides.Right)
                        | System.Windows.Forms.ToolStripStatusLabelBorderSides.Bottom)));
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
            this.tssl_AutoSave.BorderSides = ((System.Windows.Forms.ToolStripStatusLabelBorderSides)((((System.Windows.Forms.ToolStripStatusLabelBorderSides.Left | System.Windows.Forms.ToolStripStatusLabelBorderSides.Top)
                        | System.Windows.Forms.ToolStripStatusLabelBorderSides.Right)
                        | System.Windows.Forms.ToolStripStatusLabelBorderSides.Bottom)));
            this.tssl_AutoSave.ForeColor = System.Drawing.Color.White;
            this.tssl_AutoSave.Name = "tssl_AutoSave";
            this.tssl_AutoSave.RightToLeftAutoMirrorImage = true;
            this.tssl_AutoSave.Size = new System.Drawing.Size(76, 24);
            this.tssl_AutoSave.Text = "AutoSave";
            this.tssl_AutoSave.TextAlign = System.Drawing.ContentAlignment.MiddleLeft;
            // 
            // tssl_ReportDetails
            // 
            this.tssl_ReportDetails.BorderSides = ((System.Windows.Forms.ToolStripStatusLabelBorderSides)((((System.Windows.Forms.ToolStripStatusLabelBorderSides.Left | System.Windows.Forms.ToolStripStatusLabelBorderSides.Top)
                        | System.Windows.Forms.ToolStripStatusLabelBorderSides.Right)
                        | System.Windows.Forms.ToolStripStatusLabelBorderSides.Bottom)));
            this.tssl_ReportDetails.Name = "tssl_ReportDetails";
            this.tssl_ReportDetails.Size = new System.Drawing.Size(392, 24);
            this.tssl_ReportDetails.Spring = true;
            this.tssl_ReportDetails.Text = "Report Details:";
            this.tssl_ReportDetails.TextAlign = System.Drawing.ContentAlignment.MiddleLeft;
            // 
            // grdJobs
            // 
            this.grdJobs.Anchor = ((System.Windows.Forms.AnchorStyles)((((System.Windows.Forms.AnchorStyles.Top | System.Windows.Forms.AnchorStyles.Bottom) 
            | System.Windows.Forms.AnchorStyles.Left) 
            | System.Windows.Forms.AnchorStyles.Right)));
            this.grdJobs.Location = new System.Drawing.Point(3, 69);
            this.grdJobs.LookAndFeel.SkinName = "DevExpress Dark Style";
            this.grdJobs.LookAndFeel.UseDefaultLookAndFeel = false;
            this.grdJobs.MainView = this.gvJobs;
            this.grdJobs.Name = "grdJobs";
            this.grdJobs.Size = new System.Drawing.Size(1358, 582);
            this.grdJobs.TabIndex = 100;
            this.grdJobs.ViewCollection.AddRange(new DevExpress.XtraGrid.Views.Base.BaseView[] {
            this.gvJobs});
            // 
            // gvJobs
            // 
            this.gvJobs.GridControl = this.grdJobs;
            this.gvJobs.Name = "gvJobs";
            this.gvJobs.OptionsView.ColumnAutoWidth = false;
            // 
            // frmDynamincReport
            // 
            this.AutoScaleDimensions = new System.Drawing.SizeF(7F, 16F);
            this.AutoScaleMode = System.Windows.Forms.AutoScaleMode.Font;
            this.ClientSize = new System.Drawing.Size(1367, 684);
            this.Controls.Add(this.grdJobs);
            this.Controls.Add(this.SSDynamicReportStatus);
            this.Controls.Add(this.pnlFilter);
            this.Margin = new System.Windows.Forms.Padding(3, 4, 3, 4);
            this.Name = "frmDynamincReport";
            this.Text = "Master";
            this.WindowState = System.Windows.Forms.FormWindowState.Maximized;
            this.FormClosing += new System.Windows.Forms.FormClosingEventHandler(this.frmDynamincReport_FormClosing);
            this.Load += new System.EventHandler(this.frmDynamincReport_Load);
            this.pnlFilter.ResumeLayout(false);
            this.cmnuDevXReport.ResumeLayout(false);
            this.SSDynamicReportStatus.ResumeLayout(false);
            this.SSDynamicReportStatus.PerformLayout();
            ((System.ComponentModel.ISupportInitialize)(this.grdJobs)).EndInit();
            ((System.ComponentModel.ISupportInitialize)(this.gvJobs)).EndInit();
            this.ResumeLayout(false);
            this.PerformLayout();

        }

        #endregion

        internal DevExpress.XtraEditors.SimpleButton btnRefresh;
        private System.Windows.Forms.Panel pnlFilter;
        internal System.Windows.Forms.ContextMenuStrip cmnuDevXReport;
        internal System.Windows.Forms.ToolStripMenuItem cmnuRefresh;
        internal System.Windows.Forms.ToolStripMenuItem cmnuLGridSettings;
        internal System.Windows.Forms.ToolStripMenuItem cmnuLHide;
        internal System.Windows.Forms.ToolStripMenuItem cmnuLUnhide;
        internal System.Windows.Forms.ToolStripMenuItem cmnuSaveAs;
        internal System.Windows.Forms.ToolStripMenuItem mnuSaveExcel;
        internal System.Windows.Forms.ToolStripMenuItem mnuSaveCSV;
        internal System.Windows.Forms.ToolStripMenuItem mnuSaveTxt;
        internal System.Windows.Forms.ToolStripMenuItem cmnuVerticalView;
        internal System.Windows.Forms.ToolStripMenuItem cmnuAddCol;
        internal System.Windows.Forms.ToolStripSeparator tlpSeparator1;
        private System.Windows.Forms.ToolStripMenuItem cmnuEditCol;
        private System.Windows.Forms.StatusStrip SSDynamicReportStatus;
        private System.Windows.Forms.ToolStripStatusLabel tssl_Status;
        internal DevExpress.XtraEditors.SimpleButton btnSettings;
        private System.Windows.Forms.Panel pnlFilter1;
        private System.Windows.Forms.ToolStripStatusLabel tssl_RefreshStatus;
        private System.Windows.Forms.ToolStripStatusLabel tssl_AutoRefresh;
        private System.Windows.Forms.ToolStripStatusLabel tssl_ReportDetails;
        private System.Windows.Forms.ToolStripStatusLabel tssl_AutoSave;
        internal DevExpress.XtraEditors.SimpleButton btnPause;
        internal DevExpress.XtraEditors.SimpleButton btnExport2XLS;
        internal DevExpress.XtraGrid.GridControl grdJobs;
        internal DevExpress.XtraGrid.Views.Grid.GridView gvJobs;
    }
}
