/*
 * Collects a list of TM code/name rows in a grid and hands it back to the caller together with a
 * client code. On load, the grid is bound to the caller's dtCMTMLink, or to a fresh five-column
 * table if that is null or empty. Add appends a row from the two text boxes to whatever table the
 * grid is bound to. Close writes ClientCode into the first row and hides the form, so the caller
 * can still read dtCMTMLink afterwards. PopulateData can rebind the grid from any thread.
 */
using System;
using System.Data;
using System.Windows.Forms;
using DevExpress.XtraEditors;
using DevExpress.XtraGrid.Views.Grid;
using DevExpress.XtraGrid.Views.Base;
using DevExpress.XtraGrid.Columns;
using ClassLibrary;

namespace xHawkeyeClientUtil
{
    public partial class frmCMTMLink
    {
        private delegate void dg_PopulateData(System.Data.DataTable dt);

        private string m_Title = "";
        public string ClientCode = "";
        public string Title
        {
            get { return m_Title; }
            // Setting Title also changes the window caption.
            set
            {
                m_Title = value;
                this.Text = value;
            }
        }

        /// <summary>
        /// May be set by the caller before the form is shown; Load replaces it only when it is null
        /// or has no rows.
        /// </summary>
        public DataTable dtCMTMLink;

        private xHawkEyeStructures.mdlStructures.eMasterData m_MasterData;
        public xHawkEyeStructures.mdlStructures.eMasterData MasterData
        {
            get { return m_MasterData; }
            set { m_MasterData = value; }
        }
        public frmCMTMLink()
        {
            InitializeComponent();
            
        }

        private void btnAdd_Click(object sender, System.EventArgs e)
        {
            try
            {
                // Throws if the grid is not bound to a DataTable; the exception is only logged.
                DataTable dtTemp = (DataTable)GridControl1.DataSource;
                DataRow dr = dtTemp.NewRow();
                dr["TMCODE"] = txtTMCode.Text;
                dr["TMName"] = txtTMName.Text;
                dtTemp.Rows.Add(dr);
                GridControl1.DataSource = dtTemp;
                GridView1.PopulateColumns();
            }
            catch (Exception ex)
            {
                ClassLibrary.mdlCommon.ErrorLog(ex);
            }
        }

        private void frmCMTMLink_Load(object sender, System.EventArgs e)
        {
            try
            {
                DataTable dtTemp = new DataTable();
                dtTemp.Columns.Add("TMCode");
                dtTemp.Columns.Add("TMName");
                // The three flag columns start empty (DBNull) on new rows, because Add fills only
                // the code and name.
                dtTemp.Columns.Add("ReconciliationReqd", typeof(bool));
                dtTemp.Columns.Add("AutoReconcilliation", typeof(bool));
                dtTemp.Columns.Add("AutoRMS", typeof(bool));
                if (dtCMTMLink == null || dtCMTMLink.Rows.Count == 0)
                    dtCMTMLink = dtTemp;
                GridControl1.DataSource = dtCMTMLink;
                GridView1.PopulateColumns();
            }
            catch (Exception ex)
            {
                ClassLibrary.mdlCommon.ErrorLog(ex);
            }
        }

        private void btnClose_Click(object sender, System.EventArgs e)
        {
            if (dtCMTMLink != null)
            {
                if (dtCMTMLink.Rows.Count > 0)
                {
                    // The column is added on first Close; later calls reuse it.
                    if (dtCMTMLink.Columns.IndexOf("ClientCode") == -1)
                        dtCMTMLink.Columns.Add("ClientCode");
                    dtCMTMLink.Rows[0]["ClientCode"] = ClientCode;
                }

            }
            // Hide keeps the instance and its table alive for the caller.
            this.Hide();
        }

        public void PopulateData(System.Data.DataTable dt)
        {
            try
            {
                // Calls from a worker thread re-enter this method on the UI thread through Invoke.
                if (this.InvokeRequired)
                {
                    dg_PopulateData d = new dg_PopulateData(PopulateData);
                    Invoke(d, new object[] { dt });
                }
                else
                {
                    GridControl1.DataSource = dt;
                    this.GridView1.PopulateColumns();
                    // The loop stops one short, so the last column stays editable; with five
                    // columns, indexes 0 to 3 become read-only.
                    for (int i = 0; i < this.GridView1.Columns.Count - 1; i++)
                    {
                        this.GridView1.Columns[i].OptionsColumn.AllowEdit = false;
                    }
                }
            }
            catch (Exception ex)
            {
                ClassLibrary.mdlCommon.ErrorLog(ex);
            }
        }
    }
}
