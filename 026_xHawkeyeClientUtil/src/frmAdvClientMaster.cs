/*
 * Edits one client's advanced risk settings in memory. PopulateData copies an
 * AdvClientMasterRequest into the controls and keeps it in oAdvClientMasterRequest. Load binds
 * four zone tables to four grids that share one spot on the form. Four checkboxes act as a radio
 * group that decides which grid shows. Save copies the controls back into that same request field
 * and stamps ClientCode and ExchName onto the table rows. The caller reads the public request and
 * table fields afterwards, and nothing is persisted here.
 */
using System;
using System.Data;
using System.Windows.Forms;
using ClassLibrary;
using mdlCommon = ClassLibrary.mdlCommon;
using xHawkEyeStructures;
using DevExpress.XtraGrid;
namespace xHawkeyeClientUtil
{
	public partial class frmAdvClientMaster
	{
		public frmAdvClientMaster()
		{
			InitializeComponent();
		}
		/// <summary>
		/// The caller may set these four tables before the form loads. Load swaps any null or empty
		/// one for a blank placeholder. After Save, each holds the grid's edited rows plus the
		/// ClientCode and ExchName columns.
		/// </summary>
		public DataTable dtSPAN;
		public DataTable dtExposure;
		public DataTable dtMTM;
		public DataTable dtPositionLimit;
		/// <summary>
		/// For each of the four tables, Load builds a placeholder, keeps the caller's table if it
		/// has rows, and removes ClientCode before binding so PopulateColumns does not show it as a
		/// grid column. It then replays the handler of any checked type so that grid is shown and
		/// bound to the table just chosen, which may be the placeholder.
		/// </summary>
		private void frmAdvClientMaster_Load(object sender, System.EventArgs e)
		{
			DataTable dtSPAN_Temp = new DataTable();
			dtSPAN_Temp.Columns.Add("ZoneNo");
			dtSPAN_Temp.Columns.Add("ZoneFrom");
			dtSPAN_Temp.Columns.Add("ZoneTo");
			dtSPAN_Temp.Columns.Add("ZoneCategory");
			dtSPAN_Temp.Columns.Add("ZoneDefinition");
			// One blank row lets the grid open with a row to edit even when no zones exist yet.
			dtSPAN_Temp.Rows.Add();
			// A caller table with 3 rows is kept as is. A caller table with 0 rows is dropped and
			// replaced by this one-row placeholder.
			if (dtSPAN == null || dtSPAN.Rows.Count == 0)
				dtSPAN = dtSPAN_Temp;
			if (dtSPAN.Columns.IndexOf("ClientCode") != -1)
				dtSPAN.Columns.Remove("ClientCode");
			grdSPAN.DataSource = dtSPAN;
			grvSPAN.PopulateColumns();
			DataTable dtMTM_Temp = new DataTable();
			dtMTM_Temp.Columns.Add("ZoneNo");
			dtMTM_Temp.Columns.Add("ZoneFrom");
			dtMTM_Temp.Columns.Add("ZoneTo");
			dtMTM_Temp.Columns.Add("ZoneCategory");
			dtMTM_Temp.Columns.Add("ZoneDefinition");
			dtMTM_Temp.Rows.Add();
			if (dtMTM == null || dtMTM.Rows.Count == 0)
				dtMTM = dtMTM_Temp;
			if (dtMTM.Columns.IndexOf("ClientCode") != -1)
				dtMTM.Columns.Remove("ClientCode");
			grdMTM.DataSource = dtMTM;
			gvwMTM.PopulateColumns();
			DataTable dtExposure_Temp = new DataTable();
			dtExposure_Temp.Columns.Add("ZoneNo");
			dtExposure_Temp.Columns.Add("ZoneFrom");
			dtExposure_Temp.Columns.Add("ZoneTo");
			dtExposure_Temp.Columns.Add("ZoneCategory");
			dtExposure_Temp.Columns.Add("ZoneDefinition");
			dtExposure_Temp.Rows.Add();
			if (dtExposure == null || dtExposure.Rows.Count == 0)
				dtExposure = dtExposure_Temp;
			if (dtExposure.Columns.IndexOf("ClientCode") != -1)
				dtExposure.Columns.Remove("ClientCode");
			grdExposure.DataSource = dtExposure;
			grwExposure.PopulateColumns();
			DataTable dtPositionLimit_Temp = new DataTable();
			dtPositionLimit_Temp.Columns.Add("ZoneNo");
			dtPositionLimit_Temp.Columns.Add("ZoneFrom");
			dtPositionLimit_Temp.Columns.Add("ZoneTo");
			dtPositionLimit_Temp.Columns.Add("ZoneCategory");
			dtPositionLimit_Temp.Columns.Add("ZoneDefinition");
			dtPositionLimit_Temp.Rows.Add();
			if (dtPositionLimit == null || dtPositionLimit.Rows.Count == 0)
				dtPositionLimit = dtPositionLimit_Temp;
			if (dtPositionLimit.Columns.IndexOf("ClientCode") != -1)
				dtPositionLimit.Columns.Remove("ClientCode");
			grdPositionLimit.DataSource = dtPositionLimit;
			grvPositionLimit.PopulateColumns();
			// The order matters because each handler unchecks the other three. If SPAN and MTM
			// were both checked, the SPAN handler clears chkMTM first, so the MTM line is skipped
			// and SPAN wins.
			if (chkSPAN.Checked) chkSPAN_CheckedChanged(null, null);
			if (chkExposure.Checked) chkExposure_CheckedChanged(null, null);
			if (chkMTM.Checked) chkMTM_CheckedChanged(null, null);
			if (chkPositionLimit.Checked) chkLimit_CheckedChanged(null, null);
		}
		public event DgDataADVClientSave DataSave;
		public mdlStructures.AdvClientMasterRequest oAdvClientMasterRequest = default(mdlStructures.AdvClientMasterRequest);
		/// <summary>
		/// Hiding rather than closing keeps the instance, its tables and its request readable by
		/// the caller, and lets the form be shown again.
		/// </summary>
		private void btnClose_Click(object sender, EventArgs e)
		{
			Hide();
		}
		private void btnSave_Click(object sender, EventArgs e)
		{
			// The grids edit their bound tables, so reading DataSource back picks up those edits.
			// It also picks up whichever table the handlers or Load last bound.
			dtSPAN = (DataTable)grdSPAN.DataSource;
			dtExposure = (DataTable)grdExposure.DataSource;
			dtMTM = (DataTable)grdMTM.DataSource;
			dtPositionLimit = (DataTable)grdPositionLimit.DataSource;
			if (dtSPAN != null)
			{
				if (dtSPAN.Rows.Count > 0)
				{
					// ClientCode and ExchName are added only at save time. ClientCode is stamped on
					// every row; ExchName on the first row only, so later rows keep whatever
					// ExchName they already hold. Load removes ClientCode again so it is not shown
					// as an editable column.
					if (dtSPAN.Columns.IndexOf("ClientCode") == -1)
						dtSPAN.Columns.Add("ClientCode");
					if (dtSPAN.Columns.IndexOf("ExchName") == -1)
						dtSPAN.Columns.Add("ExchName");
					foreach (DataRow dr in dtSPAN.Rows)
						dr["ClientCode"] = oAdvClientMasterRequest.ClientCode;
					dtSPAN.Rows[0]["ExchName"] = oAdvClientMasterRequest.ExchName;
				}
			}
			// Same stamping as for dtSPAN: ClientCode on each row, ExchName on row 0 only.
			if (dtExposure != null)
			{
				if (dtExposure.Rows.Count > 0)
				{
					if (dtExposure.Columns.IndexOf("ClientCode") == -1)
						dtExposure.Columns.Add("ClientCode");
					if (dtExposure.Columns.IndexOf("ExchName") == -1)
						dtExposure.Columns.Add("ExchName");
					foreach (DataRow dr in dtExposure.Rows)
						dr["ClientCode"] = oAdvClientMasterRequest.ClientCode;
					dtExposure.Rows[0]["ExchName"] = oAdvClientMasterRequest.ExchName;
				}
			}
			if (dtMTM != null)
			{
				if (dtMTM.Rows.Count > 0)
				{
					if (dtMTM.Columns.IndexOf("ClientCode") == -1)
						dtMTM.Columns.Add("ClientCode");
					if (dtMTM.Columns.IndexOf("ExchName") == -1)
						dtMTM.Columns.Add("ExchName");
					foreach (DataRow dr in dtMTM.Rows)
						dr["ClientCode"] = oAdvClientMasterRequest.ClientCode;
					dtMTM.Rows[0]["ExchName"] = oAdvClientMasterRequest.ExchName;
				}
			}
			if (dtPositionLimit != null)
			{
				if (dtPositionLimit.Rows.Count > 0)
				{
					if (dtPositionLimit.Columns.IndexOf("ClientCode") == -1)
						dtPositionLimit.Columns.Add("ClientCode");
					if (dtPositionLimit.Columns.IndexOf("ExchName") == -1)
						dtPositionLimit.Columns.Add("ExchName");
					foreach (DataRow dr in dtPositionLimit.Rows)
						dr["ClientCode"] = oAdvClientMasterRequest.ClientCode;
					dtPositionLimit.Rows[0]["ExchName"] = oAdvClientMasterRequest.ExchName;
				}
			}
			// Every field is overwritten from the controls, even for an RMS type whose grid was
			// never shown. Fields the form does not edit, such as ClientCode and ExchName, keep
			// the values PopulateData stored.
			oAdvClientMasterRequest.ExcludeFromBrokerMargin = chkExcludeFromBrokerMargin.Checked;
			oAdvClientMasterRequest.CrossMargin = chkCrossMargin.Checked;
			oAdvClientMasterRequest.InterestRate = mdlCommon.Conv2Sng(txtIntRate.Text);
			oAdvClientMasterRequest.MTMinFundDeploy = chkMTMFundeploy.Checked;
			oAdvClientMasterRequest.MarginAlert = mdlCommon.Conv2Sng(txtMarginAlert.Text);
			oAdvClientMasterRequest.ConsiderinMarginUtilisation = cmbMarginUtil.Text;
			oAdvClientMasterRequest.MTMAlert = mdlCommon.Conv2Sng(txtMTMAlert.Text);
			oAdvClientMasterRequest.PositionLimitAlert = mdlCommon.Conv2Sng(txtPosnLimAlert.Text);
			oAdvClientMasterRequest.MarginMode = cmbMarginMode.Text;
			oAdvClientMasterRequest.AdditionalMarginMode = cmbAddMarginMode.Text;
			oAdvClientMasterRequest.AddtionalMargin = mdlCommon.Conv2Sng(txtAddMargin.Text);
			oAdvClientMasterRequest.MinimumAddtionalMargin = mdlCommon.Conv2Sng(txtMinAddMargin.Text);
			oAdvClientMasterRequest.RMSCheckedREquired = chkRMSCheckRequired.Checked;
			oAdvClientMasterRequest.SPAN = chkSPAN.Checked;
			oAdvClientMasterRequest.Exposure = chkExposure.Checked;
			oAdvClientMasterRequest.MTM = chkMTM.Checked;
			oAdvClientMasterRequest.PositionLimit = chkPositionLimit.Checked;
			oAdvClientMasterRequest.SPAN_SPAN = chkSPAN_SPAN.Checked;
			oAdvClientMasterRequest.SPAN_MTM = chkSPAN_MTM.Checked;
			oAdvClientMasterRequest.SPAN_Exposure = chkSPAN_Exposure.Checked;
			oAdvClientMasterRequest.MTM_MTM = chkMTM_MTM.Checked;
			oAdvClientMasterRequest.MTM_MTMPremium = chkMTM_MTMPremium.Checked;
			// Only the in-memory request and tables change here, so the master form's own save
			// must run to keep them.
			MessageBox.Show("Data Saved locally, Kindly Click on Master Form Save to save data");
		}
		private void chkRMSCheckRequired_CheckedChanged(object sender, System.EventArgs e)
		{
			pnlRMChk.Enabled = true;
		}
		/// <summary>
		/// Checking shows the SPAN grid and the SPAN sub-options panel, captions and enables
		/// groupControl2, and unchecks the other three types. Each of those unchecks fires that
		/// box's handler, which exits at once because it is no longer checked. Unchecking does
		/// nothing, so the last grid shown stays visible. Only this handler also enables pnlRMChk.
		/// </summary>
		private void chkSPAN_CheckedChanged(object sender, System.EventArgs e)
		{
			if (chkSPAN.Checked)
			{
				grdSPAN.Visible = true;
				pnlRMChk.Enabled = true;
				grdExposure.Visible = false;
				grdMTM.Visible = false;
				grdPositionLimit.Visible = false;
				groupControl2.Enabled = true;
				groupControl2.Text = "SPAN";
				pnlSPAN.Visible = true;
				pnlMTM.Visible = false;
				chkExposure.Checked = false;
				chkMTM.Checked = false;
				chkPositionLimit.Checked = false;
				// Binding again re-reads the field, so a table assigned after Load is shown.
				// PopulateColumns rebuilds the grid columns from that table's columns.
				grdSPAN.DataSource = dtSPAN;
				grvSPAN.PopulateColumns();
			}
		}
		/// <summary>
		/// Works like the SPAN handler but shows the Exposure grid and neither sub-options panel.
		/// </summary>
		private void chkExposure_CheckedChanged(object sender, System.EventArgs e)
		{
			if (chkExposure.Checked)
			{
				grdSPAN.Visible = false;
				grdExposure.Visible = true;
				grdMTM.Visible = false;
				grdPositionLimit.Visible = false;
				groupControl2.Enabled = true;
				groupControl2.Text = "Exposure";
				pnlSPAN.Visible = false;
				pnlMTM.Visible = false;
				chkSPAN.Checked = false;
				chkMTM.Checked = false;
				chkPositionLimit.Checked = false;
				grdExposure.DataSource = dtExposure;
				grwExposure.PopulateColumns();
			}
		}
		/// <summary>
		/// Works like the SPAN handler but shows the MTM grid with the MTM sub-options panel.
		/// </summary>
		private void chkMTM_CheckedChanged(object sender, System.EventArgs e)
		{
			if (chkMTM.Checked)
			{
				grdSPAN.Visible = false;
				grdExposure.Visible = false;
				grdMTM.Visible = true;
				grdPositionLimit.Visible = false;
				groupControl2.Enabled = true;
				groupControl2.Text = "MTM";
				pnlSPAN.Visible = false;
				pnlMTM.Visible = true;
				chkSPAN.Checked = false;
				chkExposure.Checked = false;
				chkPositionLimit.Checked = false;
				grdMTM.DataSource = dtMTM;
				gvwMTM.PopulateColumns();
			}
		}
		/// <summary>
		/// Works like the SPAN handler but shows the Position Limit grid and neither sub-options
		/// panel.
		/// </summary>
		private void chkLimit_CheckedChanged(object sender, System.EventArgs e)
		{
			if (chkPositionLimit.Checked)
			{
				grdSPAN.Visible = false;
				grdExposure.Visible = false;
				grdMTM.Visible = false;
				grdPositionLimit.Visible = true;
				groupControl2.Enabled = true;
				groupControl2.Text = "Position Limit";
				pnlSPAN.Visible = false;
				pnlMTM.Visible = false;
				chkSPAN.Checked = false;
				chkExposure.Checked = false;
				chkMTM.Checked = false;
				grdPositionLimit.DataSource = dtPositionLimit;
				grvPositionLimit.PopulateColumns();
			}
		}
		private delegate void dg_PopulateData(mdlStructures.AdvClientMasterRequest oAdvClientMasterRequest1);
		/// <summary>
		/// When called off the UI thread, this re-invokes itself on the form's thread with the same
		/// argument, and only that call touches the controls.
		/// </summary>
		public void PopulateData(mdlStructures.AdvClientMasterRequest oAdvClientMasterRequest1)
		{
			try
			{
				if (this.InvokeRequired)
				{
					dg_PopulateData d = new dg_PopulateData(PopulateData);
					object[] args = { oAdvClientMasterRequest1 };
					this.Invoke(d, args);
				}
				else
				{
					// Keeping the request lets Save write the edited values back into it,
					// including its ClientCode and ExchName.
					oAdvClientMasterRequest = oAdvClientMasterRequest1;
					chkExcludeFromBrokerMargin.Checked = oAdvClientMasterRequest.ExcludeFromBrokerMargin;
					chkCrossMargin.Checked = oAdvClientMasterRequest.CrossMargin;
					txtIntRate.Text = (oAdvClientMasterRequest.InterestRate).ToString();
					chkMTMFundeploy.Checked = oAdvClientMasterRequest.MTMinFundDeploy;
					txtMarginAlert.Text = (oAdvClientMasterRequest.MarginAlert).ToString();
					cmbMarginUtil.Text = oAdvClientMasterRequest.ConsiderinMarginUtilisation;
					txtMTMAlert.Text = (oAdvClientMasterRequest.MTMAlert).ToString();
					txtPosnLimAlert.Text = (oAdvClientMasterRequest.PositionLimitAlert).ToString();
					cmbMarginMode.Text = oAdvClientMasterRequest.MarginMode;
					cmbAddMarginMode.Text = oAdvClientMasterRequest.AdditionalMarginMode;
					txtAddMargin.Text = (oAdvClientMasterRequest.AddtionalMargin).ToString();
					txtMinAddMargin.Text = (oAdvClientMasterRequest.MinimumAddtionalMargin).ToString();
					chkRMSCheckRequired.Checked = oAdvClientMasterRequest.RMSCheckedREquired;
					// These four checkboxes are set in order, and each one set to true unchecks
					// the others. If both SPAN and Exposure are true, Exposure clears SPAN, so the
					// last true one in this order stays checked. The request's flags change only
					// at Save, when they are read back from the checkboxes.
					chkSPAN.Checked = oAdvClientMasterRequest.SPAN;
					chkExposure.Checked = oAdvClientMasterRequest.Exposure;
					chkMTM.Checked = oAdvClientMasterRequest.MTM;
					chkPositionLimit.Checked = oAdvClientMasterRequest.PositionLimit;
					chkSPAN_SPAN.Checked = oAdvClientMasterRequest.SPAN_SPAN;
					chkSPAN_MTM.Checked = oAdvClientMasterRequest.SPAN_MTM;
					chkSPAN_Exposure.Checked = oAdvClientMasterRequest.SPAN_Exposure;
					chkMTM_MTM.Checked = oAdvClientMasterRequest.MTM_MTM;
					chkMTM_MTMPremium.Checked = oAdvClientMasterRequest.MTM_MTMPremium;
				}
			}
			catch (Exception ex)
			{
				// The exception is logged and not rethrown, so controls set before the failing
				// line keep their new values.
				mdlCommon.ErrorLog(ex);
			}
		}
	}
}
