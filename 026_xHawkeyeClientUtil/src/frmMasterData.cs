/*
 * Shows a DataTable of master records in a read-only, filterable DevExpress grid. On double-click
 * it passes key fields of the focused row to the subscriber of DataReq, then closes. PopulateData
 * fills the grid and re-invokes itself on the UI thread when called from another thread. The
 * double-click handler picks which columns to read from the eMasterData value set in the
 * constructor or through MasterData. The table given to PopulateData must therefore contain the
 * column names that branch expects. Exceptions in either path are caught and written to the error
 * log.
 */
using System;
using System.Collections.Generic;
using System.ComponentModel;
using System.Data;
using System.Drawing;
using System.Windows.Forms;
using DevExpress.XtraEditors;
using DevExpress.XtraGrid;
using DevExpress.XtraGrid.Columns;
using DevExpress.XtraGrid.Views.Grid;
using static xHawkEyeStructures.mdlStructures;
using ClassLibrary;
using static xCommonStruct.Custom;


namespace xHawkeyeClientUtil
{
	public class frmMasterData : DevExpress.XtraEditors.XtraForm
	{

		#region "Variables"
		/// <summary>
		/// Selects which branch of the double-click handler runs and so which columns are read from
		/// the focused row.
		/// </summary>
		private eMasterData m_MasterData;
        /// <summary>
        /// Raised with four strings in a fixed order: a code, a date, an exchange or segment value,
        /// and a fourth that every branch leaves empty.
        /// </summary>
        public event DgDataReq1 DataReq;
		private string m_Title = "";
        internal DevExpress.XtraGrid.GridControl GridControl1;
        internal DevExpress.XtraGrid.Views.Grid.GridView GridView1;
		private  System.ComponentModel.IContainer components = null;
        /// <summary>
        /// Matches PopulateData's signature so the method can hand itself to Invoke when called off
        /// the UI thread.
        /// </summary>
        private delegate void dg_PopulateData(DataTable dt);
		#endregion
        #region "Constructor"
        public frmMasterData(eMasterData MasterData)
        {
            
            InitializeComponent();
            m_MasterData = MasterData;
        }
   

        #endregion
        #region "Properties"

        /// <summary>
        /// Setting the title also changes the window caption, so the two stay in step.
        /// </summary>
        public string Title
        {
            get { return m_Title; }
            set
            {
                m_Title = value;
                this.Text = value;
            }
        }

        public eMasterData MasterData
        {
            get { return m_MasterData; }
            set { m_MasterData = value; }
        }
        #endregion

		#region "Events Procedure"


        /// <summary>
        /// Each branch reads named columns from the focused row, raises DataReq and closes the
        /// form. An eMasterData value with no branch does nothing and the form stays open. A
        /// missing column or an unset row throws, and the catch logs it instead of closing.
        /// </summary>
        private void GridControl1_DoubleClick(object sender, EventArgs e)
        {
            try
            {
                if (this.MasterData == eMasterData.ClientMaster || this.MasterData == eMasterData.Client)
                {
                    string strClientCode = this.GridView1.GetDataRow(GridView1.FocusedRowHandle)["Clientcode"].ToString();
                    string strExchName = this.GridView1.GetDataRow(GridView1.FocusedRowHandle)["ExchName"].ToString();
                    DataReq(strClientCode, "", strExchName, "");
                    this.Close();
                }
                else if (this.MasterData == eMasterData.TMMaster || this.MasterData == eMasterData.ExchMember)
                {
                    string strTMCode = this.GridView1.GetDataRow(GridView1.FocusedRowHandle)["Tmcode"].ToString();
                    string strSegment = this.GridView1.GetDataRow(GridView1.FocusedRowHandle)["segment"].ToString();

                    // Replaces the segment name with its numeric enum value when it matches an
                    // ExchSegment member name. If the text matches no name, it is passed on
                    // unchanged.
                    foreach (ExchSegment objSeg in Enum.GetValues(typeof(ExchSegment)))
                    {
                        if (objSeg.ToString() == strSegment)
                        {
                            strSegment = ((int)objSeg).ToString();
                        }
                    }

                    DataReq(strTMCode, "", strSegment, "");
                    this.Close();

                }
                else if (this.MasterData == eMasterData.GroupMaster)
                {
                    // Group records are identified only by serial number, so the other three
                    // arguments stay empty.
                    string strSrNo = this.GridView1.GetDataRow(GridView1.FocusedRowHandle)["Srno"].ToString();
                    DataReq(strSrNo, "", "", "");
                    this.Close();

                }
                else if (this.MasterData == eMasterData.SauteMaster)
                {
                    string strSADeskCode = this.GridView1.GetDataRow(GridView1.FocusedRowHandle)["Symbol"].ToString();
                    string strSegment = this.GridView1.GetDataRow(GridView1.FocusedRowHandle)["segment"].ToString();

                    foreach (ExchSegment objSeg in Enum.GetValues(typeof(ExchSegment)))
                    {
                        if (objSeg.ToString() == strSegment)
                        {
                            strSegment = ((int)objSeg).ToString();
                        }
                    }
                    DataReq(strSADeskCode, "", strSegment, "");
                    this.Close();

                }
                else if (this.MasterData == eMasterData.HolidayMaster || this.MasterData == eMasterData.Holiday)
                {
                    // Holiday rows leave the code slot empty and put the date text in the second
                    // argument. Their segment text is passed as read, without the enum conversion.
                    string strDate = this.GridView1.GetDataRow(GridView1.FocusedRowHandle)["Date"].ToString();
                    string strSegment = this.GridView1.GetDataRow(GridView1.FocusedRowHandle)["segment"].ToString();
                    DataReq("", strDate, strSegment, "");
                    this.Close();

                }
            }
            catch (Exception exc)
            {
                mdlCommon.ErrorLog(exc);
            }
        }
			
        private void GridControl1_Click(object sender, EventArgs e)
        {
        }

        #endregion
        #region "Methods"
		
        /// <summary>
        /// Safe to call from any thread. A worker-thread call blocks in Invoke until the UI thread
        /// has run the same method with the same table.
        /// </summary>
        public void PopulateData(DataTable dt)
        {
            try
            {
                if (this.InvokeRequired)
                {
                    dg_PopulateData objPopulateDataToClient = new dg_PopulateData(PopulateData);
                    this.Invoke(objPopulateDataToClient, new object[] { dt });
                }
                else
                {
                    GridControl1.DataSource = dt;
                    // Builds one column per table column. It must follow the DataSource assignment
                    // so the loop below finds the new columns.
                    GridView1.PopulateColumns();
                     GridView1.ActiveFilterEnabled = true;
                    GridView1.OptionsCustomization.AllowFilter = true;
                    GridView1.OptionsView.ShowAutoFilterRow = true;
                    GridView1.OptionsView.HeaderFilterButtonShowMode = DevExpress.XtraEditors.Controls.FilterButtonShowMode.Default;
                    GridView1.OptionsFilter.AllowFilterEditor = true;
                     // Turns off in-cell editing on every generated column, so the grid only
                     // displays and selects rows.
                     for (int i = 0; i < GridView1.Columns.Count; i++)
                     {
                         this.GridView1.Columns[i].OptionsColumn.AllowEdit = false;
                     }
                }
            }
            catch (Exception exc)
            {
                mdlCommon.ErrorLog(exc);
            }
            
        }
		#endregion
		/// <summary>
		/// Disposes the designer container before the base form releases its own resources.
		/// </summary>
		protected override void Dispose(bool disposing)
		{
			if (disposing && components != null)
			{
				components.Dispose();
			}
			base.Dispose(disposing);
		}


		/// <summary>
		/// Docks the grid to fill the form and wires the click and double-click handlers to it.
		/// </summary>
		private void InitializeComponent()
		{
			this.GridControl1 = new DevExpress.XtraGrid.GridControl();
			this.GridView1 = new DevExpress.XtraGrid.Views.Grid.GridView();
			((System.ComponentModel.ISupportInitialize)this.GridControl1).BeginInit();
			((System.ComponentModel.ISupportInitialize)this.GridView1).BeginInit();
			this.SuspendLayout();
			// 
			// GridControl1
			// 
			this.GridControl1.Dock = System.Windows.Forms.DockStyle.Fill;
			this.GridControl1.Location = new System.Drawing.Point(0, 0);
			this.GridControl1.MainView = this.GridView1;
			this.GridControl1.Name = "GridControl1";
			this.GridControl1.Size = new System.Drawing.Size(650, 365);
			this.GridControl1.TabIndex = 1;
            this.GridControl1.ViewCollection.AddRange(new DevExpress.XtraGrid.Views.Base.BaseView[] {
            this.GridView1});
			this.GridControl1.Click += new System.EventHandler(this.GridControl1_Click);
			this.GridControl1.DoubleClick += new System.EventHandler(this.GridControl1_DoubleClick);
			// 
			// GridView1
			// 
			this.GridView1.GridControl = this.GridControl1;
			this.GridView1.Name = "GridView1";
			// 
			// frmMasterData
			// 
			this.AutoScaleDimensions = new System.Drawing.SizeF(6F, 13F);
			this.AutoScaleMode = System.Windows.Forms.AutoScaleMode.Font;
			this.ClientSize = new System.Drawing.Size(650, 365);
			this.Controls.Add(this.GridControl1);
			this.Name = "frmMasterData";
			this.Text = "Master";
			((System.ComponentModel.ISupportInitialize)this.GridControl1).EndInit();
			((System.ComponentModel.ISupportInitialize)this.GridView1).EndInit();
			this.ResumeLayout(false);

		}


	}
}
