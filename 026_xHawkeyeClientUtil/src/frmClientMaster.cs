/*
 * Edits one client master record and exchanges it with an outside handler through two events.
 * DataReq asks for data: a Select request fills the browse list, and an Edit request loads one
 * client. The handler answers through the PopulateData methods, which may run on another thread
 * and re-enter themselves on the UI thread through Invoke. The five DataTables and
 * oAdvClientMasterRequest are shared with the advanced-settings and CP/TM link dialogs: they are
 * pushed into a dialog when it opens and read back at Save, which raises DataSave with everything
 * gathered. gblvar must be set before Load, and both events need a subscriber before the buttons
 * are used, because they are raised without a null check.
 */
using System;
using System.Collections.Generic;
using System.Linq;
using System.Data;
using DevExpress.XtraEditors;

namespace xHawkeyeClientUtil
{
    public partial class frmClientMaster : DevExpress.XtraEditors.XtraForm
    {
        #region "Variables & Properties"

        /// <summary>
        /// Browse dialog, created on first use and reused until disposed. While it is visible,
        /// PopulateData hands incoming tables to it instead of filling this form's fields.
        /// </summary>
        private frmMasterData m_ofrmBrowse;
        /// <summary>
        /// CP/TM link dialog. Save reads its dtCMTMLink back only if the dialog has been created.
        /// </summary>
        private frmCMTMLink m_ofrmCMTMLink;
        /// <summary>
        /// Advanced-settings dialog. Either the Advance Settings button or PopulateData can create
        /// it, so settings from a loaded record have somewhere to live before the user opens it.
        /// </summary>
        private frmAdvClientMaster m_ofrmAdvClientMaster;
        /// <summary>
        /// Save builds a new request here on each click. PopulateData also copies loaded values
        /// into whichever instance this field holds at that moment.
        /// </summary>
        private xHawkEyeStructures.mdlStructures.ClientMasterRequest stReq;
        /// <summary>
        /// The tables start out empty, so Save has something to pass even when neither the handler
        /// nor a child dialog has supplied rows. Each PopulateData* method replaces the whole
        /// reference.
        /// </summary>
        private DataTable dtSPAN = new DataTable();
        private DataTable dtExposure = new DataTable();
        private DataTable dtMTM = new DataTable();
        private DataTable dtPositionLimit = new DataTable();
        private DataTable dtCMTMLink = new DataTable();
        /// <summary>
        /// Advanced-settings request. Save takes it from the advanced dialog, and PopulateData
        /// fills its members from a loaded row.
        /// </summary>
        private xHawkEyeStructures.mdlStructures.AdvClientMasterRequest oAdvClientMasterRequest;
        /// <summary>
        /// Load passes this to GetAllSegmentsAllowed to fill the exchange combo, so it has to be
        /// assigned before the form is shown.
        /// </summary>
        private xCommonStruct.mdlCommon.GlobalVars m_gblvar;

        public short Seg
        {
            get { return m_Seg; }
            set { m_Seg = value; }
        }
        private short m_Seg = 0;

        public xCommonStruct.mdlCommon.GlobalVars gblvar
        {
            get { return m_gblvar; }
            set { m_gblvar = value; }
        }

        /// <summary>
        /// Raised with a ClientMasterRequest whose AMDFlag tells the handler what to send back.
        /// Browse sends Select. Leaving the client code box, or picking a row in the browse list,
        /// sends Edit.
        /// </summary>
        public event DgDataClientReq DataReq;
        /// <summary>
        /// Arguments go in a fixed order: main request, advanced request, then the SPAN, exposure,
        /// MTM, position limit and CP/TM link tables.
        /// </summary>
        public event DgDataClientSave DataSave;
        #endregion

        #region "Constructor"
        /// <summary>
        /// Only builds the controls. The exchange and status combos have no designer items and stay
        /// empty until Load fills them.
        /// </summary>
        public frmClientMaster()
        {
            InitializeComponent();
        }
        #endregion

        #region "Events"

        #region Save
        /// <summary>
        /// Gathers every field into a fresh ClientMasterRequest and raises DataSave. Child-dialog
        /// data is included only for dialogs that exist.
        /// </summary>
        private void btnSave_Click(object sender, EventArgs e)
        {
            // Only these two combos are required. Their SelectedItem is cast to clsValDescPair
            // below, while every other combo goes through Conv2Str.
            if (this.cmbExchName.SelectedItem == null || this.cmbStatus.SelectedItem == null)
            {
                System.Windows.Forms.MessageBox.Show("Select an exchange and a status.");
                return;
            }
            stReq = new xHawkEyeStructures.mdlStructures.ClientMasterRequest();
            stReq.ClientCode = txtClientCd.Text;
            stReq.ClientName = txtClientName.Text;
            stReq.RegionCode = txtRegionCode.Text;
            stReq.BranchCode = txtBranchCd.Text;
            stReq.FamilyCode = txtFamilyCode.Text;
            stReq.CurrCode = txtCurrCd.Text;
            // The item comes from the fixed category strings set in the designer.
            stReq.CLPosnCat = ClassLibrary.mdlCommon.Conv2Str(this.cmbCLPosnCat.SelectedItem);

            object[] obj = xCommonStruct.Custom.GetAllSegmentsAllowed(gblvar);
            // The exchange combo holds value/description pairs loaded from the allowed segments;
            // the pair's value is cast to ExchSegment. Save returns earlier when nothing is selected.
            stReq.Seg = ((xCommonStruct.Custom.ExchSegment)((ClassLibrary.clsValDescPair)this.cmbExchName.SelectedItem).Value);
            stReq.TradingCode = this.txtTradingCode.Text;
            stReq.CPCode = this.txtCPCode.Text;
            // The designer offers exactly two items here, "CP" and "TM".
            stReq.ClientType = ClassLibrary.mdlCommon.Conv2Str(this.cmbClientType.SelectedItem);

            stReq.Add1 = this.txtAdd1.Text;
            stReq.Add2 = this.txtAdd2.Text;
            stReq.Add3 = this.txtAdd3.Text;
            stReq.Add4 = this.txtAdd4.Text;
            stReq.PhnNo = this.txtPhnNo.Text;
            stReq.MobNo = this.txtMobileNo.Text;
            stReq.EmailId = this.txtEmailId.Text;
            // The limit type is read even while its combo is hidden. The combo is only shown for
            // CP, so a value picked earlier, or loaded earlier, is still sent.
            stReq.LimitType = ClassLibrary.mdlCommon.Conv2Str(this.cboLimitType.SelectedItem);

            // The pair's value is the boxed eClientStatus that Load stored, so the cast gets back
            // the enum member.
            stReq.Status = ((xHawkEyeStructures.mdlStructures.eClientStatus)((ClassLibrary.clsValDescPair)this.cmbStatus.SelectedItem).Value);

            // Every save sends A_Insert, including saves of a record that was loaded through an
            // Edit request.
            stReq.AMDFlag = xHawkEyeStructures.mdlStructures.eAMDFlag.A_Insert;

            //Advance Settings

            if (m_ofrmAdvClientMaster != null)
            {
                // Uses the dialog's own request object and tables, which replace this form's
                // fields. The client code is copied over so it matches the main form even if the
                // text box changed after the dialog was last shown.
                oAdvClientMasterRequest = m_ofrmAdvClientMaster.oAdvClientMasterRequest;
                oAdvClientMasterRequest.ClientCode = stReq.ClientCode;
                dtSPAN = m_ofrmAdvClientMaster.dtSPAN;
                dtExposure = m_ofrmAdvClientMaster.dtExposure;
                dtMTM = m_ofrmAdvClientMaster.dtMTM;
                dtPositionLimit = m_ofrmAdvClientMaster.dtPositionLimit;
            }
            // If the link dialog was never opened, dtCMTMLink stays as it is: empty, or whatever
            // PopulateDataCMTMLink last stored.
            if (m_ofrmCMTMLink != null)
            {
                dtCMTMLink = m_ofrmCMTMLink.dtCMTMLink;
            }
            DataSave(stReq,oAdvClientMasterRequest, dtSPAN,dtExposure, dtMTM, dtPositionLimit, dtCMTMLink);
        }

        #endregion

        #region Browse

        /// <summary>
        /// Requests the client list and shows the browse dialog modally. PopulateData decides where
        /// a table goes by checking m_ofrmBrowse.Visible, so the Select reply reaches the list only
        /// if it is processed while the dialog is visible.
        /// </summary>
        private void btnBrowse_Click(object sender, EventArgs e)
        {
            try
            {
                if ((m_ofrmBrowse == null) || m_ofrmBrowse.IsDisposed)
                    m_ofrmBrowse = new frmMasterData(xHawkEyeStructures.mdlStructures.eMasterData.Client);
                m_ofrmBrowse.Title = "Client Master";
                // This local shadows the field, so browsing leaves the request built by Save
                // untouched.
                xHawkEyeStructures.mdlStructures.ClientMasterRequest stReq = new xHawkEyeStructures.mdlStructures.ClientMasterRequest();
                stReq.AMDFlag = xHawkEyeStructures.mdlStructures.eAMDFlag.Select;
                DataReq(stReq);
                // The handler is removed before it is added. Because the dialog is reused, this
                // keeps one subscription, so ReqData1 runs once per pick instead of once per
                // earlier opening.
                m_ofrmBrowse.DataReq -= new DgDataReq1(ReqData1);
                m_ofrmBrowse.DataReq += new DgDataReq1(ReqData1);
                m_ofrmBrowse.ShowDialog();
            }
            catch (Exception ex)
            {
                ClassLibrary.mdlCommon.ErrorLog(ex);
            }
        }
        #endregion

        #region Advance Settings
        /// <summary>
        /// Pushes the current tables, client code and exchange into the advanced dialog, then shows
        /// it modally. Whatever the user changes is collected from the dialog at Save.
        /// </summary>
        private void btnAdvSettings_Click(object sender, EventArgs e)
        {

            try
            {
                if ((m_ofrmAdvClientMaster == null) || m_ofrmAdvClientMaster.IsDisposed)
                    m_ofrmAdvClientMaster = new frmAdvClientMaster();
                m_ofrmAdvClientMaster.dtSPAN = dtSPAN;
                m_ofrmAdvClientMaster.dtExposure = dtExposure;
                m_ofrmAdvClientMaster.dtMTM = dtMTM;
                m_ofrmAdvClientMaster.dtPositionLimit = dtPositionLimit;
                // This writes to the dialog's oAdvClientMasterRequest member directly. ExchName
                // gets the combo's display text, not the segment value that Save uses.
                m_ofrmAdvClientMaster.oAdvClientMasterRequest.ClientCode = txtClientCd.Text;
                m_ofrmAdvClientMaster.oAdvClientMasterRequest.ExchName = cmbExchName.Text;
                m_ofrmAdvClientMaster.ShowDialog();
            }
            catch (Exception ex)
            {
                ClassLibrary.mdlCommon.ErrorLog(ex);
            }
        }

        #endregion

        #region textChanged

        private void txtClientCd_EditValueChanged(object sender, EventArgs e)
        {
        }
        #endregion

        #region btn CMTM Link Click

        /// <summary>
        /// The button is visible only while client type is CP. It hands the current link table and
        /// client code to the dialog before showing it modally.
        /// </summary>
        private void btnCMTMLink_Click(object sender, EventArgs e)
        {
            if ((m_ofrmCMTMLink == null) || m_ofrmCMTMLink.IsDisposed)
                m_ofrmCMTMLink = new frmCMTMLink();
            m_ofrmCMTMLink.Title = "CM-TM Link";
            m_ofrmCMTMLink.dtCMTMLink = dtCMTMLink;
            m_ofrmCMTMLink.ClientCode = txtClientCd.Text;
            m_ofrmCMTMLink.ShowDialog();
        }
    
        #endregion


        /// <summary>
        /// Both cmbClientType and cboLimitType are wired to this handler, and either way it reads
        /// cmbClientType.Text. With "CP" the link button, limit label and limit combo are shown.
        /// With "TM" or nothing selected, all three are hidden.
        /// </summary>
        private void cmbClientType_SelectedIndexChanged(object sender, EventArgs e)
        {
            try
            {
                btnCMTMLink.Visible = this.cmbClientType.Text == "CP";
                lblLimitType.Visible = this.cmbClientType.Text == "CP";
                cboLimitType.Visible = this.cmbClientType.Text == "CP";
            }
            catch (Exception ex)
            {
                ClassLibrary.mdlCommon.ErrorLog(ex);
            }
        }

        #region Load
        /// <summary>
        /// Fills the two combos that have no designer items. Exchange items come from the allowed
        /// segments. Status items are one clsValDescPair per eClientStatus member, holding the
        /// boxed member and its name. Save casts these values back, and PopulateData matches on
        /// their text.
        /// </summary>
        private void frmClientMaster_Load(object sender, EventArgs e)
        {
            //Segments
            cmbExchName.Properties.Items.AddRange(xCommonStruct.Custom.GetAllSegmentsAllowed(gblvar));

            //Client Status
            foreach (object o in Enum.GetValues(typeof(xHawkEyeStructures.mdlStructures.eClientStatus)))
                this.cmbStatus.Properties.Items.Add(new ClassLibrary.clsValDescPair(o, o.ToString()));
        }
        #endregion

        #region Cls
        private void btnClose_Click(object sender, EventArgs e)
        {
            this.Close();
        }
        #endregion

        #region leave
        /// <summary>
        /// Whitespace-only text counts as blank because of Trim, so "  " sends nothing. Non-blank
        /// text is sent untrimmed: " C1 " goes out as " C1 ". The reply arrives in PopulateData.
        /// </summary>
        private void txtClientCd_Leave(object sender, EventArgs e)
        {
            try
            {
                if (txtClientCd.Text.Trim() != "")
                {
                    // This local shadows the field. Unlike ReqData1, this path sets no ExchName.
                    xHawkEyeStructures.mdlStructures.ClientMasterRequest stReq = new xHawkEyeStructures.mdlStructures.ClientMasterRequest();
                    stReq.AMDFlag = xHawkEyeStructures.mdlStructures.eAMDFlag.Edit;
                    stReq.ClientCode = txtClientCd.Text;
                    DataReq(stReq);
                }
            }
            catch (Exception ex)
            {
                ClassLibrary.mdlCommon.ErrorLog(ex);
            }
        }
        #endregion
        #endregion

        #region "Methods"

        /// <summary>
        /// Callback the browse dialog raises when a row is picked. Hiding the dialog first is
        /// required: it makes m_ofrmBrowse.Visible false, so PopulateData fills this form's fields
        /// with the Edit reply instead of sending it back to the list.
        /// </summary>
        private void ReqData1(string sClientCode, string sDate, string sExchName, string sHolidayDesc)
        {
            m_ofrmBrowse.Visible = false;
            txtClientCd.Text = sClientCode;

            xHawkEyeStructures.mdlStructures.ClientMasterRequest stReq = new xHawkEyeStructures.mdlStructures.ClientMasterRequest();
            stReq.AMDFlag = xHawkEyeStructures.mdlStructures.eAMDFlag.Edit;
            stReq.ClientCode = txtClientCd.Text;
            stReq.ExchName = sExchName;
            DataReq(stReq);
        }
        #endregion

        #region "PopulateData"

        /// <summary>
        /// Takes the handler's reply. If the browse dialog is visible, the table goes there.
        /// Otherwise only row 0 is read, in three passes: into the controls, into stReq, and into
        /// oAdvClientMasterRequest, which is then pushed to the advanced dialog. Each column is
        /// optional. A missing column leaves its control or member unchanged.
        /// </summary>
        private delegate void dg_PopulateData(DataTable dt);
        public void PopulateData(DataTable dt)
        {
            try
            {
                // A call from a worker thread is re-run on the UI thread through Invoke, which
                // blocks until that run finishes. Only the UI-thread branch touches controls.
                if (InvokeRequired)
                {
                    dg_PopulateData d = new dg_PopulateData(PopulateData);
                    Invoke(d, new object[] { dt });
                }
                else
                {
                    if ((dt != null) || (dt.Rows.Count > 0))
                    {

                        // The browse list and the client fields never both take the same table.
                        bool bFillClientFields = true;

                        if (m_ofrmBrowse != null)
                        {
                            if (m_ofrmBrowse.Visible)
                            {
                                m_ofrmBrowse.PopulateData(dt);
                                bFillClientFields = false;
                            }
                        }

                        if (bFillClientFields)
                        {
                            // Each column is looked up by name, so a table that holds only some
                            // columns fills only those fields.
                            if (!(dt.Columns.IndexOf("RegionCode") == -1))
                            {
                                txtRegionCode.Text = ClassLibrary.mdlCommon.Conv2Str(dt.Rows[0]["RegionCode"]);
                            }
                            if (!(dt.Columns.IndexOf("ClientName") == -1))
                            {
                                txtClientName.Text = ClassLibrary.mdlCommon.Conv2Str(dt.Rows[0]["ClientName"]);
                            }
                            if (!(dt.Columns.IndexOf("BranchCode") == -1))
                            {
                                txtBranchCd.Text = ClassLibrary.mdlCommon.Conv2Str(dt.Rows[0]["BranchCode"]);
                            }
                            if (!(dt.Columns.IndexOf("FamilyCode") == -1))
                            {
                                txtFamilyCode.Text = ClassLibrary.mdlCommon.Conv2Str(dt.Rows[0]["FamilyCode"]);
                            }
                            if (!(dt.Columns.IndexOf("CurrCode") == -1))
                            {
                                txtCurrCd.Text = ClassLibrary.mdlCommon.Conv2Str(dt.Rows[0]["CurrCode"]);
                            }
                            if (!(dt.Columns.IndexOf("ClientPosnCat") == -1))
                            {
                                // A match is expected only when the stored text equals one of the
                                // fixed designer strings, such as "MF".
                                cmbCLPosnCat.SelectedItem = ClassLibrary.mdlCommon.Conv2Str(dt.Rows[0]["ClientPosnCat"]);
                            }
                            if (!(dt.Columns.IndexOf("seg") == -1))
                            {
                                // The stored number is cast to ExchSegment, and its name is
                                // matched against the item text with spaces removed. An item shown
                                // as "X Y" matches the name "XY". The loop does not break, so if
                                // several items contain the name, the last one wins.
                                xCommonStruct.Custom.ExchSegment eSeg =
                                        (xCommonStruct.Custom.ExchSegment)ClassLibrary.mdlCommon.Conv2Int(dt.Rows[0]["seG"].ToString());

                                cmbExchName.SelectedItem = eSeg.ToString();
                                for (int i = 0; i <= cmbExchName.Properties.Items.Count - 1; i++)
                                {
                                    if (cmbExchName.Properties.Items[i].ToString().Replace(" ", "").Contains(eSeg.ToString()))
                                        cmbExchName.SelectedIndex = i;
                                }
                            }
                            if (!(dt.Columns.IndexOf("status") == -1))
                            {
                                // Status follows the same pattern, matching on each pair's
                                // ToString text with spaces removed. As with the segment loop, the
                                // last item that contains the name is selected.
                                xHawkEyeStructures.mdlStructures.eClientStatus eStatus = (xHawkEyeStructures.mdlStructures.eClientStatus)ClassLibrary.mdlCommon.Conv2Int(dt.Rows[0]["status"].ToString());
                                cmbStatus.SelectedItem = eStatus.ToString();
                                for (int i = 0; i <= cmbStatus.Properties.Items.Count - 1; i++)
                                {
                                    if (((ClassLibrary.clsValDescPair)cmbStatus.Properties.Items[i]).ToString().Replace(" ", "").Contains(eStatus.ToString()))
                                        cmbStatus.SelectedIndex = i;
                                }
                            }
                            if (!(dt.Columns.IndexOf("TradingCode") == -1))
                            {
                                txtTradingCode.Text = ClassLibrary.mdlCommon.Conv2Str(dt.Rows[0]["TradingCode"]);
                            }
                            if (!(dt.Columns.IndexOf("CPCode") == -1))
                            {
                                txtCPCode.Text = ClassLibrary.mdlCommon.Conv2Str(dt.Rows[0]["CPCode"]);
                            }

                            // Needs an exact text match with "CP" or "TM". On no match the current
                            // selection is kept. Setting SelectedIndex raises
                            // SelectedIndexChanged, which shows or hides the CP-only controls.
                            if (!(dt.Columns.IndexOf("ClientType") == -1))
                            {
                                for (int i = 0; i <= cmbClientType.Properties.Items.Count - 1; i++)
                                {
                                    if (cmbClientType.Properties.Items[i].ToString() == ClassLibrary.mdlCommon.Conv2Str(dt.Rows[0]["ClientType"]))
                                        cmbClientType.SelectedIndex = i;
                                }
                            }
                            if (!(dt.Columns.IndexOf("Address1") == -1))
                            {
                                txtAdd1.Text = ClassLibrary.mdlCommon.Conv2Str(dt.Rows[0]["Address1"]);
                            }
                            if (!(dt.Columns.IndexOf("Address2") == -1))
                            {
                                txtAdd2.Text = ClassLibrary.mdlCommon.Conv2Str(dt.Rows[0]["Address2"]);
                            }
                            if (!(dt.Columns.IndexOf("Address3") == -1))
                            {
                                txtAdd3.Text = ClassLibrary.mdlCommon.Conv2Str(dt.Rows[0]["Address3"]);
                            }
                            if (!(dt.Columns.IndexOf("Address4") == -1))
                            {
                                txtAdd4.Text = ClassLibrary.mdlCommon.Conv2Str(dt.Rows[0]["Address4"]);
                            }
                            if (!(dt.Columns.IndexOf("PhoneNo") == -1))
                            {
                                txtPhnNo.Text = ClassLibrary.mdlCommon.Conv2Str(dt.Rows[0]["PhoneNo"]);
                            }
                            if (!(dt.Columns.IndexOf("MobileNo") == -1))
                            {
                                txtMobileNo.Text = ClassLibrary.mdlCommon.Conv2Str(dt.Rows[0]["MobileNo"]);
                            }
                            if (!(dt.Columns.IndexOf("EmailId") == -1))
                            {
                                txtEmailId.Text = ClassLibrary.mdlCommon.Conv2Str(dt.Rows[0]["EmailId"]);
                            }
                            if (!(dt.Columns.IndexOf("PositionLimitCPTM") == -1))
                            {
                                // Assigns Text directly, unlike the index loop used for client
                                // type.
                                cboLimitType.Text = ClassLibrary.mdlCommon.Conv2Str(dt.Rows[0]["PositionLimitCPTM"]);
                            }
                            if (!(dt.Columns.IndexOf("RegionCode") == -1))
                            {
                                // Second pass: the same columns are copied into the request.
                                // ExchName appears only in this pass, and segment and status are
                                // not copied into the request at all.
                                stReq.RegionCode = ClassLibrary.mdlCommon.Conv2Str(dt.Rows[0]["RegionCode"]);
                            }
                            if (!(dt.Columns.IndexOf("ClientName") == -1))
                            {
                                stReq.ClientName = ClassLibrary.mdlCommon.Conv2Str(dt.Rows[0]["ClientName"]);
                            }
                            if (!(dt.Columns.IndexOf("BranchCode") == -1))
                            {
                                stReq.BranchCode = ClassLibrary.mdlCommon.Conv2Str(dt.Rows[0]["BranchCode"]);
                            }
                            if (!(dt.Columns.IndexOf("FamilyCode") == -1))
                            {
                                stReq.FamilyCode = ClassLibrary.mdlCommon.Conv2Str(dt.Rows[0]["FamilyCode"]);
                            }
                            if (!(dt.Columns.IndexOf("CurrCode") == -1))
                            {
                                stReq.CurrCode = ClassLibrary.mdlCommon.Conv2Str(dt.Rows[0]["CurrCode"]);
                            }
                            if (!(dt.Columns.IndexOf("ClientPosnCat") == -1))
                            {
                                stReq.CLPosnCat = ClassLibrary.mdlCommon.Conv2Str(dt.Rows[0]["ClientPosnCat"]);
                            }
                            if (!(dt.Columns.IndexOf("ExchName") == -1))
                            {
                                stReq.ExchName = ClassLibrary.mdlCommon.Conv2Str(dt.Rows[0]["ExchName"]);
                            }

                            if (!(dt.Columns.IndexOf("TradingCode") == -1))
                            {
                                stReq.TradingCode = ClassLibrary.mdlCommon.Conv2Str(dt.Rows[0]["TradingCode"]);
                            }
                            if (!(dt.Columns.IndexOf("CPCode") == -1))
                            {
                                stReq.CPCode = ClassLibrary.mdlCommon.Conv2Str(dt.Rows[0]["CPCode"]);
                            }

                            if (!(dt.Columns.IndexOf("ClientType") == -1))
                            {
                                stReq.ClientType = ClassLibrary.mdlCommon.Conv2Str(dt.Rows[0]["ClientType"]);
                            }
                            if (!(dt.Columns.IndexOf("Address1") == -1))
                            {
                                stReq.Add1 = ClassLibrary.mdlCommon.Conv2Str(dt.Rows[0]["Address1"]);
                            }
                            if (!(dt.Columns.IndexOf("Address2") == -1))
                            {
                                stReq.Add2 = ClassLibrary.mdlCommon.Conv2Str(dt.Rows[0]["Address2"]);
                            }
                            if (!(dt.Columns.IndexOf("Address3") == -1))
                            {
                                stReq.Add3 = ClassLibrary.mdlCommon.Conv2Str(dt.Rows[0]["Address3"]);
                            }
                            if (!(dt.Columns.IndexOf("Address4") == -1))
                            {
                                stReq.Add4 = ClassLibrary.mdlCommon.Conv2Str(dt.Rows[0]["Address4"]);
                            }
                            if (!(dt.Columns.IndexOf("PhoneNo") == -1))
                            {
                                stReq.PhnNo = ClassLibrary.mdlCommon.Conv2Str(dt.Rows[0]["PhoneNo"]);
                            }
                            if (!(dt.Columns.IndexOf("MobileNo") == -1))
                            {
                                stReq.MobNo = ClassLibrary.mdlCommon.Conv2Str(dt.Rows[0]["MobileNo"]);
                            }
                            if (!(dt.Columns.IndexOf("EmailId") == -1))
                            {
                                stReq.EmailId = ClassLibrary.mdlCommon.Conv2Str(dt.Rows[0]["EmailId"]);
                            }
                            if (!(dt.Columns.IndexOf("PositionLimitCPTM") == -1))
                            {
                                stReq.LimitType = ClassLibrary.mdlCommon.Conv2Str(dt.Rows[0]["PositionLimitCPTM"]);
                            }
                            // Advance Settings

                            if (!(dt.Columns.IndexOf("ExcludeFromBrokerMargin") == -1))
                            {
                                // Flag columns go through Conv2Int16 into underscore-prefixed
                                // members. Rates and margins go through Conv2Sng, and the mode
                                // columns are taken as strings.
                                oAdvClientMasterRequest._ExcludeFromBrokerMargin = ClassLibrary.mdlCommon.Conv2Int16(dt.Rows[0]["ExcludeFromBrokerMargin"]);
                            }
                            if (!(dt.Columns.IndexOf("CrossMargin") == -1))
                            {
                                oAdvClientMasterRequest._CrossMargin = ClassLibrary.mdlCommon.Conv2Int16(dt.Rows[0]["CrossMargin"]);
                            }
                            if (!(dt.Columns.IndexOf("InterestRate") == -1))
                            {
                                oAdvClientMasterRequest.InterestRate = ClassLibrary.mdlCommon.Conv2Sng(dt.Rows[0]["InterestRate"]);
                            }
                            if (!(dt.Columns.IndexOf("MTMinFundDeploy") == -1))
                            {
                                oAdvClientMasterRequest._MTMinFundDeploy = ClassLibrary.mdlCommon.Conv2Int16(dt.Rows[0]["MTMinFundDeploy"]);
                            }
                            if (!(dt.Columns.IndexOf("MarginAlert") == -1))
                            {
                                oAdvClientMasterRequest.MarginAlert = ClassLibrary.mdlCommon.Conv2Sng(dt.Rows[0]["MarginAlert"]);
                            }
                            if (!(dt.Columns.IndexOf("PositionlimitAlert") == -1))
                            {
                                oAdvClientMasterRequest.PositionLimitAlert = ClassLibrary.mdlCommon.Conv2Sng(dt.Rows[0]["PositionlimitAlert"]);
                            }
                            if (!(dt.Columns.IndexOf("ConsiderinMarginUtilisation") == -1))
                            {
                                oAdvClientMasterRequest.ConsiderinMarginUtilisation = ClassLibrary.mdlCommon.Conv2Str(dt.Rows[0]["ConsiderinMarginUtilisation"]);
                            }
                            if (!(dt.Columns.IndexOf("Suspended") == -1))
                            {
                                oAdvClientMasterRequest._Suspended = ClassLibrary.mdlCommon.Conv2Int16(dt.Rows[0]["Suspended"]);
                            }
                            if (!(dt.Columns.IndexOf("MarginMode") == -1))
                            {
                                oAdvClientMasterRequest.MarginMode = ClassLibrary.mdlCommon.Conv2Str(dt.Rows[0]["MarginMode"]);
                            }
                            if (!(dt.Columns.IndexOf("AdditionalMarginMode") == -1))
                            {
                                oAdvClientMasterRequest.AdditionalMarginMode = ClassLibrary.mdlCommon.Conv2Str(dt.Rows[0]["AdditionalMarginMode"]);
                            }
                            if (!(dt.Columns.IndexOf("AddtionalMargin") == -1))
                            {
                                oAdvClientMasterRequest.AddtionalMargin = ClassLibrary.mdlCommon.Conv2Sng(dt.Rows[0]["AddtionalMargin"]);
                            }
                            if (!(dt.Columns.IndexOf("MinimumAddtionalMargin") == -1))
                            {
                                oAdvClientMasterRequest.MinimumAddtionalMargin = ClassLibrary.mdlCommon.Conv2Sng(dt.Rows[0]["MinimumAddtionalMargin"]);
                            }
                            if (!(dt.Columns.IndexOf("RMSCheckedREquired") == -1))
                            {
                                oAdvClientMasterRequest._RMSCheckedREquired = ClassLibrary.mdlCommon.Conv2Int16(dt.Rows[0]["RMSCheckedREquired"]);
                            }
                            if (!(dt.Columns.IndexOf("SPAN") == -1))
                            {
                                oAdvClientMasterRequest._SPAN = ClassLibrary.mdlCommon.Conv2Int16(dt.Rows[0]["SPAN"]);
                            }
                            if (!(dt.Columns.IndexOf("Exposure") == -1))
                            {
                                oAdvClientMasterRequest._Exposure = ClassLibrary.mdlCommon.Conv2Int16(dt.Rows[0]["Exposure"]);
                            }
                            if (!(dt.Columns.IndexOf("MTM") == -1))
                            {
                                oAdvClientMasterRequest._MTM = ClassLibrary.mdlCommon.Conv2Int16(dt.Rows[0]["MTM"]);
                            }
                            if (!(dt.Columns.IndexOf("PositionLimit") == -1))
                            {
                                oAdvClientMasterRequest._PositionLimit = ClassLibrary.mdlCommon.Conv2Int16(dt.Rows[0]["PositionLimit"]);
                            }
                            if (!(dt.Columns.IndexOf("SPAN_SPAN") == -1))
                            {
                                oAdvClientMasterRequest._SPAN_SPAN = ClassLibrary.mdlCommon.Conv2Int16(dt.Rows[0]["SPAN_SPAN"]);
                            }
                            if (!(dt.Columns.IndexOf("SPAN_MTMLoss") == -1))
                            {
                                // Column names and member names differ here: SPAN_MTMLoss feeds
                                // _SPAN_MTM, and SPAN_NetPremium feeds _SPAN_Exposure. Keep this
                                // pairing when renaming either side.
                                oAdvClientMasterRequest._SPAN_MTM = ClassLibrary.mdlCommon.Conv2Int16(dt.Rows[0]["SPAN_MTMLoss"]);
                            }
                            if (!(dt.Columns.IndexOf("SPAN_NetPremium") == -1))
                            {
                                oAdvClientMasterRequest._SPAN_Exposure = ClassLibrary.mdlCommon.Conv2Int16(dt.Rows[0]["SPAN_NetPremium"]);
                            }
                            if (!(dt.Columns.IndexOf("MTM_MTM") == -1))
                            {
                                oAdvClientMasterRequest._MTM_MTM = ClassLibrary.mdlCommon.Conv2Int16(dt.Rows[0]["MTM_MTM"]);
                            }
                            if (!(dt.Columns.IndexOf("MTM_MTMPremium") == -1))
                            {
                                oAdvClientMasterRequest._MTM_MTMPremium = ClassLibrary.mdlCommon.Conv2Int16(dt.Rows[0]["MTM_MTMPremium"]);
                            }

                            // The dialog is created if missing so the loaded settings are kept
                            // even if Advance Settings is never clicked. Because it then exists,
                            // Save picks up its request.
                            if ((m_ofrmAdvClientMaster == null) || m_ofrmAdvClientMaster.IsDisposed)
                                m_ofrmAdvClientMaster = new frmAdvClientMaster();

                            m_ofrmAdvClientMaster.PopulateData(oAdvClientMasterRequest);
                        }
                    }
                }
            }
            catch (Exception ex)
            {
                ClassLibrary.mdlCommon.ErrorLog(ex);
            }
        }

        private delegate void dg_PopulateDataSPAN(DataTable dt);
        /// <summary>
        /// Stores the SPAN table for the next time Advance Settings is opened. At Save, an existing
        /// advanced dialog's dtSPAN takes precedence over this field.
        /// </summary>
        public void PopulateDataSPAN(DataTable dt)
        {
            try
            {
                if (InvokeRequired)
                {
                    dg_PopulateDataSPAN d = new dg_PopulateDataSPAN(PopulateDataSPAN);
                    Invoke(d, new object[] { dt });
                }
                else
                {
                    if ((dt != null) || (dt.Rows.Count > 0))
                    {
                        dtSPAN = dt;
                    }
                }
            }
            catch (Exception ex)
            {
                ClassLibrary.mdlCommon.ErrorLog(ex);
            }
        }

        private delegate void dg_PopulateDataExposure(DataTable dt);
        /// <summary>
        /// Same pattern as PopulateDataSPAN, for the exposure table. An existing advanced dialog's
        /// dtExposure takes precedence at Save.
        /// </summary>
        public void PopulateDataExposure(DataTable dt)
        {
            try
            {
                if (InvokeRequired)
                {
                    dg_PopulateDataExposure d = new dg_PopulateDataExposure(PopulateDataExposure);
                    Invoke(d, new object[] { dt });
                }
                else
                {
                    if ((dt != null) || (dt.Rows.Count > 0))
                    {
                        dtExposure = dt;
                    }
                }
            }
            catch (Exception ex)
            {
                ClassLibrary.mdlCommon.ErrorLog(ex);
            }
        }

        private delegate void dg_PopulateDataMTM(DataTable dt);
        /// <summary>
        /// Same pattern, for the MTM table. An existing advanced dialog's dtMTM takes precedence at
        /// Save.
        /// </summary>
        public void PopulateDataMTM(DataTable dt)
        {
            try
            {
                if (InvokeRequired)
                {
                    dg_PopulateDataMTM d = new dg_PopulateDataMTM(PopulateDataMTM);
                    Invoke(d, new object[] { dt });
                }
                else
                {
                    if ((dt != null) || (dt.Rows.Count > 0))
                    {
                        dtMTM = dt;
                    }
                }
            }
            catch (Exception ex)
            {
                ClassLibrary.mdlCommon.ErrorLog(ex);
            }
        }

        private delegate void dg_PopulateDataPositionLimit(DataTable dt);
        /// <summary>
        /// Same pattern, for the position limit table. An existing advanced dialog's
        /// dtPositionLimit takes precedence at Save.
        /// </summary>
        public void PopulateDataPositionLimit(DataTable dt)
        {
            try
            {
                if (InvokeRequired)
                {
                    dg_PopulateDataPositionLimit d = new dg_PopulateDataPositionLimit(PopulateDataPositionLimit);
                    Invoke(d, new object[] { dt });
                }
                else
                {
                    if ((dt != null) || (dt.Rows.Count > 0))
                    {
                        dtPositionLimit = dt;
                    }
                }
            }
            catch (Exception ex)
            {
                ClassLibrary.mdlCommon.ErrorLog(ex);
            }
        }
        
        private delegate void dg_PopulateDataCMTMLink(DataTable dt);
        /// <summary>
        /// The link table reaches frmCMTMLink the next time the CP/TM Link button is clicked. At
        /// Save, an existing link dialog's table takes precedence over this field.
        /// </summary>
        public void PopulateDataCMTMLink(DataTable dt)
        {
            try
            {
                if (InvokeRequired)
                {
                    dg_PopulateDataCMTMLink d = new dg_PopulateDataCMTMLink(PopulateDataCMTMLink);
                    Invoke(d, new object[] { dt });
                }
                else
                {
                    if ((dt != null) || (dt.Rows.Count > 0))
                    {
                        dtCMTMLink = dt;
                    }
                }
            }
            catch (Exception ex)
            {
                ClassLibrary.mdlCommon.ErrorLog(ex);
            }
        }

        private delegate void dg_ShowErrMsg(string sErrMsg);
        /// <summary>
        /// Lets the handler show an error from any thread by marshalling through Invoke before
        /// showing a plain message box. A failure along the way is written to the error log.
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
                    System.Windows.Forms.MessageBox.Show(sErrMsg);
                }
            }
            catch (Exception ex)
            {
                ClassLibrary.mdlCommon.ErrorLog(ex);
            }
        }
        #endregion

    }
}
