/*
 * Shows one report in a DevExpress grid: it asks for the data by raising ReportReq and displays
 * the table that later arrives through PopulateData or PopulateData1. On load it picks filter
 * controls from the message code, restores the grid layout from an XML file kept per login, and
 * may request data at once. Closing stops both timers and writes the layout back. The Refresh
 * button, the F5 menu item, the filter combos and two System.Timers timers all end in ReqData,
 * which moves onto the UI thread first. Dynamic reports open child copies of this form as owned
 * dialogs; replies for another report code are passed down to those children, and the children's
 * requests and activity messages are relayed up through this form's own events.
 */
using System;
using System.IO;
using System.Collections;
using System.ComponentModel;
using System.Drawing;
using System.Data;
using System.Windows.Forms;
using System.Reflection;

using DevExpress.XtraEditors;
using DevExpress.XtraGrid.Views.Grid;
using DevExpress.Data;
using DevExpress.Utils;

using ClassLibrary;

using xCommonStruct;
using xHawkEyeStructures;
using UTIL;
using GridSettings;

using mdlCommon = ClassLibrary.mdlCommon;
using eReportViewType = xHawkEyeStructures.mdlStructures.eReportViewType;
using eMasterData = xHawkEyeStructures.mdlStructures.eMasterData;
using ClientDataNEW = xHawkEyeStructures.mdlStructures.ClientDataNEW;
using ErrorMessage = xHawkEyeStructures.mdlStructures.ErrorMessage;
using stUploadFileDetails = xHawkEyeStructures.mdlStructures.stUploadFileDetails;
using eAMDFlag = xHawkEyeStructures.mdlStructures.eAMDFlag;
using eDynamicData = xHawkEyeStructures.mdlCommon.eDynamicData;
using MessageCodes = xCommonStruct.mdlStructures1.MessageCodes;
using ExchSegment = xCommonStruct.Custom.ExchSegment;

namespace xHawkeyeClientUtil
{
    /// <summary>
    /// One report window. Each instance is tied to a login, a report view, a message code, a
    /// segment and, for dynamic reports, a report code; the report code decides which incoming data
    /// tables it accepts.
    /// </summary>
    public class frmDevxReportsNew : DevExpress.XtraEditors.XtraForm
    {
        private string m_sLoginID;
        /// <summary>
        /// Auto-refresh timer. It exists only while auto-refresh is on; SetAutoRefresh creates it
        /// and tears it down, and FormClosing disposes it if it is still alive.
        /// </summary>
        private System.Timers.Timer m_objTimer;
        /// <summary>
        /// Auto-save timer, managed by SetAutoSave in the same way. Its tick only requests data;
        /// the Excel file is written later, in PopulateData, once the reply arrives and m_bAutoSave
        /// is set.
        /// </summary>
        private System.Timers.Timer m_objTimerSave;

        /// <summary>
        /// Base path of the latest auto-saved Excel file, rebuilt on every AutoSaveExcel call.
        /// </summary>
        private string m_FilePath;

        /// <summary>
        /// Raised to send a request structure, message code and title to whoever serves reports.
        /// Both ReqData and the relay from child windows raise it.
        /// </summary>
        public event DgReportReq ReportReq;
        /// <summary>
        /// Raised with a one-line activity text, usually prefixed with the time of day.
        /// </summary>
        public event DgShowActivity ShowActivity;
        /// <summary>
        /// Raised by ReqndOpenForm to ask the owner to open a combined position or margin window
        /// for the focused client.
        /// </summary>
        public event DgOpenForm OpenForm;
        public event DgOpenForm1 OpenForm1;

        private eReportViewType m_ReportView;
        private MessageCodes m_MsgCode;

        /// <summary>
        /// Besides storing the title, the setter sets the window caption. The UpdateTitle helpers
        /// append their status text to this stored value, so status suffixes never pile up on the
        /// caption.
        /// </summary>
        public string Title { get { return m_sTitle; } set { m_sTitle = value; this.Text = value; } }
       
        public eMasterData MasterData { get { return m_MasterData; } set { m_MasterData = value; } }

        public string ClientCode { get { return m_sClientCode; } set { m_sClientCode = value; } }

        public ExchSegment Seg { get { return m_Seg; } set { m_Seg = value; } }

        /// <summary>
        /// Expiry values as strings. Load fills cboExpiry from them in the same order, and ReqData
        /// reads the selected expiry back from this collection by the combo index, so the two must
        /// stay aligned.
        /// </summary>
        public AutoCompleteStringCollection scNCDEXExpiries { get { return m_scNCDEXExpiries; } set { m_scNCDEXExpiries = value; } }

        //ParentMenuitem
        public ToolStripMenuItem ParentMenu { get { return m_ParentMenu; } set { m_ParentMenu = value; } }

        //ReportNo
        public int ReportCode { get { return m_iReportCode; } set { m_iReportCode = value; } }

        /// <summary>
        /// Menu definition table shared between parent and child windows. Rows are looked up by
        /// reportcode and parentid, and columns such as Reportparam, ProcName, displayTitle and Seg
        /// are read from them.
        /// </summary>
        public DataTable menuDt { get { return m_menuDt; } set { m_menuDt = value; } }
        /// <summary>
        /// Shows the auto-refresh group on load. Read only in Load, so it must be set before the
        /// window is shown.
        /// </summary>
        public bool ShowAutoRefresh { get { return m_ShowAutoRefresh; } set { m_ShowAutoRefresh = value; } }
        /// <summary>
        /// Shows the auto-save group on load. Hiding the group also makes btnSave.Visible false,
        /// which cmnuRefresh_Click checks.
        /// </summary>
        public bool ShowAutoSave { get { return m_ShowAutoSave; } set { m_ShowAutoSave = value; } }
        /// <summary>
        /// When true, Load calls ReqData once after the filter controls are built. Dynamic child
        /// windows set it.
        /// </summary>
        public bool ReqOnLoad { get { return m_ReqOnLoad; } set { m_ReqOnLoad = value; } }

        /// <summary>
        /// Row that was focused in the parent grid when this child was opened. It is handed to
        /// clsUtil.CreateControls when the dynamic filter controls are built.
        /// </summary>
        public DataRow CurrentRow { get { return m_CurrentRow; } set { m_CurrentRow = value; } }
        private bool m_bAutoRefresh = false;
        private bool m_bAutoSave = false;
       /// <summary>
       /// Positive numbers get a trailing space and negatives are shown in parentheses, so -5 shows
       /// as "(5)". The c-prefixed formats are public and are not read by this class.
       /// </summary>
       public string cNUMFORMAT = "#0 ;(#0)";
        public string cAMTFORMAT = "##,##0.00 ;(##,##0.00)";
        public string cPERFORMAT = "#0% ;(#0.00%)";
        public string cPERFORMATNew = "#0.00% ;(#0.00%)";

        /// <summary>
        /// Formats applied by FormatDevXCol. With the amount format, 1234.5 shows as "1,234.50 "
        /// and -1234.5 as "(1,234.50)". With the percentage format, 0.125 shows as "12.50% ".
        /// </summary>
        public string g_NUMFORMAT = "#0 ;(#0)";
        public string g_AMTFORMAT = "##,##0.00 ;(##,##0.00)";
        public string g_PERFORMAT = "#0.00% ;(#0.00%)";
        /// <summary>
        /// True while Load runs. cbotype_SelectedIndexChanged checks it, so filling and selecting
        /// the type combo during load does not send a request.
        /// </summary>
        private bool b_Formloading = true;
        private string m_sTitle="";
        private eMasterData m_MasterData;
        private string m_sClientCode = "";
        private ExchSegment m_Seg=ExchSegment.ALL;
        private int  m_iReportCode=0;
        private ToolStripMenuItem m_ParentMenu;
        private DataTable m_menuDt= new DataTable();
        /// <summary>
        /// Full path of the grid layout XML file, without an extension:
        /// StartupPath\login\ReportView, with "_" and the report code added for non-zero codes.
        /// </summary>
        private string m_regKeyClPosn;
        private AutoCompleteStringCollection m_scNCDEXExpiries;
        private bool m_ShowAutoRefresh = false;
        private bool m_ShowAutoSave = false;
        private DataRow m_CurrentRow;
        private bool m_ReqOnLoad = false;

//------NEW FORM OPEN - DEVX GRID
        public frmDevxReportsNew(string sLoginID, eReportViewType oReportView, MessageCodes MsgCode, ExchSegment Seg)
        {
            // InitializeComponent must run first, because every line after it touches
            // designer-created controls.
            this.InitializeComponent();

            // A form-settings helper is given this form, its name and the login ID.
            FormSettings.clsFormSettings obj = new FormSettings.clsFormSettings();
            obj.ParentForm = this;
            obj.FormName = this.Name;
            obj.UserId = sLoginID;
            m_sLoginID = sLoginID;
            m_ReportView = oReportView;
            m_Seg = Seg;
            // The grid's Tag holds the report view name and the grid gets the report context menu,
            // so both are in place before Load runs.
            grdCtrlRMSReport.Tag = oReportView.ToString();
            grdCtrlRMSReport.ContextMenuStrip = cmnuDevXReport;
            m_MsgCode = MsgCode;
        }

//-------------------------
        public frmDevxReportsNew(string sLoginID, eReportViewType oReportView, MessageCodes MsgCode, ExchSegment Seg, int iReportNo)
        {
            this.InitializeComponent();
            FormSettings.clsFormSettings obj = new FormSettings.clsFormSettings();
            obj.ParentForm = this;
            obj.FormName = this.Name;
            obj.UserId = sLoginID;
            m_sLoginID = sLoginID;
            m_ReportView = oReportView;
            m_iReportCode = iReportNo;
            m_Seg = Seg;
            grdCtrlRMSReport.Tag = oReportView.ToString();
            grdCtrlRMSReport.ContextMenuStrip = cmnuDevXReport;
            m_MsgCode = MsgCode;
        }



        /// <summary>
        /// Reads the bound table into a local variable; any exception is logged.
        /// </summary>
        private void btnUpdate_Click(System.Object sender, System.EventArgs e)
        {
            try
            {
                DataTable dt = (DataTable)grdCtrlRMSReport.DataSource;                            
                    }
            catch (Exception ex)
            {
                mdlCommon.ErrorLog(ex);
            }
        }

        /// <summary>
        /// Sets up the window from its properties and message code. The properties must be assigned
        /// before the window is shown.
        /// </summary>
        private void frmDevxReportsNew_Load(System.Object sender, System.EventArgs e)
        {
            try
            {
                // Cell-range selection lets users copy blocks of cells from the read-only grid.
                GridView1.OptionsSelection.MultiSelect = true;
                GridView1.OptionsSelection.MultiSelectMode = DevExpress.XtraGrid.Views.Grid.GridMultiSelectMode.CellSelect;

                b_Formloading = true;

                // The per-login folder must exist before FormClosing writes the layout file into
                // it.
                if (!Directory.Exists(Application.StartupPath + "\\" + m_sLoginID + "\\"))
                    Directory.CreateDirectory(Application.StartupPath + "\\" + m_sLoginID + "\\");

                GridView1.OptionsBehavior.Editable = false;
       
                // For example, view Dynamic with report code 45 gives
                // StartupPath\login\Dynamic_45, so each dynamic report keeps its own layout.
                m_regKeyClPosn = Application.StartupPath + "\\" + m_sLoginID + "\\" + m_ReportView.ToString();

                if (m_iReportCode != 0)
                    m_regKeyClPosn += "_" + m_iReportCode.ToString();

                

                // The layout is restored before any data is bound, so the saved column set and
                // order are in place when PopulateData compares them with the incoming table.
                RestoreLayoutXML(m_regKeyClPosn);
                cmnuCombinedPosn.Visible = false;
                cmnuCommodityMargin.Visible = false;
                pnlSpan.Visible = false;
                             
               

                // A window opened from a parent row starts with m_sClientCode in the client box.
                if (m_CurrentRow != null)
                    xtbClientCode.Text = m_sClientCode;

                switch (m_MsgCode)
                {
                    // Combined position and margin windows take a client code filter. They hide
                    // the two combined-view menu items, so these windows cannot open further
                    // combined views.
                    case MessageCodes.CLIENT_REPORT_COMB_POSN:
                        this.xtbClientCode.Visible = true;
                        this.lblClientCode.Visible = true;

                       this.cmnuCombinedPosn.Visible = false;
                        this.cmnuCommodityMargin.Visible = false;
                        break;

                    case MessageCodes.CLIENT_REPORT_COMB_MARGIN:
                        this.xtbClientCode.Visible = true;
                        this.lblClientCode.Visible = true;

                        this.cmnuCombinedPosn.Visible = false;
                        this.cmnuCommodityMargin.Visible = false;
                        break;

                    // SPAN-rate style reports use pnlSpan. Only MARGIN_SPANRATE and
                    // POSNDIST_LATESPAN show the expiry and type pickers; the other two keep the
                    // panel without them.
                    case MessageCodes.MARGIN_SPANRATE:
                    case MessageCodes.MARGIN_VARSPANRATE:
                    case MessageCodes.MARGIN_SPECRATE:
                    case MessageCodes.POSNDIST_LATESPAN:
                        this.pnlSpan.Visible = true;

                        bool bExpiryRelated = m_MsgCode == MessageCodes.MARGIN_SPANRATE
                            || m_MsgCode == MessageCodes.POSNDIST_LATESPAN;
                        
                            
                            this.cbotype.Visible = bExpiryRelated;
                            this.cboExpiry.Visible = bExpiryRelated;
                            this.lblExpiry.Visible = bExpiryRelated;
                        
                        // The type index is sent as DataWithZero: 0 = By Date, 1 = By Month, 2 =
                        // ALL. Setting index 0 fires cbotype_SelectedIndexChanged, which
                        // b_Formloading silences here.
                        this.cbotype.Items.Clear();
                        this.cbotype.Items.Add("By Date");
                        this.cbotype.Items.Add("By Month");
                        this.cbotype.Items.Add("ALL");
                        this.cbotype.SelectedIndex = 0;

                        if (m_scNCDEXExpiries != null)
                        {
                            // Each stored expiry string is converted with mdlCommon.Conv2UInt and
                            // mdlCommon.N2D, then shown as an upper-case dd-MMM-yyyy date. Index i
                            // in the combo matches index i in m_scNCDEXExpiries.
                            for (int i = 0; i <= (m_scNCDEXExpiries.Count - 1); i++)
                                cboExpiry.Items.Add(mdlCommon.N2D(mdlCommon.Conv2UInt( 
                                    m_scNCDEXExpiries[i])).ToString("dd-MMM-yyyy").ToUpper());

                            // cboExpiry_SelectedIndexChanged has no load check, so selecting the
                            // first expiry here already calls ReqData during load.
                            if (m_scNCDEXExpiries.Count > 0)
                                cboExpiry.SelectedIndex = 0;
                        } break;
                    // Dynamic reports replace the SPAN panel's contents with controls built from
                    // the menu table row for this report code.
                    case MessageCodes.DYNAMIC_FORM:
                        this.pnlSpan.Visible = true;
                        this.pnlSpan.Controls.Clear();
                        ShowControls();
                        break;

                   // Every other report hides the client filter and offers the two combined-view
                   // menu items, which open a new window for the focused row's client.
                   default:
                        this.xtbClientCode.Visible = false;
                        this.lblClientCode.Visible = false;
                        
                        this.cmnuCombinedPosn.Visible = true;
                        this.cmnuCommodityMargin.Visible = true;    
                        break;
                         
                }

                // Both group boxes follow properties set by the creator before showing the window.
                grpAutoRefresh.Visible = m_ShowAutoRefresh;

                grpAutoSave.Visible = m_ShowAutoSave;

                // A window opened with ReqOnLoad asks for its report at once, after its filter
                // controls exist.
                if (m_ReqOnLoad)
                    ReqData();
            }
            catch (Exception ex)
            {
              // Any failure during setup is logged; the flag below is still cleared so later combo
              // changes send requests.
              mdlCommon.ErrorLog(ex);
            }
            b_Formloading = false;
        }

        /// <summary>
        /// Manual request. The reply arrives later through PopulateData.
        /// </summary>
        private void btnRefresh_Click(System.Object sender, System.EventArgs e)
        {
            ReqData();
        }

        /// <summary>
        /// SetAutoRefresh reads the flag before it is toggled: with the flag false it starts the
        /// timer, with it true it stops it. The button text and label then show the new state.
        /// </summary>
        private void btnApply_Click(System.Object sender, System.EventArgs e)
        {
            try
            {
                SetAutoRefresh();
                m_bAutoRefresh = !m_bAutoRefresh;
                btnApply.Text = (m_bAutoRefresh == true ? "Stop" : "Start");
                lblMsg.Text = (m_bAutoRefresh == true ? "Auto Refresh is On" : "Auto Refresh is Off");
            }
            catch (Exception ex)
            {
                mdlCommon.ErrorLog(ex);
            }
        }

        /// <summary>
        /// Runs on a thread-pool thread, because System.Timers.Timer raises Elapsed there. ReqData
        /// moves the work onto the UI thread itself.
        /// </summary>
        private void OnTimedEvent(object source, System.Timers.ElapsedEventArgs e)
        {
            try
            {
                ReqData();
              

            }
            catch (Exception ex)
            {
                mdlCommon.ErrorLog(ex);
            }
           
        }
        /// <summary>
        /// Opens the combined position view for the client in the focused row.
        /// </summary>
        private void cmnuCombinedPosn_Click(object sender, System.EventArgs e)
        {
            ReqndOpenForm((int)MessageCodes.CLIENT_REPORT_COMB_POSN);
        }

        /// <summary>
        /// Opens the combined margin view for the client in the focused row.
        /// </summary>
        private void cmnuCommodityMargin_Click(object sender, System.EventArgs e)
        {
            ReqndOpenForm((int)MessageCodes.CLIENT_REPORT_COMB_MARGIN);
        }

        private void cmnuLHide_Click(object sender, System.EventArgs e)
        {
            clsReport.HideUnhideColumns(GridView1, frmGridCols.eAction.HideColumns);
        }

        private void cmnuLUnhide_Click(object sender, System.EventArgs e)
        {
            clsReport.HideUnhideColumns(GridView1, frmGridCols.eAction.ShowColumns);
        }

        /// <summary>
        /// F5 or the Refresh menu item. After requesting, it exports whatever the grid holds at
        /// that moment if the auto-save controls are shown, without waiting for the new data.
        /// </summary>
        private void cmnuRefresh_Click(object sender, System.EventArgs e)
        {

            ReqData();
            if (btnSave.Visible)
            {              
                AutoSaveExcel();
            }
            
        }

        /// <summary>
        /// Manual export of the grid view to Excel through clsSaveAs.
        /// </summary>
        private void mnuSaveExcel_Click(object sender, System.EventArgs e)
        {
            try
            {
                clsSaveAs objSaveAs = new clsSaveAs();
                objSaveAs.SaveExcelDevX(GridView1, "");
               
            }
            catch (Exception ex)
            {
                mdlCommon.ErrorLog(ex);
            }
        }

        /// <summary>
        /// Manual CSV export of the grid control with a comma separator.
        /// </summary>
        private void mnuSaveCSV_Click(object sender, System.EventArgs e)
        {
            try
            {
                clsSaveAs objSaveAs = new clsSaveAs();
                objSaveAs.SaveCSVDevXNew(grdCtrlRMSReport, ",", "");
                
            }
            catch (Exception ex)
            {
                mdlCommon.ErrorLog(ex);
            }
        }

        private void grdCtrlRMSReport_Click(object sender, System.EventArgs e)
        {

        }

        /// <summary>
        /// Every expiry change requests fresh data, including the first selection made during Load.
        /// </summary>
        private void cboExpiry_SelectedIndexChanged(object sender, System.EventArgs e)
        {
            ReqData();
        }

        

        /// <summary>
        /// Skipped while Load fills the combo; afterwards each type change requests data again.
        /// </summary>
        private void cbotype_SelectedIndexChanged(object sender, System.EventArgs e)
        {
            if (!b_Formloading)
            {
                ReqData();
            }
        }



        /// <summary>
        /// Cleanup on close. The menu item is enabled again so the report can be reopened. Each
        /// timer has its handler removed before it is stopped and disposed, so no further Elapsed
        /// callback reaches this window.
        /// </summary>
        private void frmDevxReportsNew_FormClosing(object sender, System.Windows.Forms.FormClosingEventArgs e)
        {
            try
            {
                if (m_ParentMenu != null)
                {
                    m_ParentMenu.Enabled = true;
                }

                if (m_objTimer != null)
                {
                    m_objTimer.Elapsed -= OnTimedEvent;
                    m_objTimer.Stop();
                    m_objTimer.Dispose();
                    m_objTimer = null;
                }
                if (m_objTimerSave != null)
                {
                    m_objTimerSave.Elapsed -= OnTimedEventSave;
                    m_objTimerSave.Stop();
                    m_objTimerSave.Dispose();
                    m_objTimerSave = null;
                }

                // Writes the current full layout to the same path Load restored from, so the next
                // window for this login and report starts with it.
                GridView1.GridControl.MainView.SaveLayoutToXml(m_regKeyClPosn, OptionsLayoutBase.FullLayout);
            }
            catch (Exception ex)
            {
                mdlCommon.ErrorLog(ex);
            }
        }

        /// <summary>
        /// Adds a sum to the focused column, shown with two decimals, for example 1234.5 as
        /// 1,234.50.
        /// </summary>
        private void cmnuShowTotal_Click(object sender, System.EventArgs e)
        {
            try
            {

                GridView1.FocusedColumn.SummaryItem.SummaryType = DevExpress.Data.SummaryItemType.Sum;
                GridView1.FocusedColumn.SummaryItem.DisplayFormat = "{0:n2}";

            }
            catch (Exception ex)
            {
                mdlCommon.ErrorLog(ex);
            }
        }
        /// <summary>
        /// Adds an unbound column from the frmColumn dialog. If the dialog is cancelled the name
        /// stays empty and the user gets the "proper Column name" message.
        /// </summary>
        private void cmnuAddCol_Click(object sender, EventArgs e)
        {
            string sColName = string.Empty;
            string sColHeader = string.Empty;
            string sDataType = string.Empty;
            int dbPlaces = 2;
            int iAmtType = 1;
            frmColumn frmCol = new frmColumn();
            frmCol.AMDFlag = eAMDFlag.Add;
            if (frmCol.ShowDialog() == DialogResult.OK)
            {
                sColName = frmCol.ColName;
                sColHeader = frmCol.ColHeader;
                sDataType = frmCol.DataType;
                dbPlaces = frmCol.DecimalPlaces;
                iAmtType = frmCol.AmtType;
            }
            frmCol = null;
            if (sColName == "")
            {
                MessageBox.Show(" Please enter proper Column name");
            }
            else if (sColName != "" && (GridView1.Columns.ColumnByFieldName(sColName) != null))
            {
                MessageBox.Show("Column name already exists");
            }
            else
            {
                DevExpress.XtraGrid.Columns.GridColumn grdCol = new DevExpress.XtraGrid.Columns.GridColumn();

                grdCol.FieldName = sColName;
                grdCol.Caption = sColHeader;

                // Numeric columns hold decimals shown with the chosen places: 3 places gives
                // "{0:n3}", so 1234.5 shows as 1,234.500. Any other type becomes a string column.
                if (sDataType == "Numeric")
                {
                    grdCol.UnboundType = UnboundColumnType.Decimal;
                    grdCol.DisplayFormat.FormatType = DevExpress.Utils.FormatType.Numeric;
                    grdCol.DisplayFormat.FormatString = "{0:n" + dbPlaces.ToString() + "}";
                }
                else
                    grdCol.UnboundType = UnboundColumnType.String;

                // The expression starts empty and the editor is opened right after the column is
                // added, so the user types the formula there.
                grdCol.UnboundExpression = "";
                grdCol.ShowUnboundExpressionMenu = true;


                
                GridView1.Columns.Add(grdCol);

                GridView1.ShowUnboundExpressionEditor(grdCol);
                // Setting VisibleIndex to the column count places the new column last among the
                // visible ones.
                grdCol.VisibleIndex = GridView1.Columns.Count;
            }
        }

        /// <summary>
        /// Edits the focused column through the same dialog. Bound columns only allow a new
        /// caption, decimal places and amount type; unbound columns can also change name, type and
        /// formula.
        /// </summary>
        private void cmnuEditCol_Click(object sender, EventArgs e)
        {
            string sColName = string.Empty;
            string sColHeader = string.Empty;
            string sDataType = string.Empty;
            bool bBoundType = false;
            int dbPlaces = 2;
            int iAmtType = 1;
            string sCalcFormula = "";
            string sColName1 = string.Empty;
            string sColHeader1 = string.Empty;
            string sDataType1 = string.Empty;
            bool bBoundType1 = false;
            int dbPlaces1 = 2;
            int iAmtType1 = 1;
            frmColumn frmCol = new frmColumn();
            DevExpress.XtraGrid.Columns.GridColumn grdCol = GridView1.FocusedColumn;
            if (grdCol != null)
            {
                // The dialog is filled with the column's Name, not its FieldName. For unbound
                // columns the type text comes from UnboundType, for example "Decimal".
                sColName = grdCol.Name;
                sColHeader = grdCol.Caption;                
                sDataType = grdCol.UnboundType.ToString();

                // UnboundType.ToString() is "Bound" for columns fed from the data source.
                if (sDataType == "Bound")
                    bBoundType = true;



                if (bBoundType)
                {


                    sColHeader = grdCol.FieldName;
                    // For bound columns the dialog shows the field name as the header and the CLR
                    // type name without its namespace, for example System.Decimal becomes Decimal.
                    sDataType = grdCol.ColumnType.ToString().Replace("System.", "");
                    // Decimal places for bound columns are read from the format object when it is
                    // a NumberFormatInfo.
                    System.Globalization.NumberFormatInfo nfi = grdCol.DisplayFormat.Format as System.Globalization.NumberFormatInfo;
                    if (nfi != null)
                        dbPlaces = nfi.CurrencyDecimalDigits;

                    // Captures the bound column's format string into sCalcFormula.
                    sCalcFormula = grdCol.DisplayFormat.FormatString;
                }
                else
                    dbPlaces = mdlCommon.Conv2Int(grdCol.DisplayFormat.FormatString.Replace("{0:n", "").Replace("}", ""));

                // Values from before the dialog, kept so changes to decimal places and amount type
                // can be spotted afterwards.
                sColName1 = sColName;
                sColHeader1 = sColHeader;
                sDataType1 = sDataType;
                dbPlaces1 = dbPlaces;
                iAmtType1 = iAmtType;

                frmCol.ColName = sColName;
                frmCol.AMDFlag = eAMDFlag.Edit;
                frmCol.ColHeader = sColHeader;
                frmCol.DataType = sDataType;
                frmCol.DecimalPlaces = dbPlaces;
                frmCol.AmtType = iAmtType;
                frmCol.isBound = bBoundType;
                bool bOK = false;
                if (frmCol.ShowDialog() == DialogResult.OK)
                {
                    bOK = true;
                    // A bound column keeps its name and type whatever the dialog returns.
                    if (!bBoundType)
                    {
                        sColName = frmCol.ColName;
                        sColHeader = frmCol.ColHeader;
                        sDataType = frmCol.DataType;
                        dbPlaces = frmCol.DecimalPlaces;
                        iAmtType = frmCol.AmtType;
                    }
                    else
                    {
                        sColHeader = frmCol.ColHeader;
                        dbPlaces = frmCol.DecimalPlaces;
                        iAmtType = frmCol.AmtType;
                    }
                }
                frmCol = null;
            

                if (bOK)
                {
                    if (!bBoundType)
                    {
                        if (sColName == "")
                        {
                            MessageBox.Show(" Please enter proper Column name");
                            return;
                        }
                        // A clash with another column is rejected, but finding the same column
                        // again is allowed, so keeping the name is not treated as a duplicate.
                        if (sColName != "" && GridView1.Columns.ColumnByFieldName(sColName) != null && GridView1.Columns.ColumnByFieldName(sColName) != grdCol)
                        {
                            MessageBox.Show("Column name already exists");
                            return;
                        }

                        grdCol.FieldName = sColName;
                        grdCol.Caption = sColHeader;

                        // "Decimal" is accepted besides "Numeric" because the dialog was filled
                        // from UnboundType.ToString(), which yields "Decimal" for decimal unbound
                        // columns.
                        if (sDataType == "Numeric" || sDataType == "Decimal")
                        {
                            grdCol.UnboundType = UnboundColumnType.Decimal;
                            grdCol.DisplayFormat.FormatType = DevExpress.Utils.FormatType.Numeric;
                            grdCol.DisplayFormat.FormatString = "{0:n" + dbPlaces.ToString() + "}";
                        }
                        else
                            grdCol.UnboundType = UnboundColumnType.String;

                        // The formula is cleared and the expression editor is opened again, so the
                        // user re-enters it for the edited column.
                        grdCol.UnboundExpression = "";
                        grdCol.ShowUnboundExpressionMenu = true;

                        if (grdCol.View != GridView1)
                            GridView1.Columns.Add(grdCol);
                        GridView1.ShowUnboundExpressionEditor(grdCol);
                        grdCol.VisibleIndex = GridView1.Columns.Count;
                    }
                    else
                    {
                        grdCol.Caption = sColHeader;

                        // Decimal places of a bound column change only when its format object is a
                        // NumberFormatInfo; otherwise the new value has no effect.
                        if (dbPlaces1 != dbPlaces && grdCol.DisplayFormat.Format is System.Globalization.NumberFormatInfo)
                        {
                            ((System.Globalization.NumberFormatInfo)grdCol.DisplayFormat.Format).CurrencyDecimalDigits = dbPlaces;
                        }
                        // iAmtType starts at 1 and is never read from the column, so the tag is
                        // written whenever the dialog returns another type. For example, name
                        // NetAmt with type 2 gives "[NetAmt]/2".
                        if (iAmtType1 != iAmtType)
                        {
                            grdCol.Tag = "[" + sColName + "]/" + iAmtType.ToString();
                        }
                        
                        // Refreshes the view and the data source so the new caption and format
                        // show at once.
                        GridView1.RefreshData();
                        grdCtrlRMSReport.RefreshDataSource();

                    }

                }
            }

        }

        /// <summary>
        /// Marks the caption as waiting and shows the wait cursor. UpdateTitlePopulateDone undoes
        /// both, either in PopulateData or in ShowErrMsg.
        /// </summary>
        private void UpdateTitleStartRequest()
        {
            try
            {
                this.Text = this.Title + " : Data Requested.... ";
                this.Cursor = Cursors.WaitCursor;
            }
            catch (Exception ex)
            {
                MethodBase mybase = MethodBase.GetCurrentMethod();
                mdlLog.ErrorLog_Common(ex, mybase);
            }
        }

        /// <summary>
        /// Shown while a received table is being bound and formatted.
        /// </summary>
        private void UpdateTitlePopulatingData()
        {
            try
            {
                this.Text = this.Title + " : Populating Data.... ";
                this.Cursor = Cursors.WaitCursor;
            }
            catch (Exception ex)
            {
                MethodBase mybase = MethodBase.GetCurrentMethod();
                mdlLog.ErrorLog_Common(ex, mybase);
            }
        }

        /// <summary>
        /// Puts back the plain title and the normal cursor.
        /// </summary>
        private void UpdateTitlePopulateDone()
        {
            try
            {
                this.Text = this.Title;
                this.Cursor = Cursors.Default;
            }
            catch (Exception ex)
            {
                MethodBase mybase = MethodBase.GetCurrentMethod();
                mdlLog.ErrorLog_Common(ex, mybase);
            }
        }

        /// <summary>
        /// Starts or stops the auto-refresh timer, depending on the flag value before
        /// btnApply_Click toggles it.
        /// </summary>
        private void SetAutoRefresh()
        {
            try
            {
                if (!m_bAutoRefresh)
                {
                    if (m_objTimer == null)
                        m_objTimer = new System.Timers.Timer();

                    // The up-down value is in minutes, so 5 gives 5 * 60 * 1000 = 300000 ms. The
                    // designer minimum of 1 means at least 60000 ms.
                    m_objTimer.Interval = mdlCommon.Conv2Int(NumUPDN_Interval.Value * 60 * 1000);
                    m_objTimer.Enabled = true;
                    m_objTimer.AutoReset = true;
                    // The handler is added each time the timer is started; stopping sets the field
                    // to null, so the next start makes a new timer with one handler.
                    m_objTimer.Elapsed += OnTimedEvent;
                    m_objTimer.Start();

                }
                else
                {
                    // Stops and disposes the timer, then drops the reference so the next start
                    // builds a new one.
                    m_objTimer.Interval = 1;
                    m_objTimer.Enabled = false;
                    m_objTimer.Stop();
                    m_objTimer.Close();
                    m_objTimer.Dispose();
                    m_objTimer.AutoReset = false;
                    m_objTimer = null;

                }
            }
            catch (Exception ex)
            {
                MethodBase mybase = MethodBase.GetCurrentMethod();
                mdlLog.ErrorLog_Common(ex, mybase);
            }
        }

        /// <summary>
        /// Raises OpenForm with this window's segment and the "Code" value of the focused row. If
        /// no row is focused, the row lookup fails and the exception is logged.
        /// </summary>
        private void ReqndOpenForm(int iMsgCode)
        {
            try
            {
                string sClient = "";
                sClient = mdlCommon.Conv2Str(GridView1.GetDataRow(GridView1.FocusedRowHandle)["Code"]);

                ClientDataNEW st = new ClientDataNEW();
                st.Segment = m_Seg;
                st.ClientCode = sClient;
                this.OpenForm.Invoke(st, (MessageCodes)iMsgCode);
            }
            catch (Exception ex)
            {
                MethodBase mybase = MethodBase.GetCurrentMethod();
                mdlLog.ErrorLog_Common(ex, mybase);
            }
        }

        /// <summary>
        /// Sets the numeric display format by type name, compared in upper case. Unknown types and
        /// null columns are left as they are, which lets PopulateData pass in columns that may not
        /// exist.
        /// </summary>
        private void FormatDevXCol(DevExpress.XtraGrid.Columns.GridColumn Col, string sFormat)
        {
            try
            {
                if (Col != null)
                {
                    switch (sFormat.ToUpper())
                    {
                        case "SYSTEM.DECIMAL":
                            Col.DisplayFormat.FormatType = DevExpress.Utils.FormatType.Numeric;
                            Col.DisplayFormat.FormatString = g_AMTFORMAT;
                            break;
                        case "SYSTEM.INT32":
                            Col.DisplayFormat.FormatType = DevExpress.Utils.FormatType.Numeric;
                            Col.DisplayFormat.FormatString = g_NUMFORMAT;
                            break;
                        case "PERCENTAGE":
                            Col.DisplayFormat.FormatType = DevExpress.Utils.FormatType.Numeric;
                            Col.DisplayFormat.FormatString = g_PERFORMAT;
                            break;
                    }
                }
            }
            catch (Exception ex)
            {
                MethodBase mybase = MethodBase.GetCurrentMethod();
                mdlLog.ErrorLog_Common(ex, mybase);
            }
        }

         #region "NCDEX Specific"
        /// <summary>
        /// For the CurrencyCommMargin view, sends a SPAN request for the chosen expiry and type. It
        /// disables the expiry picker unless the type is By Date (index 0), since the other types
        /// do not use a single expiry.
        /// </summary>
        private void CurrencyCommLatestSPANReq()
        {
            try
            {

                switch (m_ReportView)
                {

                    case eReportViewType.CurrencyCommMargin:

                        if (this.cboExpiry.SelectedIndex != -1 && this.cbotype.SelectedIndex != -1)
                        {
                            // The expiry is taken from the stored collection at the combo's index,
                            // so the collection and the combo must be in the same order.
                            long lExpiry= mdlCommon.Conv2Lng (m_scNCDEXExpiries[this.cboExpiry.SelectedIndex]);
                            if (lExpiry != -1)
                            {

                                ClientDataNEW st = new ClientDataNEW();
                                st.Expiry = lExpiry;
                                st.DataWithZero = this.cbotype.SelectedIndex;
                                this.ReportReq.Invoke(st, this.m_MsgCode,  this.Title);
                                this.cboExpiry.Enabled = st.DataWithZero == 0;
                                this.ShowActivity.Invoke(System.DateTime.Now.TimeOfDay.ToString() + ": NCDEX Latest SPAN Request");
                            }
                        }


                        break;

                }
            }
            catch (Exception ex)
            {
                MethodBase mybase = MethodBase.GetCurrentMethod();
                mdlLog.ErrorLog_Common(ex, mybase);
            }
        }
        #endregion "NCDEX Specific"
      
         

        #region "LAYOUTRETORING"


        /// <summary>
        /// Loads the saved layout for this report. If the load fails, the error is logged and the
        /// grid keeps the layout it already has.
        /// </summary>
        private void RestoreLayoutXML(string sLayoutName)
        {
            try
            {
                GridView gridViewNoSettings = new GridView();
                if (gridViewNoSettings.Columns.Count > 0)
                    GridView1.GridControl.MainView.RestoreLayoutFromXml(sLayoutName, OptionsLayoutBase.FullLayout);

                GridView1.GridControl.MainView.RestoreLayoutFromXml(sLayoutName, OptionsLayoutBase.FullLayout);


            }
            catch (Exception ex)
            {
               
                MethodBase mybase = MethodBase.GetCurrentMethod();
                mdlLog.ErrorLog_Common(ex, mybase);
            }
        }

        #endregion "LAYOUTRETORING"
        #region DynamicPnlSpan
        /// <summary>
        /// Builds the dynamic filter controls inside pnlSpan from the Reportparam text of this
        /// report's menu row, then adds that report's child menu items. Nothing happens if the
        /// report code has no row.
        /// </summary>
        private void ShowControls()
        {
            try
            {
                DataRow[] drArr = m_menuDt.Select("reportcode=" + this.m_iReportCode);
                if (drArr != null && drArr.Length != 0)
                {
                    string title = drArr[0]["ReportDesc"].ToString();
                    String sParamStr = drArr[0]["Reportparam"].ToString();
                    this.pnlSpan.Controls.Clear();
                    this.xtbClientCode.Visible = false;
                    this.lblClientCode.Visible = false;
                    clsUtil objUtil = new clsUtil();
                    // The controls are placed one pixel below the panel's top and may be filled
                    // from the parent row passed as CurrentRow.
                    objUtil.CreateControls(this.pnlSpan, sParamStr, pnlSpan.Top + 1,CurrentRow);   

                    CreateMenus(this.cmnuDevXReport, m_iReportCode, m_menuDt);
                }
            }
            catch (Exception ex)
            {
                MethodBase mybase = MethodBase.GetCurrentMethod();
                mdlLog.ErrorLog_Common(ex, mybase);
            }
        }

        /// <summary>
        /// Adds one context-menu item for each menu-table row whose parentid equals the report
        /// code. The tag packs the child report code and segment, for example "45~2".
        /// </summary>
        public void CreateMenus(ContextMenuStrip cmnu, int iReportCode, DataTable dt)
        {
            try
            {
                DataRow[] drArr = dt.Select("parentid=" + iReportCode);
                foreach (DataRow dr in drArr)
                {
                    ToolStripItem item = cmnu.Items.Add(dr["displayTitle"].ToString());
                    item.Name = dr["displayName"].ToString();
                    item.Text = dr["displayTitle"].ToString();
                    item.Tag = dr["ReportCode"].ToString() + "~" + dr["Seg"].ToString();
                    // All dynamic items share one click handler, which reads the tag to decide
                    // what to open.
                    item.Click += new System.EventHandler(this.mnuDynamicMenuClick);

                }

            }
            catch (Exception ex)
            {
                MethodBase mybase = MethodBase.GetCurrentMethod();
                mdlLog.ErrorLog_Common(ex, mybase);
            }
        }

        /// <summary>
        /// Opens the report named in the clicked item's tag as a modal child window owned by this
        /// one.
        /// </summary>
        private void mnuDynamicMenuClick(object sender, EventArgs e)
        {
            try
            {
                ToolStripMenuItem oItem = (ToolStripMenuItem)sender;
                string sTag = oItem.Tag.ToString();
                string[] s = sTag.Split('~');
                // The tag is split on "~", and the field positions come from eDynamicData. They
                // must match the order CreateMenus writes: report code first, then segment.
                ExchSegment eSeg = (ExchSegment)mdlCommon.Conv2Int(s[Convert.ToInt32(eDynamicData.Seg)]);
                int iReportNo = mdlCommon.Conv2Int(s[Convert.ToInt32(eDynamicData.ReportCode)]);

                frmDevxReportsNew frmDynamic = new frmDevxReportsNew(this.m_sLoginID, eReportViewType.Dynamic, MessageCodes.DYNAMIC_FORM, eSeg, iReportNo);
                // Ownership is what lets PopulateData and PopulateData1 hand replies for the
                // child's report code on to it.
                this.AddOwnedForm(frmDynamic);
                frmDynamic.ParentMenu = oItem;
                frmDynamic.menuDt = this.m_menuDt;
                // The item stays disabled while the child is open; the child enables it again in
                // its FormClosing through ParentMenu.
                oItem.Enabled = false;
                frmDynamic.ReqOnLoad = true;
                frmDynamic.Title = oItem.Text;
                // The child gets the focused parent row, which its filter controls may use.
                frmDynamic.CurrentRow = GridView1.GetDataRow(GridView1.FocusedRowHandle);
                frmDynamic.FormClosed += new System.Windows.Forms.FormClosedEventHandler(this.DynamicMenusFormClosed);
                // The child's requests and activity messages are relayed up through this window's
                // own events, so only the top window needs outside subscribers.
                frmDynamic.ReportReq += new DgReportReq(DynamicMenusFormReportReq);
                frmDynamic.ShowActivity += new DgShowActivity(DynamicMenusFormShowActivity);
                frmDynamic.ShowDialog();
            }
            catch (Exception ex)
            {
                MethodBase mybase = MethodBase.GetCurrentMethod();
                mdlLog.ErrorLog_Common(ex, mybase);
            }
        }

        private void DynamicMenusFormClosed(object sender, System.EventArgs e)
        {

        }
        private void DynamicMenusFormOpenForm(System.Object sender, System.EventArgs e)
        {
            try
            {
            }
            catch (Exception ex)
            {
                MethodBase mybase = MethodBase.GetCurrentMethod();
                mdlLog.ErrorLog_Common(ex, mybase);
            }
        }
        /// <summary>
        /// Forwards a child's request structure, but under this window's own message code and
        /// title, then reports the request as activity.
        /// </summary>
        private void DynamicMenusFormReportReq(ClientDataNEW ReqStru, MessageCodes MsgCode, string ReportTitle)
        {
            try
            {
                this.ReportReq.Invoke(ReqStru, this.m_MsgCode, this.Title);
                this.ShowActivity.Invoke(System.DateTime.Now.TimeOfDay.ToString() + ":  Report Request");
            }
            catch (Exception ex)
            {
                MethodBase mybase = MethodBase.GetCurrentMethod();
                mdlLog.ErrorLog_Common(ex, mybase);
            }
        }
        /// <summary>
        /// Passes a child's activity text up unchanged.
        /// </summary>
        private void DynamicMenusFormShowActivity(string Msg)
        {
            this.ShowActivity.Invoke(Msg);
        }
        #endregion DynamicPnlSpan
        #region CONSUMPTIONAREA

        /// <summary>
        /// Receives a report table, possibly from a worker thread, and binds and formats it. A
        /// table whose report code is not this window's is passed down to owned report windows;
        /// each one checks the code again, so it reaches the matching descendant or is dropped.
        /// </summary>
        public void PopulateData(DataTable dt, int iReportCode = 0)
        {
            try
            {

                // Calls itself again on the UI thread with the same arguments, because grid and
                // form members may only be touched there.
                if (this.InvokeRequired)
                {
                    dg_PopulateData d = new dg_PopulateData(PopulateData);
                    this.Invoke(d, new object[] { dt, iReportCode });
                }
                else
                {
                    if (this.m_iReportCode != iReportCode)
                    {
                        foreach (Form frm in this.OwnedForms)
                        {
                            if (frm.GetType().Name.ToUpper() == "FRMDEVXREPORTSNEW")
                            {
                                frmDevxReportsNew frmD = (frmDevxReportsNew)frm;
                                frmD.PopulateData(dt, iReportCode);
                            }
                        }
                        return;
                    }
                    

                    GridView1.OptionsView.ShowFooter = true;
                    
                    UpdateTitlePopulatingData();



                    // When the grid already has columns, for example from a restored layout, every
                    // table column name is checked against the grid field names; the loop stops at
                    // the first name it cannot find.
                    int iCount = GridView1.Columns.Count;
                    if (iCount != 0)
                    {
                        int iDataTbl = dt.Columns.Count;

                        string[] strGrd = new string[iCount];
                        DevExpress.XtraGrid.Columns.GridColumn[] grdColArr = new DevExpress.XtraGrid.Columns.GridColumn[iCount];

                        for (int i = 0; i <= (iCount - 1); i++)
                        {
                            strGrd[i] = GridView1.Columns[i].FieldName;
                        }

                        String[] dtStr = new string[iDataTbl];
                        for (int i = 0; i <= (iDataTbl - 1); i++)
                        {
                            dtStr[i] = dt.Columns[i].ColumnName;
                        }

                        Array.Sort(strGrd);
                        Array.Sort(dtStr);

                        bool bColumnFound = false;

                        for (int i = 0; i <= dtStr.GetUpperBound(0); i++)
                        {
                            bColumnFound = false;
                            for (int j = 0; j <= strGrd.GetUpperBound(0); j++)
                            {
                                if (dtStr[i].ToString() == strGrd[j].ToString())
                                {
                                    bColumnFound = true;
                                    break;
                                }
                            }
                            if (!bColumnFound)
                                break;
                        }
                        // A missing name means the report's shape has changed. If the user agrees,
                        // the old columns are cleared before the new table is bound.
                        if (!bColumnFound)
                        {
                            if (MessageBox.Show("Report Changed. Do you wish to load new report ", "", MessageBoxButtons.YesNo) == DialogResult.Yes)
                            {

                                GridView1.Columns.Clear();
                            }
                        }
                    }
                    // Binding replaces the previous table. Rows left from an earlier request are
                    // not merged.
                    grdCtrlRMSReport.DataSource = dt;

 

                    grdCtrlRMSReport.RefreshDataSource();
                    // Pairs grid column i with table column i by position and formats it from that
                    // table column's type. Grid columns past the table's count are skipped.
                    for (int i = 0; i <= (dt.Columns.Count - 1); i++)
                    {
                        Console.WriteLine(dt.Columns[i].ColumnName + " -- " + dt.Columns[i].DataType.ToString());
                        if (GridView1.Columns.Count > i)
                        {
                            FormatDevXCol(GridView1.Columns[i], dt.Columns[i].DataType.ToString());
                            GridView1.Columns[i].AllowSummaryMenu = true;
                        }

                    }

                    // Named columns get fixed formats after the type-based pass, overriding it. A
                    // name missing from this report comes back as null and FormatDevXCol ignores
                    // it.
                    FormatDevXCol(GridView1.Columns["TotalMgnPerc"], "PERCENTAGE");
                    FormatDevXCol(this.GridView1.Columns["M2MPERC"], "PERCENTAGE");
                    FormatDevXCol(this.GridView1.Columns["Change%"], "PERCENTAGE");
                    FormatDevXCol(this.GridView1.Columns["MktLot"], "SYSTEM.INT32");
                    FormatDevXCol(this.GridView1.Columns["SpanMgn%"], "PERCENTAGE");
                    FormatDevXCol(this.GridView1.Columns["TenderMgn%"], "PERCENTAGE");
                    FormatDevXCol(GridView1.Columns["TotalMgn%"], "PERCENTAGE");
                    FormatDevXCol(GridView1.Columns["AddLongMgn%"], "PERCENTAGE");
                    FormatDevXCol(GridView1.Columns["AddShortMgn%"], "PERCENTAGE");
                    FormatDevXCol(GridView1.Columns["SpecialLongMgn%"], "PERCENTAGE");
                    FormatDevXCol(GridView1.Columns["SpecialShortMgn%"], "PERCENTAGE");
                    FormatDevXCol(GridView1.Columns["ELMLongMgn%"], "PERCENTAGE");
                    FormatDevXCol(GridView1.Columns["ELMShortMgn%"], "PERCENTAGE");
                    FormatDevXCol(GridView1.Columns["DeliveryMgn%"], "PERCENTAGE");
                    GridView1.OptionsCustomization.AllowColumnResizing = true;
                    GridView1.BestFitColumns();
                    GridView1.OptionsView.ShowAutoFilterRow = true;



                    UpdateTitlePopulateDone();


                    // The loop stops one short of the last column. Every other column except one
                    // named CLIENTCODE is made read-only.
                    if (GridView1.Columns.Count > 0)
                    {

                        for (int i = 0; i < GridView1.Columns.Count - 1; i++)
                        {
                            if (GridView1.Columns[i].Name.ToUpper() != "CLIENTCODE")
                                GridView1.Columns[i].OptionsColumn.AllowEdit = false;
                        }
                    }
                    // Auto-save writes the Excel file here, after the new data is bound, not when
                    // the save timer fires.
                    if (m_bAutoSave)
                        AutoSaveExcel();

                    // Announces completion through ShowActivity and, during auto-refresh, shows
                    // the time of this load.
                    ShowActivity.Invoke(DateTime.Now.TimeOfDay.ToString() + ": Data Complete --> " +m_ReportView.ToString());
                    if (m_bAutoRefresh)
                        lblMsg.Text = " Last Auto Refresh : " + DateTime.Now.ToString("HH:mm:ss");
                }
            }
            catch (Exception ex)
            {
                MethodBase mybase = MethodBase.GetCurrentMethod();
                mdlLog.ErrorLog_Common(ex, mybase);
            }
        }


        /// <summary>
        /// DataSet form of PopulateData with the same routing by report code. Each table is bound
        /// and formatted in turn, so the grid ends on the last table. The column check, the prompt,
        /// the auto-save and the completion message can run once for every table.
        /// </summary>
        public void PopulateData1(DataSet ds, int iReportCode = 0)
        {
            try
            {

                if (this.InvokeRequired)
                {
                    dg_PopulateData1 d = new dg_PopulateData1(PopulateData1);
                    this.Invoke(d, new object[] { ds, iReportCode });
                }
                else
                {
                    if (this.m_iReportCode != iReportCode)
                    {
                        foreach (Form frm in this.OwnedForms)
                        {
                            if (frm.GetType().Name.ToUpper() == "FRMDEVXREPORTSNEW")
                            {
                                frmDevxReportsNew frmD = (frmDevxReportsNew)frm;
                                frmD.PopulateData1(ds, iReportCode);
                            }
                        }
                        return;
                    }
                    foreach (DataTable dt in ds.Tables)
                    {

                    GridView1.OptionsView.ShowFooter = true;
                    
                    UpdateTitlePopulatingData();



                    int iCount = GridView1.Columns.Count;
                    if (iCount != 0)
                    {
                        int iDataTbl = dt.Columns.Count;

                        string[] strGrd = new string[iCount];
                        DevExpress.XtraGrid.Columns.GridColumn[] grdColArr = new DevExpress.XtraGrid.Columns.GridColumn[iCount];

                        for (int i = 0; i <= (iCount - 1); i++)
                        {
                            strGrd[i] = GridView1.Columns[i].FieldName;
                        }

                        String[] dtStr = new string[iDataTbl];
                        for (int i = 0; i <= (iDataTbl - 1); i++)
                        {
                            dtStr[i] = dt.Columns[i].ColumnName;
                        }

                        Array.Sort(strGrd);
                        Array.Sort(dtStr);

                        bool bColumnFound = false;

                        for (int i = 0; i <= dtStr.GetUpperBound(0); i++)
                        {
                            bColumnFound = false;
                            for (int j = 0; j <= strGrd.GetUpperBound(0); j++)
                            {
                                if (dtStr[i].ToString() == strGrd[j].ToString())
                                {
                                    bColumnFound = true;
                                    break;
                                }
                            }
                            if (!bColumnFound)
                                break;
                        }
                        if (!bColumnFound)
                        {
                            if (MessageBox.Show("Report Changed. Do you wish to load new report ", "", MessageBoxButtons.YesNo) == DialogResult.Yes)
                            {

                                GridView1.Columns.Clear();
                            }
                        }
                    }
                    grdCtrlRMSReport.DataSource = dt;

 

                    grdCtrlRMSReport.RefreshDataSource();
                    for (int i = 0; i <= (dt.Columns.Count - 1); i++)
                    {
                        Console.WriteLine(dt.Columns[i].ColumnName + " -- " + dt.Columns[i].DataType.ToString());
                        if (GridView1.Columns.Count > i)
                        {
                            FormatDevXCol(GridView1.Columns[i], dt.Columns[i].DataType.ToString());
                            GridView1.Columns[i].AllowSummaryMenu = true;
                        }

                    }

                    FormatDevXCol(GridView1.Columns["TotalMgnPerc"], "PERCENTAGE");
                    FormatDevXCol(this.GridView1.Columns["M2MPERC"], "PERCENTAGE");
                    FormatDevXCol(this.GridView1.Columns["Change%"], "PERCENTAGE");
                    FormatDevXCol(this.GridView1.Columns["MktLot"], "SYSTEM.INT32");
                    FormatDevXCol(this.GridView1.Columns["SpanMgn%"], "PERCENTAGE");
                    FormatDevXCol(this.GridView1.Columns["TenderMgn%"], "PERCENTAGE");
                    FormatDevXCol(GridView1.Columns["TotalMgn%"], "PERCENTAGE");
                    FormatDevXCol(GridView1.Columns["AddLongMgn%"], "PERCENTAGE");
                    FormatDevXCol(GridView1.Columns["AddShortMgn%"], "PERCENTAGE");
                    FormatDevXCol(GridView1.Columns["SpecialLongMgn%"], "PERCENTAGE");
                    FormatDevXCol(GridView1.Columns["SpecialShortMgn%"], "PERCENTAGE");
                    FormatDevXCol(GridView1.Columns["ELMLongMgn%"], "PERCENTAGE");
                    FormatDevXCol(GridView1.Columns["ELMShortMgn%"], "PERCENTAGE");
                    FormatDevXCol(GridView1.Columns["DeliveryMgn%"], "PERCENTAGE");
                    GridView1.OptionsCustomization.AllowColumnResizing = true;
                    GridView1.BestFitColumns();
                    GridView1.OptionsView.ShowAutoFilterRow = true;



                    UpdateTitlePopulateDone();


                    if (GridView1.Columns.Count > 0)
                    {

                        for (int i = 0; i < GridView1.Columns.Count - 1; i++)
                        {
                            if (GridView1.Columns[i].Name.ToUpper() != "CLIENTCODE")
                                GridView1.Columns[i].OptionsColumn.AllowEdit = false;
                        }
                    }
                    if (m_bAutoSave)
                        AutoSaveExcel();

                    ShowActivity.Invoke(DateTime.Now.TimeOfDay.ToString() + ": Data Complete --> " +m_ReportView.ToString());
                    if (m_bAutoRefresh)
                        lblMsg.Text = " Last Auto Refresh : " + DateTime.Now.ToString("HH:mm:ss");
                }
            }
                }
            catch (Exception ex)
            {
                MethodBase mybase = MethodBase.GetCurrentMethod();
                mdlLog.ErrorLog_Common(ex, mybase);
            }
        }

        /// <summary>
        /// Delegate types used to call the populate methods again on the UI thread; the default
        /// report code matches the methods' own default.
        /// </summary>
        private  delegate void dg_PopulateData1(DataSet ds, int iReportCode=0);
        private  delegate void dg_PopulateData(DataTable dt, int iReportCode=0);

        #region REQDATA
        private delegate void dg_ReqData();
        /// <summary>
        /// Builds and sends this window's report request on the UI thread. Timers, buttons, menus,
        /// combos and Load all end here; the reply comes back through PopulateData.
        /// </summary>
        private void ReqData()
        {
            try
            {
                if (this.InvokeRequired)
                {
                    dg_ReqData d = new dg_ReqData(ReqData);
                    this.Invoke(d);
                }
                else
                {
                    // SPAN-rate views send an expiry-based request; every other view sends a
                    // report request with login, segment and, for dynamic reports, the filter
                    // query and procedure name.
                    switch (this.m_ReportView)
                    {
                        case eReportViewType.MarginSpanRate:
                        case eReportViewType.MarginVarSpanRate:
                        case eReportViewType.MarginSpecRate:
                        case eReportViewType.CurrencyCommMargin:

                            bool bSendRequest = false;
                            long lExpiry = -1;
                            // With the expiry picker shown, both combos need a selection and the
                            // stored expiry must not convert to -1. With it hidden the request is
                            // always sent, carrying an expiry of -1.
                            if (this.cboExpiry.Visible)
                            {
                                if (this.cboExpiry.SelectedIndex != -1 && this.cbotype.SelectedIndex != -1)
                                {
                                    lExpiry = mdlCommon.Conv2Lng(m_scNCDEXExpiries[this.cboExpiry.SelectedIndex]);
                                    if (lExpiry != -1)
                                    {
                                        bSendRequest = true;
                                    }
                                }
                            }
                            else
                                bSendRequest = true;

                            if (bSendRequest)
                            {
                                ClientDataNEW st = new ClientDataNEW();
                                st.Expiry = lExpiry;
                                // DataWithZero carries the type index: 0 By Date, 1 By Month, 2
                                // ALL. It is -1 when nothing is selected.
                                st.DataWithZero = this.cbotype.SelectedIndex;
                                st.Segment = this.m_Seg;
                                this.ReportReq.Invoke(st, this.m_MsgCode,  this.Title);
                                this.ShowActivity.Invoke(System.DateTime.Now.TimeOfDay.ToString() + ": " + m_Seg.ToString() + " Latest SPAN Request");
                            }
                            break;

                        default:
                            ClientDataNEW ReqStru = new ClientDataNEW();
                            ReqStru.LoginID = m_sLoginID;
                            ReqStru.Segment = m_Seg;
                            ReqStru.ReportNo = m_iReportCode;
                            // Only dynamic reports carry a query built by clsUtil.getQry from the
                            // controls in pnlSpan and a procedure name from the menu table.
                            if (m_iReportCode != 0)
                            {
                                clsUtil obj = new clsUtil();
                                ReqStru.QryStr = obj.getQry(pnlSpan);
                                ReqStru.ProcName = getProcName();
                            }

                            // The client filter is sent only when its box is shown, as it is for
                            // the combined position and margin windows.
                            if (this.xtbClientCode.Visible)
                                ReqStru.ClientCode = xtbClientCode.Text;

                            // The caption shows the request as pending until PopulateData or
                            // ShowErrMsg resets it; the SPAN branch above does not set it.
                            UpdateTitleStartRequest();

                            this.ReportReq.Invoke(ReqStru, m_MsgCode, this.Title);


                            break;
                    }

                    // During auto-refresh the label shows when the last request went out;
                    // PopulateData later replaces it with the load time.
                    if (m_bAutoRefresh)
                        lblMsg.Text = " Auto Refresh : " + DateTime.Now.ToString("HH:mm:ss");
                }
            }
            catch (Exception ex)
            {
                MethodBase mybase = MethodBase.GetCurrentMethod();
                mdlLog.ErrorLog_Common(ex, mybase);
            }
        }

        /// <summary>
        /// Returns the ProcName of the first menu row for this report code, or an empty string when
        /// there is no row or the lookup throws.
        /// </summary>
        private string getProcName()
        {
            string sProcName = "";
            try
            {
                DataRow[] drArr = m_menuDt.Select("reportcode=" + this.m_iReportCode);
                if (drArr != null && drArr.Length != 0)
                {
                    sProcName = drArr[0]["ProcName"].ToString();
                }
            }
            catch (Exception ex)
            {

                MethodBase mybase = MethodBase.GetCurrentMethod();
                mdlLog.ErrorLog_Common(ex, mybase);
            }
            return sProcName;
        }
        #endregion "REQDATA"

        #region ERRORANDCOUNTER METHODS

        /// <summary>
        /// Shows a server error only when its ReportNo equals this window's report code. Unlike the
        /// populate methods, it does not pass other codes on to owned windows.
        /// </summary>
        public void ShowErrMsg(ErrorMessage oErrorMessage)
        {
            try
            {

                if (this.InvokeRequired)
                {
                    dg_ShowErrMsg1 d = new dg_ShowErrMsg1(ShowErrMsg);
                    this.Invoke(d, new object[] { oErrorMessage });
                }
                else
                {
                    if (m_iReportCode == oErrorMessage.ReportNo)
                    {
                        ShowErrMsg( oErrorMessage.ErrorMessage);
                    }
                }
            }
            catch (Exception ex)
            {
                MethodBase mybase = MethodBase.GetCurrentMethod();
                mdlLog.ErrorLog_Common(ex, mybase);
            }

        }
        /// <summary>
        /// Clears the pending caption and wait cursor before showing the message, so a failed
        /// request does not leave the window looking busy.
        /// </summary>
        public void ShowErrMsg(string sMsg)
        {
            try
            {
                if (this.InvokeRequired)
                {
                    dg_ShowErrMsg d = new dg_ShowErrMsg(ShowErrMsg);
                    this.Invoke(d, new object[] { sMsg });
                }
                else
                {
                    UpdateTitlePopulateDone();

                    MessageBox.Show(sMsg.Trim());
                    Cursor = Cursors.Default;
                }
            }
            catch (Exception ex)
            {
                MethodBase mybase = MethodBase.GetCurrentMethod();
                mdlLog.ErrorLog_Common(ex, mybase);
            }
        }

        public void DisplayCounter(int iCounter)
        {
            try
            {
                if (this.InvokeRequired)
                {
                    dg_DisplayCounter d = new dg_DisplayCounter(DisplayCounter);
                    this.Invoke(d, new object[] { iCounter });
                }
                else
                {
                }
            }
            catch (Exception ex)
            {
                MethodBase mybase = System.Reflection.MethodBase.GetCurrentMethod();
                mdlLog.ErrorLog_Common(ex, mybase);
            }
        }

        /// <summary>
        /// Shows the first entry of the file-detail list as the last SPAN file name and its time.
        /// An empty list throws and is logged.
        /// </summary>
        public void NCDEXPopulateFiledetail(ArrayList alTradesResp)
        {
            try
            {
                if (this.InvokeRequired)
                {
                    dg_NCDEXPopulateFiledetail d = new dg_NCDEXPopulateFiledetail(NCDEXPopulateFiledetail);
                    this.Invoke(d, new object[] { alTradesResp });
                }
                else
                {
                    stUploadFileDetails objFile = (stUploadFileDetails)alTradesResp[0];


                    // The Expiry field goes through the same Conv2UInt and N2D conversion as the
                    // expiry list, here formatted with a 12-hour time and AM or PM.
                    string sLastMsg = mdlCommon.N2D(mdlCommon.Conv2UInt(objFile.Expiry.ToString())).ToString("dd-MMM-yyyy hh:mm:ss tt").Trim();
                    this.lblLastSpan.Text = "Last SPAN :- " + objFile.FileName.Trim() + "     Date :- " + sLastMsg.Trim();

                }
            }
            catch (Exception ex)
            {
                MethodBase mybase = MethodBase.GetCurrentMethod();
                mdlLog.ErrorLog_Common(ex, mybase);
            }
        }
        private delegate void dg_ShowErrMsg1(ErrorMessage oErrorMessage);
        private delegate void dg_ShowErrMsg(string sMsg);
        private delegate void dg_DisplayCounter(int iCounter);
        private delegate void dg_NCDEXPopulateFiledetail(ArrayList alTradesResp); 

         #endregion "ERRORANDCOUNTER METHODS"

        /// <summary>
        /// Same toggle pattern as btnApply_Click: SetAutoSave acts on the old flag value, then the
        /// flag and labels flip.
        /// </summary>
        private void btnSave_Click(System.Object sender, System.EventArgs e)
        {
            try
            {
                SetAutoSave();
                m_bAutoSave = !m_bAutoSave;
                btnSave.Text = (m_bAutoSave == true ? "Stop" : "Start");
                lblSave.Text = (m_bAutoSave == true ? "Auto Save is On" : "Auto Save is Off");
            }
            catch (Exception ex)
            {
                MethodBase mybase = MethodBase.GetCurrentMethod();
                mdlLog.ErrorLog_Common(ex, mybase);
            }
        }

        /// <summary>
        /// Starts or stops the auto-save timer. The interval is in minutes, so 2 gives 120000 ms,
        /// and the designer minimum is 1 minute.
        /// </summary>
        private void SetAutoSave()
        {
            try
            {
                if (!m_bAutoSave)
                {
                    if (m_objTimerSave == null)
                        m_objTimerSave = new System.Timers.Timer();

                    m_objTimerSave.Interval = mdlCommon.Conv2Int(NumUD_InervalSave.Value * 60 * 1000);
                    m_objTimerSave.Enabled = true;
                    m_objTimerSave.AutoReset = true;
                    m_objTimerSave.Elapsed += OnTimedEventSave;
                    m_objTimerSave.Start();

                }
                else
                {
                    m_objTimerSave.Interval = 1;
                    m_objTimerSave.Enabled = false;
                    m_objTimerSave.Stop();
                    m_objTimerSave.Close();
                    m_objTimerSave.Dispose();
                    m_objTimerSave.AutoReset = false;
                    m_objTimerSave = null;

                }
            }
            catch (Exception ex)
            {
                MethodBase mybase = MethodBase.GetCurrentMethod();
                mdlLog.ErrorLog_Common(ex, mybase);
            }
        }

        /// <summary>
        /// The save timer only requests data; once the reply arrives, PopulateData writes the Excel
        /// file because m_bAutoSave is set.
        /// </summary>
        private void OnTimedEventSave(object source, System.Timers.ElapsedEventArgs e)
        {
            try
            {
                ReqData();

            }
            catch (Exception ex)
            {
                MethodBase mybase = MethodBase.GetCurrentMethod();
                mdlLog.ErrorLog_Common(ex, mybase);
            }

        }

         /// <summary>
         /// Exports the grid to StartupPath\FileData\ under the report view name, creating the
         /// folder first. The label records the save time.
         /// </summary>
         private void AutoSaveExcel()
        {
            try
            {
                if (!Directory.Exists(Application.StartupPath + "\\FileData\\"))
                    Directory.CreateDirectory(Application.StartupPath + "\\FileData\\");
                // The file name depends only on the report view, so dynamic windows of different
                // report codes share the base name Dynamic.
                m_FilePath = Application.StartupPath + "\\FileData\\" + m_ReportView.ToString();
                clsSaveAs objSaveAs = new clsSaveAs();
                objSaveAs.SaveExcelDevXAutoSave(GridView1, m_FilePath,"");
                lblSave.Text = "Last Auto Save:" + DateTime.Now.ToString("HH:mm:ss");

            }
            catch (Exception ex)
            {
                MethodBase mybase = MethodBase.GetCurrentMethod();
                mdlLog.ErrorLog_Common(ex, mybase);
            }

        }

        #endregion CONSUMPTIONAREA

        #region Designer

        /// <summary>
        /// Container for designer components that need disposing, such as the context menu and the
        /// client-code box.
        /// </summary>
        private System.ComponentModel.IContainer components = null;

        internal DevExpress.XtraEditors.SimpleButton btnRefresh;
        private System.Windows.Forms.NumericUpDown NumUPDN_Interval;
        internal DevExpress.XtraEditors.SimpleButton btnApply;
        private System.Windows.Forms.Label lblMsg;
        private System.Windows.Forms.Panel pnlFilter;
        private DevExpress.XtraGrid.GridControl grdCtrlRMSReport;
        private DevExpress.XtraGrid.Views.Grid.GridView GridView1;
        private System.Windows.Forms.GroupBox grpAutoRefresh;
        internal System.Windows.Forms.ContextMenuStrip cmnuDevXReport;
        internal System.Windows.Forms.ToolStripMenuItem cmnuRefresh;
        internal System.Windows.Forms.ToolStripMenuItem cmnuLGridSettings;
        internal System.Windows.Forms.ToolStripMenuItem cmnuLHide;
        internal System.Windows.Forms.ToolStripMenuItem cmnuLUnhide;
        internal System.Windows.Forms.ToolStripMenuItem cmnuSaveAs;
        internal System.Windows.Forms.ToolStripMenuItem mnuSaveExcel;
        internal System.Windows.Forms.ToolStripMenuItem mnuSaveCSV;
        internal System.Windows.Forms.ToolStripMenuItem cmnuVerticalView;
        internal System.Windows.Forms.ToolStripMenuItem cmnuAddCol;
        internal System.Windows.Forms.ToolStripSeparator tlpSeparator1;
        internal System.Windows.Forms.ToolStripMenuItem cmnuCombinedPosn;
        internal System.Windows.Forms.ToolStripMenuItem cmnuCommodityMargin;
        internal xtb.xtb xtbClientCode;
        private System.Windows.Forms.Label lblClientCode;
        private System.Windows.Forms.Panel pnlSpan;
        private System.Windows.Forms.Label lblExpiry;
        private System.Windows.Forms.Label lblLastSpan;
        private System.Windows.Forms.ComboBox cbotype;
        private System.Windows.Forms.ComboBox cboExpiry;
        private System.Windows.Forms.GroupBox grpAutoSave;
        internal DevExpress.XtraEditors.SimpleButton btnSave;
        private System.Windows.Forms.Label lblSave;
        private System.Windows.Forms.NumericUpDown NumUD_InervalSave;
        private System.Windows.Forms.ToolStripMenuItem cmnuEditCol;

        /// <summary>
        /// Disposes the designer container along with the form. The timers are disposed separately
        /// in FormClosing.
        /// </summary>
        protected override void Dispose(bool disposing)
        {
            if (disposing && (components != null))
            {
                components.Dispose();
            }
            base.Dispose(disposing);
        }

        /// <summary>
        /// Designer-generated layout: a filter panel with the SPAN panel, client-code box and the
        /// auto-save and auto-refresh groups, a grid filling the rest of the window, and the
        /// context menu with F5 bound to Refresh. Event handlers for load, closing, buttons, combos
        /// and menu items are wired here.
        /// </summary>
        private void InitializeComponent()
        {
            this.components = new System.ComponentModel.Container();
            DevExpress.XtraGrid.StyleFormatCondition styleFormatCondition1 = new DevExpress.XtraGrid.StyleFormatCondition();
            this.btnRefresh = new DevExpress.XtraEditors.SimpleButton();
            this.NumUPDN_Interval = new System.Windows.Forms.NumericUpDown();
            this.btnApply = new DevExpress.XtraEditors.SimpleButton();
            this.lblMsg = new System.Windows.Forms.Label();
            this.pnlFilter = new System.Windows.Forms.Panel();
            this.grpAutoSave = new System.Windows.Forms.GroupBox();
            this.btnSave = new DevExpress.XtraEditors.SimpleButton();
            this.lblSave = new System.Windows.Forms.Label();
            this.NumUD_InervalSave = new System.Windows.Forms.NumericUpDown();
            this.pnlSpan = new System.Windows.Forms.Panel();
            this.lblLastSpan = new System.Windows.Forms.Label();
            this.cbotype = new System.Windows.Forms.ComboBox();
            this.cboExpiry = new System.Windows.Forms.ComboBox();
            this.lblExpiry = new System.Windows.Forms.Label();
            this.lblClientCode = new System.Windows.Forms.Label();
            this.xtbClientCode = new xtb.xtb(this.components);
            this.grpAutoRefresh = new System.Windows.Forms.GroupBox();
            this.grdCtrlRMSReport = new DevExpress.XtraGrid.GridControl();
            this.GridView1 = new DevExpress.XtraGrid.Views.Grid.GridView();
            this.cmnuDevXReport = new System.Windows.Forms.ContextMenuStrip(this.components);
            this.cmnuRefresh = new System.Windows.Forms.ToolStripMenuItem();
            this.cmnuLGridSettings = new System.Windows.Forms.ToolStripMenuItem();
            this.cmnuLHide = new System.Windows.Forms.ToolStripMenuItem();
            this.cmnuLUnhide = new System.Windows.Forms.ToolStripMenuItem();
            this.cmnuSaveAs = new System.Windows.Forms.ToolStripMenuItem();
            this.mnuSaveExcel = new System.Windows.Forms.ToolStripMenuItem();
            this.mnuSaveCSV = new System.Windows.Forms.ToolStripMenuItem();
            this.cmnuVerticalView = new System.Windows.Forms.ToolStripMenuItem();
            this.cmnuAddCol = new System.Windows.Forms.ToolStripMenuItem();
            this.cmnuEditCol = new System.Windows.Forms.ToolStripMenuItem();
            this.tlpSeparator1 = new System.Windows.Forms.ToolStripSeparator();
            this.cmnuCombinedPosn = new System.Windows.Forms.ToolStripMenuItem();
            this.cmnuCommodityMargin = new System.Windows.Forms.ToolStripMenuItem();
            ((System.ComponentModel.ISupportInitialize)(this.NumUPDN_Interval)).BeginInit();
            this.pnlFilter.SuspendLayout();
            this.grpAutoSave.SuspendLayout();
            ((System.ComponentModel.ISupportInitialize)(this.NumUD_InervalSave)).BeginInit();
            this.pnlSpan.SuspendLayout();
            this.grpAutoRefresh.SuspendLayout();
            ((System.ComponentModel.ISupportInitialize)(this.grdCtrlRMSReport)).BeginInit();
            ((System.ComponentModel.ISupportInitialize)(this.GridView1)).BeginInit();
            this.cmnuDevXReport.SuspendLayout();
            this.SuspendLayout();
            // 
            // btnRefresh
            // 
            this.btnRefresh.Anchor = ((System.Windows.Forms.AnchorStyles)((System.Windows.Forms.AnchorStyles.Top | System.Windows.Forms.AnchorStyles.Right)));
            this.btnRefresh.Appearance.Font = new System.Drawing.Font("Tahoma", 8.25F, System.Drawing.FontStyle.Bold);
            this.btnRefresh.Appearance.Options.UseFont = true;
            this.btnRefresh.Location = new System.Drawing.Point(1218, 14);
            this.btnRefresh.Name = "btnRefresh";
            this.btnRefresh.Size = new System.Drawing.Size(58, 23);
            this.btnRefresh.TabIndex = 42;
            this.btnRefresh.Text = "Refresh";
            this.btnRefresh.Click += new System.EventHandler(this.btnRefresh_Click);
            // 
            // NumUPDN_Interval
            // 
            this.NumUPDN_Interval.Location = new System.Drawing.Point(7, 18);
            this.NumUPDN_Interval.Minimum = new decimal(new int[] { 1, 0, 0, 0 });
            this.NumUPDN_Interval.Name = "NumUPDN_Interval";
            this.NumUPDN_Interval.Size = new System.Drawing.Size(45, 21);
            this.NumUPDN_Interval.TabIndex = 43;
            this.NumUPDN_Interval.Value = new decimal(new int[] { 1, 0, 0, 0 });
            // 
            // btnApply
            // 
            this.btnApply.Appearance.Font = new System.Drawing.Font("Tahoma", 8.25F, System.Drawing.FontStyle.Bold);
            this.btnApply.Appearance.Options.UseFont = true;
            this.btnApply.Location = new System.Drawing.Point(58, 16);
            this.btnApply.Name = "btnApply";
            this.btnApply.Size = new System.Drawing.Size(58, 23);
            this.btnApply.TabIndex = 42;
            this.btnApply.Text = "Start";
            this.btnApply.Click += new System.EventHandler(this.btnApply_Click);
            // 
            // lblMsg
            // 
            this.lblMsg.AutoSize = true;
            this.lblMsg.Location = new System.Drawing.Point(122, 22);
            this.lblMsg.Name = "lblMsg";
            this.lblMsg.Size = new System.Drawing.Size(100, 13);
            this.lblMsg.TabIndex = 44;
            this.lblMsg.Text = "Auto Refresh is Off";
            // 
            // pnlFilter
            // 
            this.pnlFilter.Anchor = ((System.Windows.Forms.AnchorStyles)(((System.Windows.Forms.AnchorStyles.Top | System.Windows.Forms.AnchorStyles.Left) | System.Windows.Forms.AnchorStyles.Right)));
            this.pnlFilter.Controls.Add(this.grpAutoSave);
            this.pnlFilter.Controls.Add(this.pnlSpan);
            this.pnlFilter.Controls.Add(this.lblClientCode);
            this.pnlFilter.Controls.Add(this.xtbClientCode);
            this.pnlFilter.Controls.Add(this.grpAutoRefresh);
            this.pnlFilter.Controls.Add(this.btnRefresh);
            this.pnlFilter.Location = new System.Drawing.Point(4, 2);
            this.pnlFilter.Name = "pnlFilter";
            this.pnlFilter.Size = new System.Drawing.Size(1280, 49);
            this.pnlFilter.TabIndex = 46;
            // 
            // grpAutoSave
            // 
            this.grpAutoSave.Anchor = ((System.Windows.Forms.AnchorStyles)((System.Windows.Forms.AnchorStyles.Top | System.Windows.Forms.AnchorStyles.Right)));
            this.grpAutoSave.Controls.Add(this.btnSave);
            this.grpAutoSave.Controls.Add(this.lblSave);
            this.grpAutoSave.Controls.Add(this.NumUD_InervalSave);
            this.grpAutoSave.Location = new System.Drawing.Point(729, 3);
            this.grpAutoSave.Name = "grpAutoSave";
            this.grpAutoSave.Size = new System.Drawing.Size(215, 42);
            this.grpAutoSave.TabIndex = 75;
            this.grpAutoSave.TabStop = false;
            this.grpAutoSave.Text = "Auto Save in Excel";
            // 
            // btnSave
            // 
            this.btnSave.Appearance.Font = new System.Drawing.Font("Tahoma", 8.25F, System.Drawing.FontStyle.Bold);
            this.btnSave.Appearance.Options.UseFont = true;
            this.btnSave.Location = new System.Drawing.Point(58, 16);
            this.btnSave.Name = "btnSave";
            this.btnSave.Size = new System.Drawing.Size(58, 23);
            this.btnSave.TabIndex = 42;
            this.btnSave.Text = "Start";
            this.btnSave.Click += new System.EventHandler(this.btnSave_Click);
            // 
            // lblSave
            // 
            this.lblSave.AutoSize = true;
            this.lblSave.Location = new System.Drawing.Point(122, 22);
            this.lblSave.Name = "lblSave";
            this.lblSave.Size = new System.Drawing.Size(86, 13);
            this.lblSave.TabIndex = 44;
            this.lblSave.Text = "Auto Save is Off";
            // 
            // NumUD_InervalSave
            // 
            this.NumUD_InervalSave.Location = new System.Drawing.Point(7, 18);
            this.NumUD_InervalSave.Minimum = new decimal(new int[] { 1, 0, 0, 0 });
            this.NumUD_InervalSave.Name = "NumUD_InervalSave";
            this.NumUD_InervalSave.Size = new System.Drawing.Size(45, 21);
            this.NumUD_InervalSave.TabIndex = 43;
            this.NumUD_InervalSave.Value = new decimal(new int[] { 1, 0, 0, 0 });
            // 
            // pnlSpan
            // 
            this.pnlSpan.Controls.Add(this.lblLastSpan);
            this.pnlSpan.Controls.Add(this.cbotype);
            this.pnlSpan.Controls.Add(this.cboExpiry);
            this.pnlSpan.Controls.Add(this.lblExpiry);
            this.pnlSpan.Location = new System.Drawing.Point(6, 8);
            this.pnlSpan.Name = "pnlSpan";
            this.pnlSpan.Size = new System.Drawing.Size(830, 33);
            this.pnlSpan.TabIndex = 74;
            // 
            // lblLastSpan
            // 
            this.lblLastSpan.AutoSize = true;
            this.lblLastSpan.Location = new System.Drawing.Point(299, 10);
            this.lblLastSpan.Name = "lblLastSpan";
            this.lblLastSpan.Size = new System.Drawing.Size(54, 13);
            this.lblLastSpan.TabIndex = 47;
            this.lblLastSpan.Text = "Last Span";
            // 
            // cbotype
            // 
            this.cbotype.DropDownStyle = System.Windows.Forms.ComboBoxStyle.DropDownList;
            this.cbotype.FormattingEnabled = true;
            this.cbotype.Location = new System.Drawing.Point(172, 7);
            this.cbotype.Name = "cbotype";
            this.cbotype.Size = new System.Drawing.Size(121, 21);
            this.cbotype.TabIndex = 46;
            this.cbotype.SelectedIndexChanged += new System.EventHandler(this.cbotype_SelectedIndexChanged);
            // 
            // cboExpiry
            // 
            this.cboExpiry.DropDownStyle = System.Windows.Forms.ComboBoxStyle.DropDownList;
            this.cboExpiry.FormattingEnabled = true;
            this.cboExpiry.Location = new System.Drawing.Point(46, 6);
            this.cboExpiry.Name = "cboExpiry";
            this.cboExpiry.Size = new System.Drawing.Size(121, 21);
            this.cboExpiry.TabIndex = 46;
            this.cboExpiry.SelectedIndexChanged += new System.EventHandler(this.cboExpiry_SelectedIndexChanged);
            // 
            // lblExpiry
            // 
            this.lblExpiry.AutoSize = true;
            this.lblExpiry.Location = new System.Drawing.Point(3, 11);
            this.lblExpiry.Name = "lblExpiry";
            this.lblExpiry.Size = new System.Drawing.Size(37, 13);
            this.lblExpiry.TabIndex = 45;
            this.lblExpiry.Text = "Expiry";
            // 
            // lblClientCode
            // 
            this.lblClientCode.AutoSize = true;
            this.lblClientCode.Location = new System.Drawing.Point(3, 19);
            this.lblClientCode.Name = "lblClientCode";
            this.lblClientCode.Size = new System.Drawing.Size(62, 13);
            this.lblClientCode.TabIndex = 73;
            this.lblClientCode.Text = "Client Code";
            // 
            // xtbClientCode
            // 
            this.xtbClientCode.Alignment = 0;
            this.xtbClientCode.AllowDefaultDate = true;
            this.xtbClientCode.AllowNegative = false;
            this.xtbClientCode.AllowSpaces = true;
            this.xtbClientCode.AllowSplChars = false;
            this.xtbClientCode.Appearance = 0;
            this.xtbClientCode.AssocCtl = "";
            this.xtbClientCode.AutoCorrectDates = true;
            this.xtbClientCode.BackColor = System.Drawing.Color.FromArgb(191, 227, 247);
            this.xtbClientCode.BorderStyle1 = 1;
            this.xtbClientCode.CaseType = xtb.xtb.eCaseType.UPPER;
            this.xtbClientCode.DataType = xtb.xtb.eDataType.AlphaNumeric;
            this.xtbClientCode.DateMask = "dd/mm/yyyy";
            this.xtbClientCode.DecimalPlaces = 0;
            this.xtbClientCode.DefaultText = "";
            this.xtbClientCode.DisabledColor = System.Drawing.Color.FromArgb(221, 221, 221);
            this.xtbClientCode.Editable = true;
            this.xtbClientCode.FieldName = "";
            this.xtbClientCode.ForeColor = System.Drawing.Color.Gray;
            this.xtbClientCode.GotFocusColor = System.Drawing.Color.FromArgb(192, 255, 255);
            this.xtbClientCode.InlineLabel = "";
            this.xtbClientCode.Location = new System.Drawing.Point(72, 16);
            this.xtbClientCode.LockedColor = System.Drawing.Color.FromArgb(190, 222, 223);
            this.xtbClientCode.LockedForeColor = System.Drawing.Color.FromArgb(0, 0, 255);
            this.xtbClientCode.LostFocusColor = System.Drawing.Color.FromArgb(220, 240, 255);
            this.xtbClientCode.MaintainState = true;
            this.xtbClientCode.MustFillColor = System.Drawing.Color.FromArgb(191, 227, 247);
            this.xtbClientCode.Name = "xtbClientCode";
            this.xtbClientCode.Persist = false;
            this.xtbClientCode.RangeMax = 0D;
            this.xtbClientCode.RangeMin = 0D;
            this.xtbClientCode.Required = false;
            this.xtbClientCode.SaveData = true;
            this.xtbClientCode.Size = new System.Drawing.Size(89, 21);
            this.xtbClientCode.TabIndex = 72;
            this.xtbClientCode.TabOnReturnKey = true;
            this.xtbClientCode.ValidData = true;
            this.xtbClientCode.ValidKeys = "";
            this.xtbClientCode.ValidKeysData = null;
            // 
            // grpAutoRefresh
            // 
            this.grpAutoRefresh.Anchor = ((System.Windows.Forms.AnchorStyles)((System.Windows.Forms.AnchorStyles.Top | System.Windows.Forms.AnchorStyles.Right)));
            this.grpAutoRefresh.Controls.Add(this.btnApply);
            this.grpAutoRefresh.Controls.Add(this.lblMsg);
            this.grpAutoRefresh.Controls.Add(this.NumUPDN_Interval);
            this.grpAutoRefresh.Location = new System.Drawing.Point(943, 3);
            this.grpAutoRefresh.Name = "grpAutoRefresh";
            this.grpAutoRefresh.Size = new System.Drawing.Size(269, 42);
            this.grpAutoRefresh.TabIndex = 45;
            this.grpAutoRefresh.TabStop = false;
            this.grpAutoRefresh.Text = "Auto Refresh";
            // 
            // grdCtrlRMSReport
            // 
            this.grdCtrlRMSReport.Anchor = ((System.Windows.Forms.AnchorStyles)((((System.Windows.Forms.AnchorStyles.Top | System.Windows.Forms.AnchorStyles.Bottom) | System.Windows.Forms.AnchorStyles.Left) | System.Windows.Forms.AnchorStyles.Right)));
            this.grdCtrlRMSReport.Location = new System.Drawing.Point(3, 57);
            this.grdCtrlRMSReport.MainView = this.GridView1;
            this.grdCtrlRMSReport.Name = "grdCtrlRMSReport";
            this.grdCtrlRMSReport.Size = new System.Drawing.Size(1277, 498);
            this.grdCtrlRMSReport.TabIndex = 98;
            this.grdCtrlRMSReport.ViewCollection.AddRange(new DevExpress.XtraGrid.Views.Base.BaseView[] { this.GridView1 });
            this.grdCtrlRMSReport.Click += new System.EventHandler(this.grdCtrlRMSReport_Click);
            // 
            // GridView1
            // 
            this.GridView1.Appearance.ColumnFilterButton.BackColor = System.Drawing.Color.FromArgb(221, 236, 254);
            this.GridView1.Appearance.ColumnFilterButton.BackColor2 = System.Drawing.Color.FromArgb(132, 171, 228);
            this.GridView1.Appearance.ColumnFilterButton.BorderColor = System.Drawing.Color.FromArgb(221, 236, 254);
            this.GridView1.Appearance.ColumnFilterButton.ForeColor = System.Drawing.Color.Black;
            this.GridView1.Appearance.ColumnFilterButton.GradientMode = System.Drawing.Drawing2D.LinearGradientMode.Vertical;
            this.GridView1.Appearance.ColumnFilterButton.Options.UseBackColor = true;
            this.GridView1.Appearance.ColumnFilterButton.Options.UseBorderColor = true;
            this.GridView1.Appearance.ColumnFilterButton.Options.UseForeColor = true;
            this.GridView1.Appearance.ColumnFilterButtonActive.BackColor = System.Drawing.Color.FromArgb(247, 251, 255);
            this.GridView1.Appearance.ColumnFilterButtonActive.BackColor2 = System.Drawing.Color.FromArgb(154, 190, 243);
            this.GridView1.Appearance.ColumnFilterButtonActive.BorderColor = System.Drawing.Color.FromArgb(247, 251, 255);
            this.GridView1.Appearance.ColumnFilterButtonActive.ForeColor = System.Drawing.Color.Black;
            this.GridView1.Appearance.ColumnFilterButtonActive.GradientMode = System.Drawing.Drawing2D.LinearGradientMode.Vertical;
            this.GridView1.Appearance.ColumnFilterButtonActive.Options.UseBackColor = true;
            this.GridView1.Appearance.ColumnFilterButtonActive.Options.UseBorderColor = true;
            this.GridView1.Appearance.ColumnFilterButtonActive.Options.UseForeColor = true;
            this.GridView1.Appearance.Empty.BackColor = System.Drawing.Color.White;
            this.GridView1.Appearance.Empty.BackColor2 = System.Drawing.Color.White;
            this.GridView1.Appearance.Empty.Options.UseBackColor = true;
            this.GridView1.Appearance.EvenRow.BackColor = System.Drawing.Color.White;
            this.GridView1.Appearance.EvenRow.ForeColor = System.Drawing.Color.Black;
            this.GridView1.Appearance.EvenRow.Options.UseBackColor = true;
            this.GridView1.Appearance.EvenRow.Options.UseForeColor = true;
            this.GridView1.Appearance.FilterCloseButton.BackColor = System.Drawing.Color.FromArgb(221, 236, 254);
            this.GridView1.Appearance.FilterCloseButton.BackColor2 = System.Drawing.Color.FromArgb(132, 171, 228);
            this.GridView1.Appearance.FilterCloseButton.BorderColor = System.Drawing.Color.FromArgb(221, 236, 254);
            this.GridView1.Appearance.FilterCloseButton.ForeColor = System.Drawing.Color.Black;
            this.GridView1.Appearance.FilterCloseButton.GradientMode = System.Drawing.Drawing2D.LinearGradientMode.Vertical;
            this.GridView1.Appearance.FilterCloseButton.Options.UseBackColor = true;
            this.GridView1.Appearance.FilterCloseButton.Options.UseBorderColor = true;
            this.GridView1.Appearance.FilterCloseButton.Options.UseForeColor = true;
            this.GridView1.Appearance.FilterPanel.BackColor = System.Drawing.Color.FromArgb(62, 109, 185);
            this.GridView1.Appearance.FilterPanel.BackColor2 = System.Drawing.Color.White;
            this.GridView1.Appearance.FilterPanel.ForeColor = System.Drawing.Color.Black;
            this.GridView1.Appearance.FilterPanel.Options.UseBackColor = true;
            this.GridView1.Appearance.FilterPanel.Options.UseForeColor = true;
            this.GridView1.Appearance.FixedLine.BackColor = System.Drawing.Color.FromArgb(59, 97, 156);
            this.GridView1.Appearance.FixedLine.Options.UseBackColor = true;
            this.GridView1.Appearance.FixedLine.Options.UseTextOptions = true;
            this.GridView1.Appearance.FixedLine.TextOptions.WordWrap = DevExpress.Utils.WordWrap.Wrap;
            this.GridView1.Appearance.FocusedCell.BackColor = System.Drawing.Color.White;
            this.GridView1.Appearance.FocusedCell.ForeColor = System.Drawing.Color.Black;
            this.GridView1.Appearance.FocusedCell.Options.UseBackColor = true;
            this.GridView1.Appearance.FocusedCell.Options.UseForeColor = true;
            this.GridView1.Appearance.FocusedRow.BackColor = System.Drawing.Color.FromArgb(49, 106, 197);
            this.GridView1.Appearance.FocusedRow.BorderColor = System.Drawing.Color.White;
            this.GridView1.Appearance.FocusedRow.ForeColor = System.Drawing.Color.White;
            this.GridView1.Appearance.FocusedRow.Options.UseBackColor = true;
            this.GridView1.Appearance.FocusedRow.Options.UseBorderColor = true;
            this.GridView1.Appearance.FocusedRow.Options.UseForeColor = true;
            this.GridView1.Appearance.FooterPanel.BackColor = System.Drawing.Color.FromArgb(221, 236, 254);
            this.GridView1.Appearance.FooterPanel.BackColor2 = System.Drawing.Color.FromArgb(132, 171, 228);
            this.GridView1.Appearance.FooterPanel.BorderColor = System.Drawing.Color.FromArgb(221, 236, 254);
            this.GridView1.Appearance.FooterPanel.ForeColor = System.Drawing.Color.Black;
            this.GridView1.Appearance.FooterPanel.GradientMode = System.Drawing.Drawing2D.LinearGradientMode.Vertical;
            this.GridView1.Appearance.FooterPanel.Options.UseBackColor = true;
            this.GridView1.Appearance.FooterPanel.Options.UseBorderColor = true;
            this.GridView1.Appearance.FooterPanel.Options.UseForeColor = true;
            this.GridView1.Appearance.FooterPanel.Options.UseTextOptions = true;
            this.GridView1.Appearance.GroupButton.BackColor = System.Drawing.Color.FromArgb(193, 216, 247);
            this.GridView1.Appearance.GroupButton.BorderColor = System.Drawing.Color.FromArgb(193, 216, 247);
            this.GridView1.Appearance.GroupButton.ForeColor = System.Drawing.Color.Black;
            this.GridView1.Appearance.GroupButton.Options.UseBackColor = true;
            this.GridView1.Appearance.GroupButton.Options.UseBorderColor = true;
            this.GridView1.Appearance.GroupButton.Options.UseForeColor = true;
            this.GridView1.Appearance.GroupFooter.BackColor = System.Drawing.Color.FromArgb(193, 216, 247);
            this.GridView1.Appearance.GroupFooter.BorderColor = System.Drawing.Color.FromArgb(193, 216, 247);
            this.GridView1.Appearance.GroupFooter.ForeColor = System.Drawing.Color.Black;
            this.GridView1.Appearance.GroupFooter.Options.UseBackColor = true;
            this.GridView1.Appearance.GroupFooter.Options.UseBorderColor = true;
            this.GridView1.Appearance.GroupFooter.Options.UseForeColor = true;
            this.GridView1.Appearance.GroupPanel.BackColor = System.Drawing.Color.FromArgb(62, 109, 185);
            this.GridView1.Appearance.GroupPanel.BackColor2 = System.Drawing.Color.White;
            this.GridView1.Appearance.GroupPanel.ForeColor = System.Drawing.Color.FromArgb(221, 236, 254);
            this.GridView1.Appearance.GroupPanel.Options.UseBackColor = true;
            this.GridView1.Appearance.GroupPanel.Options.UseForeColor = true;
            this.GridView1.Appearance.GroupRow.BackColor = System.Drawing.Color.FromArgb(193, 216, 247);
            this.GridView1.Appearance.GroupRow.BorderColor = System.Drawing.Color.FromArgb(193, 216, 247);
            this.GridView1.Appearance.GroupRow.ForeColor = System.Drawing.Color.Black;
            this.GridView1.Appearance.GroupRow.Options.UseBackColor = true;
            this.GridView1.Appearance.GroupRow.Options.UseBorderColor = true;
            this.GridView1.Appearance.GroupRow.Options.UseForeColor = true;
            this.GridView1.Appearance.HeaderPanel.BackColor = System.Drawing.Color.FromArgb(221, 236, 254);
            this.GridView1.Appearance.HeaderPanel.BackColor2 = System.Drawing.Color.FromArgb(132, 171, 228);
            this.GridView1.Appearance.HeaderPanel.BorderColor = System.Drawing.Color.FromArgb(221, 236, 254);
            this.GridView1.Appearance.HeaderPanel.ForeColor = System.Drawing.Color.Black;
            this.GridView1.Appearance.HeaderPanel.GradientMode = System.Drawing.Drawing2D.LinearGradientMode.Vertical;
            this.GridView1.Appearance.HeaderPanel.Options.UseBackColor = true;
            this.GridView1.Appearance.HeaderPanel.Options.UseBorderColor = true;
            this.GridView1.Appearance.HeaderPanel.Options.UseForeColor = true;
            this.GridView1.Appearance.HideSelectionRow.BackColor = System.Drawing.Color.FromArgb(106, 153, 228);
            this.GridView1.Appearance.HideSelectionRow.BorderColor = System.Drawing.Color.White;
            this.GridView1.Appearance.HideSelectionRow.ForeColor = System.Drawing.Color.FromArgb(208, 224, 251);
            this.GridView1.Appearance.HideSelectionRow.Options.UseBackColor = true;
            this.GridView1.Appearance.HideSelectionRow.Options.UseBorderColor = true;
            this.GridView1.Appearance.HideSelectionRow.Options.UseForeColor = true;
            this.GridView1.Appearance.HorzLine.BackColor = System.Drawing.Color.FromArgb(221, 236, 254);
            this.GridView1.Appearance.HorzLine.Options.UseBackColor = true;
            this.GridView1.Appearance.OddRow.BackColor = System.Drawing.Color.FromArgb(208, 224, 251);
            this.GridView1.Appearance.OddRow.BackColor2 = System.Drawing.Color.FromArgb(208, 224, 251);
            this.GridView1.Appearance.OddRow.BorderColor = System.Drawing.Color.White;
            this.GridView1.Appearance.OddRow.ForeColor = System.Drawing.Color.Black;
            this.GridView1.Appearance.OddRow.Options.UseBackColor = true;
            this.GridView1.Appearance.OddRow.Options.UseBorderColor = true;
            this.GridView1.Appearance.OddRow.Options.UseForeColor = true;
            this.GridView1.Appearance.Preview.BackColor = System.Drawing.Color.FromArgb(249, 252, 255);
            this.GridView1.Appearance.Preview.Font = new System.Drawing.Font("Verdana", 7.5F);
            this.GridView1.Appearance.Preview.ForeColor = System.Drawing.Color.FromArgb(88, 129, 185);
            this.GridView1.Appearance.Preview.Options.UseBackColor = true;
            this.GridView1.Appearance.Preview.Options.UseFont = true;
            this.GridView1.Appearance.Preview.Options.UseForeColor = true;
            this.GridView1.Appearance.Row.BackColor = System.Drawing.Color.White;
            this.GridView1.Appearance.Row.ForeColor = System.Drawing.Color.Black;
            this.GridView1.Appearance.Row.Options.UseBackColor = true;
            this.GridView1.Appearance.Row.Options.UseForeColor = true;
            this.GridView1.Appearance.RowSeparator.BackColor = System.Drawing.Color.White;
            this.GridView1.Appearance.RowSeparator.BackColor2 = System.Drawing.Color.White;
            this.GridView1.Appearance.RowSeparator.Options.UseBackColor = true;
            this.GridView1.Appearance.SelectedRow.BackColor = System.Drawing.Color.FromArgb(69, 126, 217);
            this.GridView1.Appearance.SelectedRow.BorderColor = System.Drawing.Color.White;
            this.GridView1.Appearance.SelectedRow.ForeColor = System.Drawing.Color.White;
            this.GridView1.Appearance.SelectedRow.Options.UseBackColor = true;
            this.GridView1.Appearance.SelectedRow.Options.UseBorderColor = true;
            this.GridView1.Appearance.SelectedRow.Options.UseForeColor = true;
            this.GridView1.Appearance.TopNewRow.BackColor = System.Drawing.Color.White;
            this.GridView1.Appearance.TopNewRow.Options.UseBackColor = true;
            this.GridView1.Appearance.VertLine.BackColor = System.Drawing.Color.FromArgb(221, 236, 254);
            this.GridView1.Appearance.VertLine.Options.UseBackColor = true;
            this.GridView1.FormatConditions.AddRange(new DevExpress.XtraGrid.StyleFormatCondition[] { styleFormatCondition1 });
            this.GridView1.GridControl = this.grdCtrlRMSReport;
            this.GridView1.GroupFooterShowMode = DevExpress.XtraGrid.Views.Grid.GroupFooterShowMode.VisibleAlways;
            this.GridView1.HorzScrollVisibility = DevExpress.XtraGrid.Views.Base.ScrollVisibility.Always;
            this.GridView1.Name = "GridView1";
            this.GridView1.OptionsNavigation.AutoMoveRowFocus = false;
            this.GridView1.OptionsPrint.EnableAppearanceEvenRow = true;
            this.GridView1.OptionsPrint.EnableAppearanceOddRow = true;
            this.GridView1.OptionsPrint.UsePrintStyles = true;
            this.GridView1.OptionsView.ColumnAutoWidth = false;
            this.GridView1.OptionsView.EnableAppearanceEvenRow = true;
            this.GridView1.OptionsView.EnableAppearanceOddRow = true;
            this.GridView1.OptionsView.ShowAutoFilterRow = true;
            this.GridView1.OptionsView.ShowGroupPanel = false;
            this.GridView1.ShowButtonMode = DevExpress.XtraGrid.Views.Base.ShowButtonModeEnum.ShowOnlyInEditor;
            this.GridView1.VertScrollVisibility = DevExpress.XtraGrid.Views.Base.ScrollVisibility.Always;
            // 
            // cmnuDevXReport
            // 
            this.cmnuDevXReport.Font = new System.Drawing.Font("Tahoma", 8.25F, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, ((byte)(0)));
            this.cmnuDevXReport.Items.AddRange(new System.Windows.Forms.ToolStripItem[] {
            this.cmnuRefresh,
            this.cmnuLGridSettings,
            this.cmnuSaveAs,
            this.cmnuVerticalView,
            this.cmnuAddCol,
            this.cmnuEditCol,
            this.tlpSeparator1,
            this.cmnuCombinedPosn,
            this.cmnuCommodityMargin});
            this.cmnuDevXReport.Name = "cmnuClntRealTime";
            this.cmnuDevXReport.Size = new System.Drawing.Size(188, 164);
            // 
            // cmnuRefresh
            // 
            this.cmnuRefresh.Name = "cmnuRefresh";
            this.cmnuRefresh.ShortcutKeys = System.Windows.Forms.Keys.F5;
            this.cmnuRefresh.Size = new System.Drawing.Size(187, 22);
            this.cmnuRefresh.Text = "Refresh";
            this.cmnuRefresh.Click += new System.EventHandler(this.cmnuRefresh_Click);
            // 
            // cmnuLGridSettings
            // 
            this.cmnuLGridSettings.DropDownItems.AddRange(new System.Windows.Forms.ToolStripItem[] {
            this.cmnuLHide,
            this.cmnuLUnhide});
            this.cmnuLGridSettings.Name = "cmnuLGridSettings";
            this.cmnuLGridSettings.Size = new System.Drawing.Size(187, 22);
            this.cmnuLGridSettings.Text = "Grid Settings";
            this.cmnuLGridSettings.Visible = false;
            // 
            // cmnuLHide
            // 
            this.cmnuLHide.Name = "cmnuLHide";
            this.cmnuLHide.Size = new System.Drawing.Size(150, 22);
            this.cmnuLHide.Text = "Hide Columns";
            this.cmnuLHide.Click += new System.EventHandler(this.cmnuLHide_Click);
            // 
            // cmnuLUnhide
            // 
            this.cmnuLUnhide.Name = "cmnuLUnhide";
            this.cmnuLUnhide.Size = new System.Drawing.Size(150, 22);
            this.cmnuLUnhide.Text = "Unhide Columns";
            this.cmnuLUnhide.Click += new System.EventHandler(this.cmnuLUnhide_Click);
            // 
            // cmnuSaveAs
            // 
            this.cmnuSaveAs.DropDownItems.AddRange(new System.Windows.Forms.ToolStripItem[] {
            this.mnuSaveExcel,
            this.mnuSaveCSV});
            this.cmnuSaveAs.Name = "cmnuSaveAs";
            this.cmnuSaveAs.Size = new System.Drawing.Size(187, 22);
            this.cmnuSaveAs.Text = "Save  As";
            // 
            // mnuSaveExcel
            // 
            this.mnuSaveExcel.Name = "mnuSaveExcel";
            this.mnuSaveExcel.Size = new System.Drawing.Size(99, 22);
            this.mnuSaveExcel.Text = "Excel";
            this.mnuSaveExcel.Click += new System.EventHandler(this.mnuSaveExcel_Click);
            // 
            // mnuSaveCSV
            // 
            this.mnuSaveCSV.Name = "mnuSaveCSV";
            this.mnuSaveCSV.Size = new System.Drawing.Size(99, 22);
            this.mnuSaveCSV.Text = "CSV";
            this.mnuSaveCSV.Click += new System.EventHandler(this.mnuSaveCSV_Click);
            // 
            // cmnuVerticalView
            // 
            this.cmnuVerticalView.Name = "cmnuVerticalView";
            this.cmnuVerticalView.Size = new System.Drawing.Size(187, 22);
            this.cmnuVerticalView.Text = "Vertical View";
            this.cmnuVerticalView.Visible = false;
            // 
            // cmnuAddCol
            // 
            this.cmnuAddCol.Name = "cmnuAddCol";
            this.cmnuAddCol.Size = new System.Drawing.Size(187, 22);
            this.cmnuAddCol.Text = "Add Column";
            this.cmnuAddCol.Click += new System.EventHandler(this.cmnuAddCol_Click);
            // 
            // cmnuEditCol
            // 
            this.cmnuEditCol.Name = "cmnuEditCol";
            this.cmnuEditCol.Size = new System.Drawing.Size(187, 22);
            this.cmnuEditCol.Text = "Edit Column";
            this.cmnuEditCol.Click += new System.EventHandler(this.cmnuEditCol_Click);
            // 
            // tlpSeparator1
            // 
            this.tlpSeparator1.Name = "tlpSeparator1";
            this.tlpSeparator1.Size = new System.Drawing.Size(184, 6);
            // 
            // cmnuCombinedPosn
            // 
            this.cmnuCombinedPosn.Name = "cmnuCombinedPosn";
            this.cmnuCombinedPosn.Size = new System.Drawing.Size(187, 22);
            this.cmnuCombinedPosn.Text = "Combined Position Data";
            this.cmnuCombinedPosn.Click += new System.EventHandler(this.cmnuCombinedPosn_Click);
            // 
            // cmnuCommodityMargin
            // 
            this.cmnuCommodityMargin.Name = "cmnuCommodityMargin";
            this.cmnuCommodityMargin.Size = new System.Drawing.Size(187, 22);
            this.cmnuCommodityMargin.Text = "Combined Margin Data";
            this.cmnuCommodityMargin.Click += new System.EventHandler(this.cmnuCommodityMargin_Click);
            // 
            // frmDevxReportsNew
            // 
            this.AutoScaleDimensions = new System.Drawing.SizeF(6F, 13F);
            this.AutoScaleMode = System.Windows.Forms.AutoScaleMode.Font;
            this.ClientSize = new System.Drawing.Size(1284, 556);
            this.Controls.Add(this.grdCtrlRMSReport);
            this.Controls.Add(this.pnlFilter);
            this.Name = "frmDevxReportsNew";
            this.Text = "Master";
            this.WindowState = System.Windows.Forms.FormWindowState.Maximized;
            this.FormClosing += new System.Windows.Forms.FormClosingEventHandler(this.frmDevxReportsNew_FormClosing);
            this.Load += new System.EventHandler(this.frmDevxReportsNew_Load);
            ((System.ComponentModel.ISupportInitialize)(this.NumUPDN_Interval)).EndInit();
            this.pnlFilter.ResumeLayout(false);
            this.pnlFilter.PerformLayout();
            this.grpAutoSave.ResumeLayout(false);
            this.grpAutoSave.PerformLayout();
            ((System.ComponentModel.ISupportInitialize)(this.NumUD_InervalSave)).EndInit();
            this.pnlSpan.ResumeLayout(false);
            this.pnlSpan.PerformLayout();
            this.grpAutoRefresh.ResumeLayout(false);
            this.grpAutoRefresh.PerformLayout();
            ((System.ComponentModel.ISupportInitialize)(this.grdCtrlRMSReport)).EndInit();
            ((System.ComponentModel.ISupportInitialize)(this.GridView1)).EndInit();
            this.cmnuDevXReport.ResumeLayout(false);
            this.ResumeLayout(false);
        }

        #endregion Designer
       }
}
