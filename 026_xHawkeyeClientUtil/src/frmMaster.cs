/*
 * Edits one kind of master record, chosen by the eMasterData value given at construction: an
 * exchange member, a holiday or a tender. Load shows only the matching panel, fills its combo
 * boxes, puts the button panel under it and sets the form height. Save builds a MasterRequest from
 * that panel and raises DataSave. Browse opens a frmMasterData dialog; a row picked there comes
 * back through ReqData1, which raises DataReq. Replies come in through PopulateData,
 * PopulateDataBrowse and ShowErrMsg, which move to the UI thread first; m_DataPopulating, shared
 * with the date handler, holds back date requests while it is set.
 */
using System;
using System.Collections.Generic;
using System.Data;
using System.Linq;
using System.Windows.Forms;
using ClassLibrary;
using DevExpress.XtraEditors;
using static xHawkEyeStructures.mdlStructures;

namespace xHawkeyeClientUtil
{
	public partial class frmMaster : XtraForm
	{


		#region Delegates


		/// <summary>
		/// Each public reply method uses its matching delegate to call itself again through Invoke
		/// when it is reached off the UI thread.
		/// </summary>
		private delegate void dg_PopulateData(DataTable dt);
		private delegate void dg_PopulateDataBrowse(DataTable dt);
		private delegate void dg_ShowErrMsg(string sErrMsg);


		#endregion

		#region Events


		/// <summary>
		/// Raised directly by Load for holidays, Browse, a pick in the browse dialog and a date
		/// edit, so a handler must be attached before any of these.
		/// </summary>
		public event DgDataReq DataReq;
		public event DgDataSave DataSave;


		#endregion

		#region Private Variables


		/// <summary>
		/// Set once at construction; it picks the panel in Load and the fields read by Save, and it
		/// is passed to the browse dialog.
		/// </summary>
		private eMasterData MasterData;
		private ToolStripMenuItem ParentMenu;
		/// <summary>
		/// Kept across Browse clicks and made again only when it is null or disposed; the reply
		/// methods pass rows on to it.
		/// </summary>
		private frmMasterData m_ofrmBrowse;
		private xCommonStruct.mdlCommon.GlobalVars m_gblvar;

		#endregion

		#region Properties

		public xCommonStruct.mdlCommon.GlobalVars gblvar
		{
			get
			{

				return m_gblvar;
			}
			set
			{
				m_gblvar = value;
			}
		}

		#endregion

		private bool m_DataPopulating = false;

        public frmMaster(ToolStripMenuItem ParentMenu, eMasterData MasterData)
		{
			InitializeComponent();
			this.MasterData = MasterData;
			this.ParentMenu = ParentMenu;
		}

        /// <summary>
        /// Every case casts a combo's SelectedItem, so a combo with nothing selected throws; the
        /// exception is logged and DataSave is not raised.
        /// </summary>
        private void btnSave_Click(object sender, EventArgs e)
		{
			try
			{
				MasterRequest request = new MasterRequest();
				switch (MasterData)
				{
					case eMasterData.ExchMember:
						request.Code = xtbExchMemberID.Text;
						request.Name = xtbExchMemberName.Text;
						request.Seg = (xCommonStruct.Custom.ExchSegment)((ClassLibrary.clsValDescPair)cmbExchMemberSeg.SelectedItem).Value;
						request.Status = (int)(eClientStatus)((ClassLibrary.clsValDescPair)cmbExchMemberStatus.SelectedItem).Value;
						break;
					case eMasterData.Holiday:
						request.Seg = (xCommonStruct.Custom.ExchSegment)((ClassLibrary.clsValDescPair)cmbHolidaySeg.SelectedItem).Value;
						request.Status = (int)(eClientStatus)((ClassLibrary.clsValDescPair)cboHolidayStatus.SelectedItem).Value;
						request.Desc = xtbHolidayDesc.Text;
						request.iDate = (int)mdlCommon.D2N(deHolidayDate.DateTime);
						break;
					case eMasterData.Tender:
						request.Seg = (xCommonStruct.Custom.ExchSegment)((ClassLibrary.clsValDescPair)cmbTenderSeg.SelectedItem).Value;
						request.Status = (int)(eClientStatus)((ClassLibrary.clsValDescPair)cmbTenderStatus.SelectedItem).Value;
						request.Name = xtbTenderSymbol.Text;
						request.TenderType = (eTenderType)((ClassLibrary.clsValDescPair)cmbTenderType.SelectedItem).Value;
						request.MgnRatePerc = mdlCommon.Conv2Sng(xtbTenderMgnRatePerc.Text);
						request.NoOfDays = mdlCommon.Conv2Int(xtbTenderNoOfDays.Text);
						break;
				}
				// Set after the switch, so every kind of record is sent as Update.
				request.AMDFlag = eAMDFlag.Update;
				DataSave(request);
			}
			catch (Exception ex)
			{
				mdlCommon.ErrorLog(ex);
			}
		}

		private void frmMaster_Load(object sender, EventArgs e)
		{
			try
			{
				// Stays 10 only if MasterData matches no case. For a member, 86 + 10 gives 96, the
				// buttons go to 111 and the form height becomes 111 + 44 + 50 = 205.
				int iPanelBottom = 10;
				MasterRequest request;
				switch (MasterData)
				{
					case eMasterData.ExchMember:
						pnlMember.Top = 10;
						pnlMember.Visible = true;
						cmbExchMemberSeg.Properties.Items.AddRange(xCommonStruct.Custom.GetAllSegmentsAllowed(gblvar));
						foreach (eClientStatus evalue in Enum.GetValues(typeof(eClientStatus)))
							cmbExchMemberStatus.Properties.Items.Add(new ClassLibrary.clsValDescPair(evalue, evalue.ToString()));
						iPanelBottom = pnlMember.Height + pnlMember.Top;
						break;
					case eMasterData.Holiday:
						pnlHoliday.Top = 10;
						pnlHoliday.Visible = true;
						// Holiday data is requested here, before the holiday combos are filled;
						// the reply arrives through PopulateData.
						request = new MasterRequest();
						request.AMDFlag = eAMDFlag.Browse;
						request.PopulateDatafor = eMasterData.Holiday;
						DataReq(request);
						cmbHolidaySeg.Properties.Items.AddRange(xCommonStruct.Custom.GetAllSegmentsAllowed(gblvar));
						foreach (eHolidayStatus evalue in Enum.GetValues(typeof(eHolidayStatus)))
							cboHolidayStatus.Properties.Items.Add(new ClassLibrary.clsValDescPair((int)evalue, evalue.ToString()));
						iPanelBottom = pnlHoliday.Height + pnlHoliday.Top;
						break;
					case eMasterData.Tender:
						pnlTender.Top = 10;
						pnlTender.Visible = true;
						cmbTenderSeg.Properties.Items.AddRange(xCommonStruct.Custom.GetAllSegmentsAllowed(gblvar));
						foreach (eClientStatus evalue in Enum.GetValues(typeof(eClientStatus)))
							cmbTenderStatus.Properties.Items.Add(new ClassLibrary.clsValDescPair(evalue, evalue.ToString()));
						foreach (eTenderType evalue in Enum.GetValues(typeof(eTenderType)))
							cmbTenderType.Items.Add(new ClassLibrary.clsValDescPair(evalue, evalue.ToString()));
						iPanelBottom = pnlTender.Height + pnlTender.Top;
						break;
				}

				pnlBtn.Top = iPanelBottom + 15;
				base.Height = pnlBtn.Top + pnlBtn.Height + 50;
				Refresh();
			}
			catch (Exception ex)
			{
				mdlCommon.ErrorLog(ex);
			}
		}

		private void btnClose_Click(object sender, EventArgs e)
		{
			Close();
		}

		private void btnBrowse_Click(object sender, EventArgs e)
		{
			try
			{
				if (m_ofrmBrowse == null || m_ofrmBrowse.IsDisposed) m_ofrmBrowse = new frmMasterData(MasterData);
				m_ofrmBrowse.Title = Text;
				MasterRequest request = new MasterRequest();
				// An Open request with no PopulateDatafor set is sent before the dialog is shown;
				// its rows reach the dialog through the reply methods.
				request.AMDFlag = eAMDFlag.Open;
				DataReq(request);
				// Attached only while ShowDialog runs, so reusing the dialog does not stack
				// handlers.
				m_ofrmBrowse.DataReq += ReqData1;
				m_ofrmBrowse.ShowDialog();
				m_ofrmBrowse.DataReq -= ReqData1;
			}
			catch (Exception ex)
			{
				mdlCommon.ErrorLog(ex);
			}
		}

		/// <summary>
		/// A non-empty client code marks a member row, and only the ID field is filled. Otherwise
		/// the row is a holiday: the segment is matched by its description with spaces removed, the
		/// first item is used when none match, and the date is parsed as yyyyMMdd.
		/// </summary>
		private void ReqData1(string sClientCode, string sDate, string sExchName, string sHolidayDesc)
		{
			// Once hidden, the dialog is skipped by PopulateDataBrowse but still gets rows from
			// PopulateData, which checks only that it exists.
			m_ofrmBrowse.Visible = false;
			MasterRequest request;
			if (!(sClientCode == ""))
			{
				xtbExchMemberID.Text = sClientCode;
			}
			else
			{
				// The flag covers only the segment change; it is cleared before the date text is
				// set, so that change can fire the date handler and send its own request.
				m_DataPopulating = true;
				int InitVal = 0;
				for (int i = 0; i <= cmbHolidaySeg.Properties.Items.Count - 1; i++)
				{
					string str = ((ClassLibrary.clsValDescPair)(cmbHolidaySeg.Properties.Items[i])).Description;
					if (str.Replace(" ", "") == sExchName)
					{
						InitVal = i;
						break;
					}
				}
				cmbHolidaySeg.SelectedIndex = InitVal;
				m_DataPopulating = false;
				deHolidayDate.Text = DateTime.ParseExact(sDate, "yyyyMMdd", System.Globalization.DateTimeFormatInfo.InvariantInfo).ToString();
				// Always picks the second status item, whatever the row held.
				cboHolidayStatus.SelectedIndex = 1;
				xtbHolidayDesc.Text = sHolidayDesc;
			}

			request = new MasterRequest();
			request.AMDFlag = eAMDFlag.BrowseAndFill;
			// For a holiday row this sends whatever the member ID field already holds.
			request.Code = xtbExchMemberID.Text;
			request.Name = sExchName;
			// A member row carries no date.
			if (sDate != "") request.iDate = mdlCommon.Conv2Int(mdlCommon.D2N(DateTime.ParseExact(sDate, "yyyyMMdd", System.Globalization.DateTimeFormatInfo.InvariantInfo)));
			DataReq(request);
		}

		#region Misc Sub & Functions

		/// <summary>
		/// Rows are passed on only while the browse dialog exists and is visible; this form's
		/// fields are never changed here.
		/// </summary>
		public void PopulateDataBrowse(DataTable dt)
		{
			try
			{
				if (InvokeRequired)
				{
					dg_PopulateDataBrowse d = new dg_PopulateDataBrowse(PopulateDataBrowse);
					Invoke(d, new object[] { dt });
				}
				else
				{
					if (dt != null || dt.Rows.Count > 0)
					{
						if (m_ofrmBrowse != null)
						{
							if (m_ofrmBrowse.Visible)
							{
								m_ofrmBrowse.PopulateData(dt);
							}
						}
					}
				}
			}
			catch (Exception ex)
			{
				mdlCommon.ErrorLog(ex);
			}
		}

		public void PopulateData(DataTable dt)
		{
			try
			{
				if (InvokeRequired)
				{
					dg_PopulateData d = new dg_PopulateData(PopulateData);
					Invoke(d, new object[] { dt });
				}
				else
				{
					// A reply ends the date request that set the flag, one without rows too.
					m_DataPopulating = false;
					if (dt != null || dt.Rows.Count > 0)
					{
						// When the dialog exists, it gets the rows, and the form's fields are
						// filled only for a single-row reply. Without the dialog, the first row
						// fills the fields.
						bool PopData = true;
						if (m_ofrmBrowse != null)
						{
							m_ofrmBrowse.PopulateData(dt);
							PopData = false;
							if (dt.Rows.Count == 1) PopData = true;
						}
						if (PopData)
						{
							// A DATAFOR value of HOLIDAY sends the first row to the holiday panel;
							// any other reply fills the member fields.
							if (dt.Columns.IndexOf("DATAFOR") != -1 && mdlCommon.Conv2Str(dt.Rows[0]["DATAFOR"]) == "HOLIDAY")
							{
								// Set so that setting the date text below does not make the date
								// handler send a new request.
								m_DataPopulating = true;
								int InitVal = 0;
								for (int i = 0; i <= cmbHolidaySeg.Properties.Items.Count - 1; i++)
								{
									int val = mdlCommon.Conv2Int(((ClassLibrary.clsValDescPair)(cmbHolidaySeg.Properties.Items[i])).Value);
									if (val == mdlCommon.Conv2Int(dt.Rows[0]["Seg"]))
									{
										InitVal = i;
										break;
									}
								}
								cmbHolidaySeg.SelectedIndex = InitVal;
								InitVal = 0;
								for (int i = 0; i <= cboHolidayStatus.Properties.Items.Count - 1; i++)
								{
									int status = mdlCommon.Conv2Int(((ClassLibrary.clsValDescPair)(cboHolidayStatus.Properties.Items[i])).Value);
									if (status == mdlCommon.Conv2Int(dt.Rows[0]["Status"]))
									{
										InitVal = i;
										break;
									}
								}
								cboHolidayStatus.SelectedIndex = InitVal;
								deHolidayDate.Text = mdlCommon.Conv2Str(dt.Rows[0]["Date"]);
								xtbHolidayDesc.Text = mdlCommon.Conv2Str(dt.Rows[0]["Desc"]);
								m_DataPopulating = false;
							}
							else
							{

								// These checks run in order, so TMCODE overrides RegionCode and
								// Name overrides ClientName when a reply carries both.
								if (dt.Columns.IndexOf("RegionCode") != -1)
								{
									xtbExchMemberID.Text = mdlCommon.Conv2Str(dt.Rows[0]["RegionCode"]);
								}
								if (dt.Columns.IndexOf("TMCODE") != -1)
								{
									xtbExchMemberID.Text = mdlCommon.Conv2Str(dt.Rows[0]["TMCODE"]);
								}
								if (dt.Columns.IndexOf("ClientName") != -1)
								{
									xtbExchMemberName.Text = mdlCommon.Conv2Str(dt.Rows[0]["ClientName"]);
								}
								if (dt.Columns.IndexOf("Name") != -1)
								{
									xtbExchMemberName.Text = mdlCommon.Conv2Str(dt.Rows[0]["Name"]);
								}
								// DataTable column lookups ignore case when no exact match exists,
								// so "seg" and "seG" find a column named "Seg".
								if (dt.Columns.IndexOf("seg") != -1)
								{
									xCommonStruct.Custom.ExchSegment seg = (xCommonStruct.Custom.ExchSegment)mdlCommon.Conv2Int(dt.Rows[0]["seG"].ToString());
									cmbExchMemberSeg.SelectedItem = seg.ToString();
									// The loop does not break, so the last item whose ToString,
									// without spaces, contains the enum name ends up selected.
									for (int i = 0; i <= cmbExchMemberSeg.Properties.Items.Count - 1; i++)
									{
										if (cmbExchMemberSeg.Properties.Items[i].ToString().Replace(" ", "").Contains(seg.ToString())) cmbExchMemberSeg.SelectedIndex = i;
									}
								}
								if (dt.Columns.IndexOf("status") != -1)
								{
									eClientStatus Status = (eClientStatus)mdlCommon.Conv2Int(dt.Rows[0]["status"].ToString());
									cmbExchMemberStatus.SelectedItem = Status.ToString();
									for (int i = 0; i <= cmbExchMemberStatus.Properties.Items.Count - 1; i++)
									{
										if (cmbExchMemberStatus.Properties.Items[i].ToString().Replace(" ", "").Contains(Status.ToString()))
											cmbExchMemberStatus.SelectedIndex = i;
									}
								}
							}
						}
					}
				}
			}
			catch (Exception ex)
			{
				mdlCommon.ErrorLog(ex);
			}
		}

		/// <summary>
		/// Clears the member and tender fields and the flag, but leaves the holiday fields as they
		/// are.
		/// </summary>
		public void ShowErrMsg(string sErrMsg)
		{
			try
			{
				if (InvokeRequired)
				{
					dg_ShowErrMsg d = new dg_ShowErrMsg(ShowErrMsg);
					Invoke(d, new object[] { sErrMsg });
				}
				else
				{
					MessageBox.Show(sErrMsg);
					xtbExchMemberID.Text = "";
					xtbExchMemberName.Text = "";
					xtbTenderMgnRatePerc.Text = "";
					xtbTenderNoOfDays.Text = "";
					xtbTenderSymbol.Text = "";
					cmbExchMemberSeg.SelectedIndex = -1;
					cmbExchMemberStatus.SelectedIndex = -1;
					m_DataPopulating = false;
				}
			}
			catch (Exception ex)
			{
				mdlCommon.ErrorLog(ex);
			}
		}


		#endregion


		/// <summary>
		/// Each change of the date asks for the holiday data of the selected segment on that date.
		/// </summary>
		private void deHolidayDate_EditValueChanged(object sender, EventArgs e)
		{
			try
			{
				// The flag is set before the request and is cleared when the reply comes,
				// an error is shown or the request fails here, so later date edits send nothing
				// while a request is outstanding.
				if (m_DataPopulating == false)
				{
					m_DataPopulating = true;
					MasterRequest request = new MasterRequest();
					// Needs a segment selected; with none, SelectedItem is null and the cast
					// throws, the exception is logged and the flag cleared.
					request.Seg = (xCommonStruct.Custom.ExchSegment)(((ClassLibrary.clsValDescPair)(cmbHolidaySeg.SelectedItem)).Value);
					request.iDate = (int)mdlCommon.D2N(deHolidayDate.DateTime);
					request.AMDFlag = eAMDFlag.BrowseAndFill;
					DataReq(request);
				}
			}
			catch (Exception ex)
			{
				m_DataPopulating = false;
				mdlCommon.ErrorLog(ex);
			}
		}
	}
}
