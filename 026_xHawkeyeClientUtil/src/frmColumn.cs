/*
 * A dialog for adding or editing one column definition. The caller sets AMDFlag, ColName,
 * ColHeader, DataType, DecimalPlaces, AmtType and isBound before showing it. frmColumn_Load copies
 * these into the controls, and btnAdd_Click copies the edited values back and closes with
 * DialogResult OK, after which the caller reads the same properties. Picking a data type shows or
 * hides the amount-type and decimal-places inputs. For a bound column the name and data type are
 * disabled.
 */
using System;
using System.Drawing;
using System.ComponentModel;
using System.Windows.Forms;
using ClassLibrary;

namespace xHawkeyeClientUtil
{
    public class frmColumn : DevExpress.XtraEditors.XtraForm
    {
        
        /// <summary>
        /// Decides the button caption in Load: Add gives "Add", any other value gives "Update".
        /// </summary>
        private xHawkEyeStructures.mdlStructures.eAMDFlag m_AMDFlag;
        internal System.Windows.Forms.Label lblDataType;
        internal System.Windows.Forms.ComboBox cmbDataType;
        internal System.Windows.Forms.Label lblColName;
        internal xtb.xtb xtbColName;
        internal System.Windows.Forms.Button btnAdd;
        internal System.Windows.Forms.Label lblAmtType;
        internal System.Windows.Forms.ComboBox cmbAmtType;
        internal System.Windows.Forms.Label lblDecimalPlaces;
        internal xtb.xtb xtbDecimalPlaces;
        internal System.Windows.Forms.Label lblColHeader;
        internal xtb.xtb xtbColHeader;
        private string m_sColName = "";
        private string m_sColHeader = "";
        private string m_sDataType = "";
        private int    m_iDecimalPlaces = 2;
        /// <summary>
        /// Holds the multiplier from column 0 of oAmtType, e.g. 1000 for Thousand; the default 1
        /// matches the Default row.
        /// </summary>
        private int    m_iAmtType = 1;
        private bool   m_isBound = false;
        /// <summary>
        /// Column 0 is the value stored in AmtType and is what Load matches on; column 1 is the
        /// caption shown.
        /// </summary>
        private static object[,] oAmtType = new object[,]{{"1", "Default"},
            {"1000", "Thousand"},
            {"100000", "Lakhs"},
            {"10000000", "Crores"}};

        /// <summary>
        /// Load and the change handler match on column 1, and DataType stores that name (e.g.
        /// "Decimal"), not the code in column 0.
        /// </summary>
        private object[,] sDataTypes = new object[,]{{"1", "String"},
            {"2", "Numeric"},
            {"3", "Decimal"},
            {"4", "Int32"}
		};

        private System.ComponentModel.IContainer components = null;

        public xHawkEyeStructures.mdlStructures.eAMDFlag AMDFlag
        {
            get { return m_AMDFlag; }
            set { m_AMDFlag = value; }
        }

        public string ColName
        {
            get { return m_sColName; }
            set { m_sColName = value; }
        }

        public string ColHeader
        {
            get { return m_sColHeader; }
            set { m_sColHeader = value; }
        }

        public string DataType
        {
            get { return m_sDataType; }
            set { m_sDataType = value; }
        }

        public int DecimalPlaces
        {
            get { return m_iDecimalPlaces; }
            set { m_iDecimalPlaces = value; }
        }

        public int AmtType
        {
            get { return m_iAmtType; }
            set { m_iAmtType = value; }
        }

        public bool isBound
        {
            get { return m_isBound; }
            set { m_isBound = value; }
        }

        public frmColumn()
        {
            //
            // Required for Windows Form Designer support
            //
            InitializeComponent();
        }

        private void frmColumn_Load(object sender, System.EventArgs e)
        {
            try
            {
                if (m_AMDFlag == xHawkEyeStructures.mdlStructures.eAMDFlag.Add)
                {
                    this.btnAdd.Text = "Add";
                }
                else
                {
                    this.btnAdd.Text = "Update";
                }

                // Pressing Enter anywhere in the form triggers btnAdd_Click.
                this.AcceptButton = this.btnAdd;

                this.xtbColName.Text = m_sColName;
                this.xtbColHeader.Text = m_sColHeader;
                this.xtbDecimalPlaces.Text = mdlCommon.Conv2Str(m_iDecimalPlaces);

                // Removes the designer's plain string items so every item is a clsValDescPair; the
                // casts in cmbDataType_SelectedIndexChanged and btnAdd_Click rely on this.
                cmbDataType.Items.Clear();

                // If m_sDataType matches no name, e.g. empty, the first row (String) is selected.
                int iSelInd = 0;
                for (int i = 0; i <= sDataTypes.GetUpperBound(0); i++)
                {
                    if (sDataTypes[i, 1].ToString() == m_sDataType) iSelInd = i;
                    cmbDataType.Items.Add(new clsValDescPair(sDataTypes[i, 0].ToString(), sDataTypes[i, 1].ToString()));
                }

                // Moving SelectedIndex off -1 raises SelectedIndexChanged, so the amount and
                // decimal inputs get their visibility for the loaded type here.
                cmbDataType.SelectedIndex = iSelInd;

                if (isBound == true) 
                {
                    this.cmbDataType.Enabled = false;
                    this.xtbColName.Enabled = false;
                }

                // Matching is on the value text, e.g. AmtType 100000 selects index 2 (Lakhs); an
                // unmatched value falls back to Default.
                iSelInd = 0;
                cmbAmtType.Items.Clear();
                for (int i = 0; i <= oAmtType.GetUpperBound(0); i++)
                {
                    if (oAmtType[i,0].ToString() == m_iAmtType.ToString()) iSelInd = i;
                    cmbAmtType.Items.Add(new clsValDescPair(oAmtType[i, 0].ToString(), oAmtType[i, 1].ToString()));
                }

                cmbAmtType.SelectedIndex = iSelInd;

                // Int32 keeps decimal places visible but disabled, so a bound integer column's
                // scale can't be edited.
                if (isBound == true)
                {
                    if (m_sDataType == "Numeric" || m_sDataType == "Decimal")
                    {
                        this.cmbAmtType.Enabled = true;
                        this.xtbDecimalPlaces.Visible = true;
                        this.lblDecimalPlaces.Visible = true;
                        this.cmbAmtType.Visible = true;
                        this.lblAmtType.Visible = true;
                    }
                    else if (m_sDataType == "Int32")
                    {
                        this.cmbDataType.Enabled = false;
                        this.cmbAmtType.Enabled = true;
                        this.xtbDecimalPlaces.Enabled = false;
                        this.xtbDecimalPlaces.Visible = true;
                        this.lblDecimalPlaces.Visible = true;
                        this.cmbAmtType.Visible = true;
                        this.lblAmtType.Visible = true;
                    }
                }
            }
            catch (Exception err)
            {
                // Failures are only logged, so the form still opens with whatever was filled
                // before the error.
                mdlCommon.ErrorLog(err);
            }
        }

		private void cmbDataType_SelectedIndexChanged(object sender, System.EventArgs e)
		{
            bool bShowAmtType = false;
            bool bShowDecimalPlaces = false;
            clsValDescPair _obj = (clsValDescPair)cmbDataType.SelectedItem;
            if (_obj.Description == "Numeric"  || 
                _obj.Description == "Decimal")
            {
                bShowAmtType = true;
                bShowDecimalPlaces = true;
            }
            else if (_obj.Description == "Int32")
            {
                // Int32 shows decimal places but not amount type.
                bShowDecimalPlaces = true;
            }
            this.lblAmtType.Visible = bShowAmtType;
            this.cmbAmtType.Visible = bShowAmtType;
            this.lblDecimalPlaces.Visible = bShowDecimalPlaces;
            this.xtbDecimalPlaces.Visible = bShowDecimalPlaces;
		}

        private void btnAdd_Click(object sender, System.EventArgs e)
        {
            m_sColName   = this.xtbColName.Text;
            m_sColHeader = this.xtbColHeader.Text;

            // With no data type selected, DataType, DecimalPlaces and AmtType keep the values
            // passed in.
            if (cmbDataType.SelectedIndex != -1) 
            {
                clsValDescPair _obj = (clsValDescPair)cmbDataType.SelectedItem;
                m_sDataType = mdlCommon.Conv2Str(_obj.Description);
                // Read even when the box is hidden, so a String column still gets whatever text
                // the box holds, such as the loaded value.
                m_iDecimalPlaces = mdlCommon.Conv2Int(xtbDecimalPlaces.Text);
                if (cmbAmtType.SelectedIndex != -1) 
                {
                    _obj = (clsValDescPair)cmbAmtType.SelectedItem;
                    // Stores the multiplier, not the caption, e.g. Crores gives 10000000.
                    m_iAmtType = mdlCommon.Conv2Int(_obj.Value);
                }
            }

            // Only this path writes back the edited values; closing the form any other way leaves
            // the properties as the caller set them.
            this.DialogResult = System.Windows.Forms.DialogResult.OK;
            this.Close();
        }

        protected override void Dispose(bool disposing)
        {
            if (disposing && (components != null))
            {
                components.Dispose();
            }
            base.Dispose(disposing);
        }

        /// <summary>
        /// The combo items added here are replaced in Load; xtbDecimalPlaces is configured as
        /// required with a range of 1 to 4.
        /// </summary>
        private void InitializeComponent()
        {
            this.components = new System.ComponentModel.Container();
            this.lblDataType = new System.Windows.Forms.Label();
            this.cmbDataType = new System.Windows.Forms.ComboBox();
            this.lblColName = new System.Windows.Forms.Label();
            this.xtbColName = new xtb.xtb(this.components);
            this.btnAdd = new System.Windows.Forms.Button();
            this.lblAmtType = new System.Windows.Forms.Label();
            this.cmbAmtType = new System.Windows.Forms.ComboBox();
            this.lblDecimalPlaces = new System.Windows.Forms.Label();
            this.xtbDecimalPlaces = new xtb.xtb(this.components);
            this.lblColHeader = new System.Windows.Forms.Label();
            this.xtbColHeader = new xtb.xtb(this.components);
            this.SuspendLayout();
            // 
            // lblDataType
            // 
            this.lblDataType.AutoSize = true;
            this.lblDataType.Font = new System.Drawing.Font("Microsoft Sans Serif", 8.25F, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, ((byte)(0)));
            this.lblDataType.Location = new System.Drawing.Point(10, 65);
            this.lblDataType.Name = "lblDataType";
            this.lblDataType.Size = new System.Drawing.Size(62, 13);
            this.lblDataType.TabIndex = 42;
            this.lblDataType.Text = "DataType";
            // 
            // cmbDataType
            // 
            this.cmbDataType.FormattingEnabled = true;
            this.cmbDataType.Items.AddRange(new object[] {
            "String",
            "Numeric"});
            this.cmbDataType.Location = new System.Drawing.Point(108, 62);
            this.cmbDataType.Name = "cmbDataType";
            this.cmbDataType.Size = new System.Drawing.Size(100, 21);
            this.cmbDataType.TabIndex = 41;
            this.cmbDataType.SelectedIndexChanged += new System.EventHandler(this.cmbDataType_SelectedIndexChanged);
            // 
            // lblColName
            // 
            this.lblColName.AutoSize = true;
            this.lblColName.Font = new System.Drawing.Font("Tahoma", 8.25F, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, ((byte)(0)));
            this.lblColName.ForeColor = System.Drawing.SystemColors.ControlText;
            this.lblColName.Location = new System.Drawing.Point(10, 15);
            this.lblColName.Name = "lblColName";
            this.lblColName.Size = new System.Drawing.Size(84, 13);
            this.lblColName.TabIndex = 40;
            this.lblColName.Text = "Column Name";
            // 
            // xtbColName
            // 
            this.xtbColName.Alignment = 0;
            this.xtbColName.AllowDefaultDate = true;
            this.xtbColName.AllowNegative = false;
            this.xtbColName.AllowSpaces = true;
            this.xtbColName.AllowSplChars = false;
            this.xtbColName.Appearance = 0;
            this.xtbColName.AssocCtl = "";
            this.xtbColName.AutoCompleteMode = System.Windows.Forms.AutoCompleteMode.SuggestAppend;
            this.xtbColName.AutoCorrectDates = true;
            this.xtbColName.BackColor = System.Drawing.Color.FromArgb(191, 227, 247);
            this.xtbColName.BorderStyle1 = 1;
            this.xtbColName.CaseType = ((xtb.xtb.eCaseType)(1));
            this.xtbColName.DataType = ((xtb.xtb.eDataType)(0));
            this.xtbColName.DateMask = "dd/mm/yyyy";
            this.xtbColName.DecimalPlaces = 2;
            this.xtbColName.DefaultText = "";
            this.xtbColName.DisabledColor = System.Drawing.Color.FromArgb(221, 221, 221);
            this.xtbColName.Editable = true;
            this.xtbColName.FieldName = "";
            this.xtbColName.ForeColor = System.Drawing.Color.Gray;
            this.xtbColName.GotFocusColor = System.Drawing.Color.FromArgb(192, 255, 255);
            this.xtbColName.InlineLabel = "";
            this.xtbColName.Location = new System.Drawing.Point(108, 12);
            this.xtbColName.LockedColor = System.Drawing.Color.FromArgb(190, 222, 223);
            this.xtbColName.LockedForeColor = System.Drawing.Color.FromArgb(0, 0, 255);
            this.xtbColName.LostFocusColor = System.Drawing.Color.FromArgb(220, 240, 255);
            this.xtbColName.MaintainState = true;
            this.xtbColName.MustFillColor = System.Drawing.Color.FromArgb(191, 227, 247);
            this.xtbColName.Name = "xtbColName";
            this.xtbColName.Persist = false;
            this.xtbColName.RangeMax = 0D;
            this.xtbColName.RangeMin = 0D;
            this.xtbColName.Required = false;
            this.xtbColName.SaveData = true;
            this.xtbColName.Size = new System.Drawing.Size(100, 21);
            this.xtbColName.TabIndex = 39;
            this.xtbColName.TabOnReturnKey = true;
            this.xtbColName.ValidData = true;
            this.xtbColName.ValidKeys = "";
            this.xtbColName.ValidKeysData = null;
            // 
            // btnAdd
            // 
            this.btnAdd.Location = new System.Drawing.Point(217, 11);
            this.btnAdd.Name = "btnAdd";
            this.btnAdd.Size = new System.Drawing.Size(66, 21);
            this.btnAdd.TabIndex = 38;
            this.btnAdd.Text = "Add";
            this.btnAdd.UseVisualStyleBackColor = true;
            this.btnAdd.Click += new System.EventHandler(this.btnAdd_Click);
            // 
            // lblAmtType
            // 
            this.lblAmtType.AutoSize = true;
            this.lblAmtType.Font = new System.Drawing.Font("Microsoft Sans Serif", 8.25F, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, ((byte)(0)));
            this.lblAmtType.Location = new System.Drawing.Point(10, 115);
            this.lblAmtType.Name = "lblAmtType";
            this.lblAmtType.Size = new System.Drawing.Size(60, 13);
            this.lblAmtType.TabIndex = 44;
            this.lblAmtType.Text = "Amt Type";
            this.lblAmtType.Visible = false;
            // 
            // cmbAmtType
            // 
            this.cmbAmtType.FormattingEnabled = true;
            this.cmbAmtType.Items.AddRange(new object[] {
            "Default",
            "Thousand",
            "Lakhs",
            "Crores"});
            this.cmbAmtType.Location = new System.Drawing.Point(108, 112);
            this.cmbAmtType.Name = "cmbAmtType";
            this.cmbAmtType.Size = new System.Drawing.Size(121, 21);
            this.cmbAmtType.TabIndex = 43;
            this.cmbAmtType.Visible = false;
            // 
            // lblDecimalPlaces
            // 
            this.lblDecimalPlaces.AutoSize = true;
            this.lblDecimalPlaces.Font = new System.Drawing.Font("Tahoma", 8.25F, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, ((byte)(0)));
            this.lblDecimalPlaces.ForeColor = System.Drawing.SystemColors.ControlText;
            this.lblDecimalPlaces.Location = new System.Drawing.Point(10, 90);
            this.lblDecimalPlaces.Name = "lblDecimalPlaces";
            this.lblDecimalPlaces.Size = new System.Drawing.Size(91, 13);
            this.lblDecimalPlaces.TabIndex = 46;
            this.lblDecimalPlaces.Text = "Decimal Places";
            this.lblDecimalPlaces.Visible = false;
            // 
            // xtbDecimalPlaces
            // 
            this.xtbDecimalPlaces.Alignment = 0;
            this.xtbDecimalPlaces.AllowDefaultDate = true;
            this.xtbDecimalPlaces.AllowNegative = false;
            this.xtbDecimalPlaces.AllowSpaces = false;
            this.xtbDecimalPlaces.AllowSplChars = false;
            this.xtbDecimalPlaces.Appearance = 0;
            this.xtbDecimalPlaces.AssocCtl = "";
            this.xtbDecimalPlaces.AutoCompleteMode = System.Windows.Forms.AutoCompleteMode.SuggestAppend;
            this.xtbDecimalPlaces.AutoCorrectDates = true;
            this.xtbDecimalPlaces.BackColor = System.Drawing.Color.FromArgb(191, 227, 247);
            this.xtbDecimalPlaces.BorderStyle1 = 1;
            this.xtbDecimalPlaces.CaseType = ((xtb.xtb.eCaseType)(1));
            this.xtbDecimalPlaces.DataType = ((xtb.xtb.eDataType)(6));
            this.xtbDecimalPlaces.DateMask = "dd/mm/yyyy";
            this.xtbDecimalPlaces.DecimalPlaces = 0;
            this.xtbDecimalPlaces.DefaultText = "";
            this.xtbDecimalPlaces.DisabledColor = System.Drawing.Color.FromArgb(221, 221, 221);
            this.xtbDecimalPlaces.Editable = true;
            this.xtbDecimalPlaces.FieldName = "";
            this.xtbDecimalPlaces.ForeColor = System.Drawing.Color.Gray;
            this.xtbDecimalPlaces.GotFocusColor = System.Drawing.Color.FromArgb(192, 255, 255);
            this.xtbDecimalPlaces.InlineLabel = "";
            this.xtbDecimalPlaces.Location = new System.Drawing.Point(108, 87);
            this.xtbDecimalPlaces.LockedColor = System.Drawing.Color.FromArgb(190, 222, 223);
            this.xtbDecimalPlaces.LockedForeColor = System.Drawing.Color.FromArgb(0, 0, 255);
            this.xtbDecimalPlaces.LostFocusColor = System.Drawing.Color.FromArgb(220, 240, 255);
            this.xtbDecimalPlaces.MaintainState = true;
            this.xtbDecimalPlaces.MustFillColor = System.Drawing.Color.FromArgb(191, 227, 247);
            this.xtbDecimalPlaces.Name = "xtbDecimalPlaces";
            this.xtbDecimalPlaces.Persist = false;
            this.xtbDecimalPlaces.RangeMax = 4D;
            this.xtbDecimalPlaces.RangeMin = 1D;
            this.xtbDecimalPlaces.Required = true;
            this.xtbDecimalPlaces.SaveData = true;
            this.xtbDecimalPlaces.Size = new System.Drawing.Size(27, 21);
            this.xtbDecimalPlaces.TabIndex = 45;
            this.xtbDecimalPlaces.TabOnReturnKey = true;
            this.xtbDecimalPlaces.Text = "2";
            this.xtbDecimalPlaces.TextAlign = System.Windows.Forms.HorizontalAlignment.Right;
            this.xtbDecimalPlaces.ValidData = true;
            this.xtbDecimalPlaces.ValidKeys = "";
            this.xtbDecimalPlaces.ValidKeysData = null;
            this.xtbDecimalPlaces.Visible = false;
            // 
            // lblColHeader
            // 
            this.lblColHeader.AutoSize = true;
            this.lblColHeader.Font = new System.Drawing.Font("Tahoma", 8.25F, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, ((byte)(0)));
            this.lblColHeader.ForeColor = System.Drawing.SystemColors.ControlText;
            this.lblColHeader.Location = new System.Drawing.Point(11, 40);
            this.lblColHeader.Name = "lblColHeader";
            this.lblColHeader.Size = new System.Drawing.Size(93, 13);
            this.lblColHeader.TabIndex = 48;
            this.lblColHeader.Text = "Column Header";
            // 
            // xtbColHeader
            // 
            this.xtbColHeader.Alignment = 0;
            this.xtbColHeader.AllowDefaultDate = true;
            this.xtbColHeader.AllowNegative = false;
            this.xtbColHeader.AllowSpaces = true;
            this.xtbColHeader.AllowSplChars = false;
            this.xtbColHeader.Appearance = 0;
            this.xtbColHeader.AssocCtl = "";
            this.xtbColHeader.AutoCompleteMode = System.Windows.Forms.AutoCompleteMode.SuggestAppend;
            this.xtbColHeader.AutoCorrectDates = true;
            this.xtbColHeader.BackColor = System.Drawing.Color.FromArgb(191, 227, 247);
            this.xtbColHeader.BorderStyle1 = 1;
            this.xtbColHeader.CaseType = ((xtb.xtb.eCaseType)(1));
            this.xtbColHeader.DataType = ((xtb.xtb.eDataType)(0));
            this.xtbColHeader.DateMask = "dd/mm/yyyy";
            this.xtbColHeader.DecimalPlaces = 2;
            this.xtbColHeader.DefaultText = "";
            this.xtbColHeader.DisabledColor = System.Drawing.Color.FromArgb(221, 221, 221);
            this.xtbColHeader.Editable = true;
            this.xtbColHeader.FieldName = "";
            this.xtbColHeader.ForeColor = System.Drawing.Color.Gray;
            this.xtbColHeader.GotFocusColor = System.Drawing.Color.FromArgb(192, 255, 255);
            this.xtbColHeader.InlineLabel = "";
            this.xtbColHeader.Location = new System.Drawing.Point(109, 37);
            this.xtbColHeader.LockedColor = System.Drawing.Color.FromArgb(190, 222, 223);
            this.xtbColHeader.LockedForeColor = System.Drawing.Color.FromArgb(0, 0, 255);
            this.xtbColHeader.LostFocusColor = System.Drawing.Color.FromArgb(220, 240, 255);
            this.xtbColHeader.MaintainState = true;
            this.xtbColHeader.MustFillColor = System.Drawing.Color.FromArgb(191, 227, 247);
            this.xtbColHeader.Name = "xtbColHeader";
            this.xtbColHeader.Persist = false;
            this.xtbColHeader.RangeMax = 0D;
            this.xtbColHeader.RangeMin = 0D;
            this.xtbColHeader.Required = false;
            this.xtbColHeader.SaveData = true;
            this.xtbColHeader.Size = new System.Drawing.Size(100, 21);
            this.xtbColHeader.TabIndex = 47;
            this.xtbColHeader.TabOnReturnKey = true;
            this.xtbColHeader.ValidData = true;
            this.xtbColHeader.ValidKeys = "";
            this.xtbColHeader.ValidKeysData = null;
            // 
            // frmColumn
            // 
            this.AutoScaleDimensions = new System.Drawing.SizeF(6F, 13F);
            this.AutoScaleMode = System.Windows.Forms.AutoScaleMode.Font;
            this.ClientSize = new System.Drawing.Size(295, 137);
            this.Controls.Add(this.lblColHeader);
            this.Controls.Add(this.xtbColHeader);
            this.Controls.Add(this.lblDecimalPlaces);
            this.Controls.Add(this.xtbDecimalPlaces);
            this.Controls.Add(this.lblAmtType);
            this.Controls.Add(this.cmbAmtType);
            this.Controls.Add(this.lblDataType);
            this.Controls.Add(this.cmbDataType);
            this.Controls.Add(this.lblColName);
            this.Controls.Add(this.xtbColName);
            this.Controls.Add(this.btnAdd);
            this.Name = "frmColumn";
            this.Text = "Column";
            this.Load += new System.EventHandler(this.frmColumn_Load);
            this.ResumeLayout(false);
            this.PerformLayout();
        }
    }
}
