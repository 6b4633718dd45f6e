namespace xHawkeyeClientUtil
{
	partial class frmMaster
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
			this.pnlTender = new System.Windows.Forms.Panel();
			this.cmbTenderStatus = new DevExpress.XtraEditors.ComboBoxEdit();
			this.lblTenderStatus = new DevExpress.XtraEditors.LabelControl();
			this.cmbTenderSeg = new DevExpress.XtraEditors.ComboBoxEdit();
			this.lblTenderSeg = new System.Windows.Forms.Label();
			this.cmbTenderType = new System.Windows.Forms.ComboBox();
			this.xtbTenderNoOfDays = new xtb.xtb(this.components);
			this.lblTenderNoOfDays = new System.Windows.Forms.Label();
			this.xtbTenderMgnRatePerc = new xtb.xtb(this.components);
			this.lblTenderMarginRate = new System.Windows.Forms.Label();
			this.lblTenderType = new System.Windows.Forms.Label();
			this.xtbTenderSymbol = new xtb.xtb(this.components);
			this.lblTenderSymbol = new System.Windows.Forms.Label();
			this.btnClose = new System.Windows.Forms.Button();
			this.btnSave = new System.Windows.Forms.Button();
			this.btnBrowse = new System.Windows.Forms.Button();
			this.pnlMember = new System.Windows.Forms.Panel();
			this.cmbExchMemberStatus = new DevExpress.XtraEditors.ComboBoxEdit();
			this.lblExchMemberStatus = new DevExpress.XtraEditors.LabelControl();
			this.cmbExchMemberSeg = new DevExpress.XtraEditors.ComboBoxEdit();
			this.lblExchMemberName = new System.Windows.Forms.Label();
			this.xtbExchMemberName = new xtb.xtb(this.components);
			this.lblExchMemberID = new System.Windows.Forms.Label();
			this.xtbExchMemberID = new xtb.xtb(this.components);
			this.lblExchMemberSeg = new System.Windows.Forms.Label();
			this.pnlHoliday = new System.Windows.Forms.Panel();
			this.deHolidayDate = new DevExpress.XtraEditors.DateEdit();
			this.cboHolidayStatus = new DevExpress.XtraEditors.ComboBoxEdit();
			this.lblHolidayStatus = new DevExpress.XtraEditors.LabelControl();
			this.cmbHolidaySeg = new DevExpress.XtraEditors.ComboBoxEdit();
			this.lblHolidayDate = new System.Windows.Forms.Label();
			this.lblHolidayDesc = new System.Windows.Forms.Label();
			this.xtbHolidayDesc = new xtb.xtbTextArea(this.components);
			this.lblHolidaySeg = new System.Windows.Forms.Label();
			this.pnlBtn = new System.Windows.Forms.Panel();
			this.pnlTender.SuspendLayout();
			((System.ComponentModel.ISupportInitialize)(this.cmbTenderStatus.Properties)).BeginInit();
			((System.ComponentModel.ISupportInitialize)(this.cmbTenderSeg.Properties)).BeginInit();
			((System.ComponentModel.ISupportInitialize)(this.xtbTenderNoOfDays.Properties)).BeginInit();
			((System.ComponentModel.ISupportInitialize)(this.xtbTenderMgnRatePerc.Properties)).BeginInit();
			((System.ComponentModel.ISupportInitialize)(this.xtbTenderSymbol.Properties)).BeginInit();
			this.pnlMember.SuspendLayout();
			((System.ComponentModel.ISupportInitialize)(this.cmbExchMemberStatus.Properties)).BeginInit();
			((System.ComponentModel.ISupportInitialize)(this.cmbExchMemberSeg.Properties)).BeginInit();
			((System.ComponentModel.ISupportInitialize)(this.xtbExchMemberName.Properties)).BeginInit();
			((System.ComponentModel.ISupportInitialize)(this.xtbExchMemberID.Properties)).BeginInit();
			this.pnlHoliday.SuspendLayout();
			((System.ComponentModel.ISupportInitialize)(this.deHolidayDate.Properties.VistaTimeProperties)).BeginInit();
			((System.ComponentModel.ISupportInitialize)(this.deHolidayDate.Properties)).BeginInit();
			((System.ComponentModel.ISupportInitialize)(this.cboHolidayStatus.Properties)).BeginInit();
			((System.ComponentModel.ISupportInitialize)(this.cmbHolidaySeg.Properties)).BeginInit();
			((System.ComponentModel.ISupportInitialize)(this.xtbHolidayDesc.Properties)).BeginInit();
			this.pnlBtn.SuspendLayout();
			this.SuspendLayout();
			// 
			// pnlTender
			// 
			this.pnlTender.Controls.Add(this.cmbTenderStatus);
			this.pnlTender.Controls.Add(this.lblTenderStatus);
			this.pnlTender.Controls.Add(this.cmbTenderSeg);
			this.pnlTender.Controls.Add(this.lblTenderSeg);
			this.pnlTender.Controls.Add(this.cmbTenderType);
			this.pnlTender.Controls.Add(this.xtbTenderNoOfDays);
			this.pnlTender.Controls.Add(this.lblTenderNoOfDays);
			this.pnlTender.Controls.Add(this.xtbTenderMgnRatePerc);
			this.pnlTender.Controls.Add(this.lblTenderMarginRate);
			this.pnlTender.Controls.Add(this.lblTenderType);
			this.pnlTender.Controls.Add(this.xtbTenderSymbol);
			this.pnlTender.Controls.Add(this.lblTenderSymbol);
			this.pnlTender.Location = new System.Drawing.Point(-1, 0);
			this.pnlTender.Margin = new System.Windows.Forms.Padding(3, 4, 3, 4);
			this.pnlTender.Name = "pnlTender";
			this.pnlTender.Size = new System.Drawing.Size(817, 86);
			this.pnlTender.TabIndex = 0;
			this.pnlTender.Visible = false;
			// 
			// cmbTenderStatus
			// 
			this.cmbTenderStatus.Location = new System.Drawing.Point(622, 48);
			this.cmbTenderStatus.Margin = new System.Windows.Forms.Padding(3, 4, 3, 4);
			this.cmbTenderStatus.Name = "cmbTenderStatus";
			this.cmbTenderStatus.Properties.Buttons.AddRange(new DevExpress.XtraEditors.Controls.EditorButton[] {
            new DevExpress.XtraEditors.Controls.EditorButton(DevExpress.XtraEditors.Controls.ButtonPredefines.Combo)});
			this.cmbTenderStatus.Size = new System.Drawing.Size(119, 22);
			this.cmbTenderStatus.TabIndex = 11;
			// 
			// lblTenderStatus
			// 
			this.lblTenderStatus.Location = new System.Drawing.Point(575, 52);
			this.lblTenderStatus.Margin = new System.Windows.Forms.Padding(3, 4, 3, 4);
			this.lblTenderStatus.Name = "lblTenderStatus";
			this.lblTenderStatus.Size = new System.Drawing.Size(36, 16);
			this.lblTenderStatus.TabIndex = 10;
			this.lblTenderStatus.Text = "Status";
			// 
			// cmbTenderSeg
			// 
			this.cmbTenderSeg.Location = new System.Drawing.Point(78, 15);
			this.cmbTenderSeg.Margin = new System.Windows.Forms.Padding(3, 4, 3, 4);
			this.cmbTenderSeg.Name = "cmbTenderSeg";
			this.cmbTenderSeg.Properties.Buttons.AddRange(new DevExpress.XtraEditors.Controls.EditorButton[] {
            new DevExpress.XtraEditors.Controls.EditorButton(DevExpress.XtraEditors.Controls.ButtonPredefines.Combo)});
			this.cmbTenderSeg.Size = new System.Drawing.Size(131, 22);
			this.cmbTenderSeg.TabIndex = 1;
			// 
			// lblTenderSeg
			// 
			this.lblTenderSeg.AutoSize = true;
			this.lblTenderSeg.ForeColor = System.Drawing.Color.Blue;
			this.lblTenderSeg.Location = new System.Drawing.Point(40, 18);
			this.lblTenderSeg.Name = "lblTenderSeg";
			this.lblTenderSeg.Size = new System.Drawing.Size(31, 17);
			this.lblTenderSeg.TabIndex = 0;
			this.lblTenderSeg.Text = "Seg";
			// 
			// cmbTenderType
			// 
			this.cmbTenderType.BackColor = System.Drawing.Color.FromArgb(((int)(((byte)(191)))), ((int)(((byte)(227)))), ((int)(((byte)(247)))));
			this.cmbTenderType.FormattingEnabled = true;
			this.cmbTenderType.Location = new System.Drawing.Point(622, 14);
			this.cmbTenderType.Margin = new System.Windows.Forms.Padding(3, 4, 3, 4);
			this.cmbTenderType.Name = "cmbTenderType";
			this.cmbTenderType.Size = new System.Drawing.Size(140, 24);
			this.cmbTenderType.TabIndex = 5;
			// 
			// xtbTenderNoOfDays
			// 
			this.xtbTenderNoOfDays.AssocCtl = "";
			this.xtbTenderNoOfDays.DataType1 = xtb.xtb.eDataType.dtString;
			this.xtbTenderNoOfDays.DefaultText = "";
			this.xtbTenderNoOfDays.EditValue = "";
			this.xtbTenderNoOfDays.FieldName = "";
			this.xtbTenderNoOfDays.InlineLabel = "";
			this.xtbTenderNoOfDays.Location = new System.Drawing.Point(369, 47);
			this.xtbTenderNoOfDays.Margin = new System.Windows.Forms.Padding(3, 4, 3, 4);
			this.xtbTenderNoOfDays.Name = "xtbTenderNoOfDays";
			this.xtbTenderNoOfDays.Persist = false;
			this.xtbTenderNoOfDays.RangeMax = 0D;
			this.xtbTenderNoOfDays.RangeMin = 0D;
			this.xtbTenderNoOfDays.SaveData = true;
			this.xtbTenderNoOfDays.Size = new System.Drawing.Size(90, 22);
			this.xtbTenderNoOfDays.TabIndex = 9;
			// 
			// lblTenderNoOfDays
			// 
			this.lblTenderNoOfDays.AutoSize = true;
			this.lblTenderNoOfDays.ForeColor = System.Drawing.Color.Blue;
			this.lblTenderNoOfDays.Location = new System.Drawing.Point(273, 52);
			this.lblTenderNoOfDays.Name = "lblTenderNoOfDays";
			this.lblTenderNoOfDays.Size = new System.Drawing.Size(76, 17);
			this.lblTenderNoOfDays.TabIndex = 8;
			this.lblTenderNoOfDays.Text = "No of Days";
			// 
			// xtbTenderMgnRatePerc
			// 
			this.xtbTenderMgnRatePerc.AssocCtl = "";
			this.xtbTenderMgnRatePerc.DataType1 = xtb.xtb.eDataType.dtString;
			this.xtbTenderMgnRatePerc.DefaultText = "";
			this.xtbTenderMgnRatePerc.EditValue = "";
			this.xtbTenderMgnRatePerc.FieldName = "";
			this.xtbTenderMgnRatePerc.InlineLabel = "";
			this.xtbTenderMgnRatePerc.Location = new System.Drawing.Point(142, 52);
			this.xtbTenderMgnRatePerc.Margin = new System.Windows.Forms.Padding(3, 4, 3, 4);
			this.xtbTenderMgnRatePerc.Name = "xtbTenderMgnRatePerc";
			this.xtbTenderMgnRatePerc.Persist = false;
			this.xtbTenderMgnRatePerc.RangeMax = 0D;
			this.xtbTenderMgnRatePerc.RangeMin = 0D;
			this.xtbTenderMgnRatePerc.SaveData = true;
			this.xtbTenderMgnRatePerc.Size = new System.Drawing.Size(48, 22);
			this.xtbTenderMgnRatePerc.TabIndex = 7;
			// 
			// lblTenderMarginRate
			// 
			this.lblTenderMarginRate.AutoSize = true;
			this.lblTenderMarginRate.ForeColor = System.Drawing.Color.Blue;
			this.lblTenderMarginRate.Location = new System.Drawing.Point(47, 57);
			this.lblTenderMarginRate.Name = "lblTenderMarginRate";
			this.lblTenderMarginRate.Size = new System.Drawing.Size(98, 17);
			this.lblTenderMarginRate.TabIndex = 6;
			this.lblTenderMarginRate.Text = "Margin Rate %";
			// 
			// lblTenderType
			// 
			this.lblTenderType.AutoSize = true;
			this.lblTenderType.ForeColor = System.Drawing.Color.Blue;
			this.lblTenderType.Location = new System.Drawing.Point(576, 21);
			this.lblTenderType.Name = "lblTenderType";
			this.lblTenderType.Size = new System.Drawing.Size(39, 17);
			this.lblTenderType.TabIndex = 4;
			this.lblTenderType.Text = "Type";
			// 
			// xtbTenderSymbol
			// 
			this.xtbTenderSymbol.AssocCtl = "";
			this.xtbTenderSymbol.DataType1 = xtb.xtb.eDataType.dtString;
			this.xtbTenderSymbol.DefaultText = "";
			this.xtbTenderSymbol.EditValue = "";
			this.xtbTenderSymbol.FieldName = "";
			this.xtbTenderSymbol.InlineLabel = "";
			this.xtbTenderSymbol.Location = new System.Drawing.Point(316, 14);
			this.xtbTenderSymbol.Margin = new System.Windows.Forms.Padding(3, 4, 3, 4);
			this.xtbTenderSymbol.Name = "xtbTenderSymbol";
			this.xtbTenderSymbol.Persist = false;
			this.xtbTenderSymbol.RangeMax = 0D;
			this.xtbTenderSymbol.RangeMin = 0D;
			this.xtbTenderSymbol.SaveData = true;
			this.xtbTenderSymbol.Size = new System.Drawing.Size(213, 22);
			this.xtbTenderSymbol.TabIndex = 3;
			// 
			// lblTenderSymbol
			// 
			this.lblTenderSymbol.AutoSize = true;
			this.lblTenderSymbol.ForeColor = System.Drawing.Color.Blue;
			this.lblTenderSymbol.Location = new System.Drawing.Point(241, 17);
			this.lblTenderSymbol.Name = "lblTenderSymbol";
			this.lblTenderSymbol.Size = new System.Drawing.Size(54, 17);
			this.lblTenderSymbol.TabIndex = 2;
			this.lblTenderSymbol.Text = "Symbol";
			// 
			// btnClose
			// 
			this.btnClose.Anchor = ((System.Windows.Forms.AnchorStyles)((System.Windows.Forms.AnchorStyles.Bottom | System.Windows.Forms.AnchorStyles.Right)));
			this.btnClose.Location = new System.Drawing.Point(724, 9);
			this.btnClose.Margin = new System.Windows.Forms.Padding(3, 4, 3, 4);
			this.btnClose.Name = "btnClose";
			this.btnClose.Size = new System.Drawing.Size(77, 26);
			this.btnClose.TabIndex = 2;
			this.btnClose.Text = "Close";
			this.btnClose.UseVisualStyleBackColor = true;
			this.btnClose.Click += new System.EventHandler(this.btnClose_Click);
			// 
			// btnSave
			// 
			this.btnSave.Anchor = ((System.Windows.Forms.AnchorStyles)((System.Windows.Forms.AnchorStyles.Bottom | System.Windows.Forms.AnchorStyles.Right)));
			this.btnSave.Location = new System.Drawing.Point(640, 9);
			this.btnSave.Margin = new System.Windows.Forms.Padding(3, 4, 3, 4);
			this.btnSave.Name = "btnSave";
			this.btnSave.Size = new System.Drawing.Size(77, 26);
			this.btnSave.TabIndex = 1;
			this.btnSave.Text = "Save";
			this.btnSave.UseVisualStyleBackColor = true;
			this.btnSave.Click += new System.EventHandler(this.btnSave_Click);
			// 
			// btnBrowse
			// 
			this.btnBrowse.Anchor = ((System.Windows.Forms.AnchorStyles)((System.Windows.Forms.AnchorStyles.Bottom | System.Windows.Forms.AnchorStyles.Right)));
			this.btnBrowse.Location = new System.Drawing.Point(556, 9);
			this.btnBrowse.Margin = new System.Windows.Forms.Padding(3, 4, 3, 4);
			this.btnBrowse.Name = "btnBrowse";
			this.btnBrowse.Size = new System.Drawing.Size(77, 26);
			this.btnBrowse.TabIndex = 0;
			this.btnBrowse.Text = "Browse";
			this.btnBrowse.UseVisualStyleBackColor = true;
			this.btnBrowse.Click += new System.EventHandler(this.btnBrowse_Click);
			// 
			// pnlMember
			// 
			this.pnlMember.Controls.Add(this.cmbExchMemberStatus);
			this.pnlMember.Controls.Add(this.lblExchMemberStatus);
			this.pnlMember.Controls.Add(this.cmbExchMemberSeg);
			this.pnlMember.Controls.Add(this.lblExchMemberName);
			this.pnlMember.Controls.Add(this.xtbExchMemberName);
			this.pnlMember.Controls.Add(this.lblExchMemberID);
			this.pnlMember.Controls.Add(this.xtbExchMemberID);
			this.pnlMember.Controls.Add(this.lblExchMemberSeg);
			this.pnlMember.Location = new System.Drawing.Point(2, 94);
			this.pnlMember.Margin = new System.Windows.Forms.Padding(3, 4, 3, 4);
			this.pnlMember.Name = "pnlMember";
			this.pnlMember.Size = new System.Drawing.Size(817, 86);
			this.pnlMember.TabIndex = 1;
			this.pnlMember.Visible = false;
			// 
			// cmbExchMemberStatus
			// 
			this.cmbExchMemberStatus.Location = new System.Drawing.Point(526, 47);
			this.cmbExchMemberStatus.Margin = new System.Windows.Forms.Padding(3, 4, 3, 4);
			this.cmbExchMemberStatus.Name = "cmbExchMemberStatus";
			this.cmbExchMemberStatus.Properties.Buttons.AddRange(new DevExpress.XtraEditors.Controls.EditorButton[] {
            new DevExpress.XtraEditors.Controls.EditorButton(DevExpress.XtraEditors.Controls.ButtonPredefines.Combo)});
			this.cmbExchMemberStatus.Size = new System.Drawing.Size(119, 22);
			this.cmbExchMemberStatus.TabIndex = 7;
			// 
			// lblExchMemberStatus
			// 
			this.lblExchMemberStatus.Location = new System.Drawing.Point(479, 50);
			this.lblExchMemberStatus.Margin = new System.Windows.Forms.Padding(3, 4, 3, 4);
			this.lblExchMemberStatus.Name = "lblExchMemberStatus";
			this.lblExchMemberStatus.Size = new System.Drawing.Size(36, 16);
			this.lblExchMemberStatus.TabIndex = 6;
			this.lblExchMemberStatus.Text = "Status";
			// 
			// cmbExchMemberSeg
			// 
			this.cmbExchMemberSeg.Location = new System.Drawing.Point(526, 12);
			this.cmbExchMemberSeg.Margin = new System.Windows.Forms.Padding(3, 4, 3, 4);
			this.cmbExchMemberSeg.Name = "cmbExchMemberSeg";
			this.cmbExchMemberSeg.Properties.Buttons.AddRange(new DevExpress.XtraEditors.Controls.EditorButton[] {
            new DevExpress.XtraEditors.Controls.EditorButton(DevExpress.XtraEditors.Controls.ButtonPredefines.Combo)});
			this.cmbExchMemberSeg.Size = new System.Drawing.Size(131, 22);
			this.cmbExchMemberSeg.TabIndex = 3;
			// 
			// lblExchMemberName
			// 
			this.lblExchMemberName.AutoSize = true;
			this.lblExchMemberName.ForeColor = System.Drawing.Color.Blue;
			this.lblExchMemberName.Location = new System.Drawing.Point(13, 54);
			this.lblExchMemberName.Name = "lblExchMemberName";
			this.lblExchMemberName.Size = new System.Drawing.Size(48, 17);
			this.lblExchMemberName.TabIndex = 4;
			this.lblExchMemberName.Text = "Name:";
			// 
			// xtbExchMemberName
			// 
			this.xtbExchMemberName.AssocCtl = "";
			this.xtbExchMemberName.DataType1 = xtb.xtb.eDataType.dtString;
			this.xtbExchMemberName.DefaultText = "";
			this.xtbExchMemberName.EditValue = "";
			this.xtbExchMemberName.FieldName = "";
			this.xtbExchMemberName.InlineLabel = "";
			this.xtbExchMemberName.Location = new System.Drawing.Point(108, 48);
			this.xtbExchMemberName.Margin = new System.Windows.Forms.Padding(3, 4, 3, 4);
			this.xtbExchMemberName.Name = "xtbExchMemberName";
			this.xtbExchMemberName.Persist = false;
			this.xtbExchMemberName.RangeMax = 0D;
			this.xtbExchMemberName.RangeMin = 0D;
			this.xtbExchMemberName.SaveData = true;
			this.xtbExchMemberName.Size = new System.Drawing.Size(320, 22);
			this.xtbExchMemberName.TabIndex = 5;
			// 
			// lblExchMemberID
			// 
			this.lblExchMemberID.AutoSize = true;
			this.lblExchMemberID.ForeColor = System.Drawing.Color.Blue;
			this.lblExchMemberID.Location = new System.Drawing.Point(13, 16);
			this.lblExchMemberID.Name = "lblExchMemberID";
			this.lblExchMemberID.Size = new System.Drawing.Size(75, 17);
			this.lblExchMemberID.TabIndex = 0;
			this.lblExchMemberID.Text = "Member ID";
			// 
			// xtbExchMemberID
			// 
			this.xtbExchMemberID.AssocCtl = "";
			this.xtbExchMemberID.DataType1 = xtb.xtb.eDataType.dtString;
			this.xtbExchMemberID.DefaultText = "";
			this.xtbExchMemberID.EditValue = "";
			this.xtbExchMemberID.FieldName = "";
			this.xtbExchMemberID.InlineLabel = "";
			this.xtbExchMemberID.Location = new System.Drawing.Point(108, 11);
			this.xtbExchMemberID.Margin = new System.Windows.Forms.Padding(3, 4, 3, 4);
			this.xtbExchMemberID.Name = "xtbExchMemberID";
			this.xtbExchMemberID.Persist = false;
			this.xtbExchMemberID.RangeMax = 0D;
			this.xtbExchMemberID.RangeMin = 0D;
			this.xtbExchMemberID.SaveData = true;
			this.xtbExchMemberID.Size = new System.Drawing.Size(213, 22);
			this.xtbExchMemberID.TabIndex = 1;
			// 
			// lblExchMemberSeg
			// 
			this.lblExchMemberSeg.AutoSize = true;
			this.lblExchMemberSeg.ForeColor = System.Drawing.Color.Blue;
			this.lblExchMemberSeg.Location = new System.Drawing.Point(475, 16);
			this.lblExchMemberSeg.Name = "lblExchMemberSeg";
			this.lblExchMemberSeg.Size = new System.Drawing.Size(31, 17);
			this.lblExchMemberSeg.TabIndex = 2;
			this.lblExchMemberSeg.Text = "Seg";
			// 
			// pnlHoliday
			// 
			this.pnlHoliday.Controls.Add(this.deHolidayDate);
			this.pnlHoliday.Controls.Add(this.cboHolidayStatus);
			this.pnlHoliday.Controls.Add(this.lblHolidayStatus);
			this.pnlHoliday.Controls.Add(this.cmbHolidaySeg);
			this.pnlHoliday.Controls.Add(this.lblHolidayDate);
			this.pnlHoliday.Controls.Add(this.lblHolidayDesc);
			this.pnlHoliday.Controls.Add(this.xtbHolidayDesc);
			this.pnlHoliday.Controls.Add(this.lblHolidaySeg);
			this.pnlHoliday.Location = new System.Drawing.Point(5, 190);
			this.pnlHoliday.Margin = new System.Windows.Forms.Padding(3, 4, 3, 4);
			this.pnlHoliday.Name = "pnlHoliday";
			this.pnlHoliday.Size = new System.Drawing.Size(817, 123);
			this.pnlHoliday.TabIndex = 2;
			this.pnlHoliday.Visible = false;
			// 
			// deHolidayDate
			// 
			this.deHolidayDate.EditValue = null;
			this.deHolidayDate.Location = new System.Drawing.Point(327, 15);
			this.deHolidayDate.Margin = new System.Windows.Forms.Padding(3, 4, 3, 4);
			this.deHolidayDate.Name = "deHolidayDate";
			this.deHolidayDate.Properties.Buttons.AddRange(new DevExpress.XtraEditors.Controls.EditorButton[] {
            new DevExpress.XtraEditors.Controls.EditorButton(DevExpress.XtraEditors.Controls.ButtonPredefines.Combo)});
			this.deHolidayDate.Properties.VistaTimeProperties.Buttons.AddRange(new DevExpress.XtraEditors.Controls.EditorButton[] {
            new DevExpress.XtraEditors.Controls.EditorButton()});
			this.deHolidayDate.Size = new System.Drawing.Size(213, 22);
			this.deHolidayDate.TabIndex = 3;
			this.deHolidayDate.EditValueChanged += new System.EventHandler(this.deHolidayDate_EditValueChanged);
			// 
			// cboHolidayStatus
			// 
			this.cboHolidayStatus.Location = new System.Drawing.Point(638, 16);
			this.cboHolidayStatus.Margin = new System.Windows.Forms.Padding(3, 4, 3, 4);
			this.cboHolidayStatus.Name = "cboHolidayStatus";
			this.cboHolidayStatus.Properties.Buttons.AddRange(new DevExpress.XtraEditors.Controls.EditorButton[] {
            new DevExpress.XtraEditors.Controls.EditorButton(DevExpress.XtraEditors.Controls.ButtonPredefines.Combo)});
			this.cboHolidayStatus.Size = new System.Drawing.Size(119, 22);
			this.cboHolidayStatus.TabIndex = 5;
			// 
			// lblHolidayStatus
			// 
			this.lblHolidayStatus.Location = new System.Drawing.Point(591, 20);
			this.lblHolidayStatus.Margin = new System.Windows.Forms.Padding(3, 4, 3, 4);
			this.lblHolidayStatus.Name = "lblHolidayStatus";
			this.lblHolidayStatus.Size = new System.Drawing.Size(36, 16);
			this.lblHolidayStatus.TabIndex = 4;
			this.lblHolidayStatus.Text = "Status";
			// 
			// cmbHolidaySeg
			// 
			this.cmbHolidaySeg.Location = new System.Drawing.Point(76, 16);
			this.cmbHolidaySeg.Margin = new System.Windows.Forms.Padding(3, 4, 3, 4);
			this.cmbHolidaySeg.Name = "cmbHolidaySeg";
			this.cmbHolidaySeg.Properties.Buttons.AddRange(new DevExpress.XtraEditors.Controls.EditorButton[] {
            new DevExpress.XtraEditors.Controls.EditorButton(DevExpress.XtraEditors.Controls.ButtonPredefines.Combo)});
			this.cmbHolidaySeg.Size = new System.Drawing.Size(131, 22);
			this.cmbHolidaySeg.TabIndex = 1;
			// 
			// lblHolidayDate
			// 
			this.lblHolidayDate.AutoSize = true;
			this.lblHolidayDate.ForeColor = System.Drawing.Color.Blue;
			this.lblHolidayDate.Location = new System.Drawing.Point(275, 18);
			this.lblHolidayDate.Name = "lblHolidayDate";
			this.lblHolidayDate.Size = new System.Drawing.Size(42, 17);
			this.lblHolidayDate.TabIndex = 2;
			this.lblHolidayDate.Text = "Date:";
			// 
			// lblHolidayDesc
			// 
			this.lblHolidayDesc.AutoSize = true;
			this.lblHolidayDesc.ForeColor = System.Drawing.Color.Blue;
			this.lblHolidayDesc.Location = new System.Drawing.Point(27, 54);
			this.lblHolidayDesc.Name = "lblHolidayDesc";
			this.lblHolidayDesc.Size = new System.Drawing.Size(86, 17);
			this.lblHolidayDesc.TabIndex = 6;
			this.lblHolidayDesc.Text = "Holiday Desc";
			// 
			// xtbHolidayDesc
			// 
			this.xtbHolidayDesc.AssocCtl = "";
			this.xtbHolidayDesc.DataType1 = xtb.xtbTextArea.eDataType.dtString;
			this.xtbHolidayDesc.DefaultText = "";
			this.xtbHolidayDesc.EditValue = "";
			this.xtbHolidayDesc.FieldName = "";
			this.xtbHolidayDesc.InlineLabel = "";
			this.xtbHolidayDesc.Location = new System.Drawing.Point(122, 49);
			this.xtbHolidayDesc.Margin = new System.Windows.Forms.Padding(3, 4, 3, 4);
			this.xtbHolidayDesc.Multiline = true;
			this.xtbHolidayDesc.Name = "xtbHolidayDesc";
			this.xtbHolidayDesc.Persist = false;
			this.xtbHolidayDesc.RangeMax = 0D;
			this.xtbHolidayDesc.RangeMin = 0D;
			this.xtbHolidayDesc.SaveData = true;
			this.xtbHolidayDesc.Size = new System.Drawing.Size(651, 64);
			this.xtbHolidayDesc.TabIndex = 7;
			// 
			// lblHolidaySeg
			// 
			this.lblHolidaySeg.AutoSize = true;
			this.lblHolidaySeg.ForeColor = System.Drawing.Color.Blue;
			this.lblHolidaySeg.Location = new System.Drawing.Point(24, 20);
			this.lblHolidaySeg.Name = "lblHolidaySeg";
			this.lblHolidaySeg.Size = new System.Drawing.Size(31, 17);
			this.lblHolidaySeg.TabIndex = 0;
			this.lblHolidaySeg.Text = "Seg";
			// 
			// pnlBtn
			// 
			this.pnlBtn.Controls.Add(this.btnClose);
			this.pnlBtn.Controls.Add(this.btnSave);
			this.pnlBtn.Controls.Add(this.btnBrowse);
			this.pnlBtn.Location = new System.Drawing.Point(5, 320);
			this.pnlBtn.Margin = new System.Windows.Forms.Padding(3, 4, 3, 4);
			this.pnlBtn.Name = "pnlBtn";
			this.pnlBtn.Size = new System.Drawing.Size(818, 44);
			this.pnlBtn.TabIndex = 3;
			// 
			// frmMaster
			// 
			this.AutoScaleDimensions = new System.Drawing.SizeF(7F, 16F);
			this.AutoScaleMode = System.Windows.Forms.AutoScaleMode.Font;
			this.ClientSize = new System.Drawing.Size(826, 370);
			this.Controls.Add(this.pnlBtn);
			this.Controls.Add(this.pnlHoliday);
			this.Controls.Add(this.pnlMember);
			this.Controls.Add(this.pnlTender);
			this.Margin = new System.Windows.Forms.Padding(3, 4, 3, 4);
			this.Name = "frmMaster";
			this.Text = "Master";
			this.Load += new System.EventHandler(this.frmMaster_Load);
			this.pnlTender.ResumeLayout(false);
			this.pnlTender.PerformLayout();
			((System.ComponentModel.ISupportInitialize)(this.cmbTenderStatus.Properties)).EndInit();
			((System.ComponentModel.ISupportInitialize)(this.cmbTenderSeg.Properties)).EndInit();
			((System.ComponentModel.ISupportInitialize)(this.xtbTenderNoOfDays.Properties)).EndInit();
			((System.ComponentModel.ISupportInitialize)(this.xtbTenderMgnRatePerc.Properties)).EndInit();
			((System.ComponentModel.ISupportInitialize)(this.xtbTenderSymbol.Properties)).EndInit();
			this.pnlMember.ResumeLayout(false);
			this.pnlMember.PerformLayout();
			((System.ComponentModel.ISupportInitialize)(this.cmbExchMemberStatus.Properties)).EndInit();
			((System.ComponentModel.ISupportInitialize)(this.cmbExchMemberSeg.Properties)).EndInit();
			((System.ComponentModel.ISupportInitialize)(this.xtbExchMemberName.Properties)).EndInit();
			((System.ComponentModel.ISupportInitialize)(this.xtbExchMemberID.Properties)).EndInit();
			this.pnlHoliday.ResumeLayout(false);
			this.pnlHoliday.PerformLayout();
			((System.ComponentModel.ISupportInitialize)(this.deHolidayDate.Properties.VistaTimeProperties)).EndInit();
			((System.ComponentModel.ISupportInitialize)(this.deHolidayDate.Properties)).EndInit();
			((System.ComponentModel.ISupportInitialize)(this.cboHolidayStatus.Properties)).EndInit();
			((System.ComponentModel.ISupportInitialize)(this.cmbHolidaySeg.Properties)).EndInit();
			((System.ComponentModel.ISupportInitialize)(this.xtbHolidayDesc.Properties)).EndInit();
			this.pnlBtn.ResumeLayout(false);
			this.ResumeLayout(false);

		}

		#endregion

		private System.Windows.Forms.Panel pnlTender;
		internal System.Windows.Forms.Button btnClose;
		internal System.Windows.Forms.Button btnSave;
		internal System.Windows.Forms.Button btnBrowse;
		internal xtb.xtb xtbTenderNoOfDays;
		internal System.Windows.Forms.Label lblTenderNoOfDays;
		internal xtb.xtb xtbTenderMgnRatePerc;
		internal System.Windows.Forms.Label lblTenderMarginRate;
		internal System.Windows.Forms.Label lblTenderType;
		internal xtb.xtb xtbTenderSymbol;
		internal System.Windows.Forms.Label lblTenderSymbol;
		private System.Windows.Forms.ComboBox cmbTenderType;
		private System.Windows.Forms.Panel pnlMember;
		internal System.Windows.Forms.Label lblExchMemberID;
		internal xtb.xtb xtbExchMemberID;
		internal System.Windows.Forms.Label lblExchMemberSeg;
		internal System.Windows.Forms.Label lblExchMemberName;
		internal xtb.xtb xtbExchMemberName;
		internal DevExpress.XtraEditors.ComboBoxEdit cmbExchMemberSeg;
		internal DevExpress.XtraEditors.ComboBoxEdit cmbExchMemberStatus;
		internal DevExpress.XtraEditors.LabelControl lblExchMemberStatus;
		private System.Windows.Forms.Panel pnlHoliday;
		private DevExpress.XtraEditors.DateEdit deHolidayDate;
		internal DevExpress.XtraEditors.ComboBoxEdit cboHolidayStatus;
		internal DevExpress.XtraEditors.LabelControl lblHolidayStatus;
		internal DevExpress.XtraEditors.ComboBoxEdit cmbHolidaySeg;
		internal System.Windows.Forms.Label lblHolidayDate;
		internal System.Windows.Forms.Label lblHolidayDesc;
		internal xtb.xtbTextArea xtbHolidayDesc;
		internal System.Windows.Forms.Label lblHolidaySeg;
		private System.Windows.Forms.Panel pnlBtn;
		internal DevExpress.XtraEditors.ComboBoxEdit cmbTenderSeg;
		internal System.Windows.Forms.Label lblTenderSeg;
		internal DevExpress.XtraEditors.ComboBoxEdit cmbTenderStatus;
		internal DevExpress.XtraEditors.LabelControl lblTenderStatus;
	}
}
