/*
 * Shows a two-part report: a main report in the upper grid and a detail report in the lower grid,
 * with filter controls built from a menu table. ReqData builds each request, either from the
 * filter panel or from the focused upper-grid row after a double-click, and raises it through the
 * ReportReq event. Answers come back through the public PopulateData and PopulateData1 methods,
 * which bind each table to the grid that matches its report code. Load must run first: it finds
 * the detail report code in menuDt, builds oclsReport in RestoreLayout and starts the refresh and
 * save timers, and later calls read all three. The timers fire off the UI thread, so ReqData,
 * PopulateData1, the code-based PopulateData and both ShowErrMsg overloads check InvokeRequired
 * and re-enter through Invoke.
 */
using System;
using System.Data;
using System.Linq;
using System.Windows.Forms;
using System.Windows.Forms.VisualStyles;
using System.Reflection;
using DevExpress.XtraGrid.Views.Base;
using DevExpress.XtraEditors;
using DevExpress.XtraGrid;
using DevExpress.XtraGrid.Columns;
using DevExpress.XtraGrid.Views.Grid;
using DevExpress.XtraEditors.Repository;
using GridSettings;
using static xCommonStruct.Custom;
using ClassLibrary;
using mdlCommon = ClassLibrary.mdlCommon;
using xCommonStruct;
using static xCommonStruct.mdlStructures1;
using xHawkEyeStructures;
using static xHawkEyeStructures.mdlStructures;
using System.Timers;
using UTIL;

namespace xHawkeyeClientUtil
{
    public partial class frmDualDynamincReport : DevExpress.XtraEditors.XtraForm
    {
        #region "Declarations "
        private RepositoryItemButtonEdit repButtonsmsen;

        /// <summary>
        /// Raised by ReqData and by forwarded child-form requests, carrying the request structure,
        /// this form's message code and its title. It is invoked without a null check, so the host
        /// must subscribe before the first refresh, timer tick or ReqOnLoad request.
        /// </summary>
        public event DgReportReq ReportReq;
        /// <summary>
        /// Raised by ReqDatadt and by DynamicMenusFormReportDtReq with a table and a message code;
        /// like ReportReq it is invoked directly, so a subscriber must exist before either runs.
        /// </summary>
        public event DgReportdtReq ReportDtReq;
        /// <summary>
        /// Receives time-stamped text after each completed populate and after each forwarded child
        /// request; it is called directly, so the host must subscribe before data arrives.
        /// </summary>
        public event DgShowActivity ShowActivity;
        public event DgOpenForm OpenForm;
        public event DgOpenForm1 OpenForm1;

        private string m_sLoginID;
        /// <summary>
        /// Starts as FNO and is replaced by the constructor; ReqData sends it as the Segment of
        /// every request.
        /// </summary>
        private ExchSegment m_Seg = ExchSegment.FNO;
        private eReportViewType m_ReportView;
        /// <summary>
        /// Sent with every ReportReq from ReqData and from forwarded child requests. When it is
        /// GetData_ParkedOrders, the grid-based PopulateData makes the COLPRICE column editable and
        /// ShowErrMsg shows errors for any report number.
        /// </summary>
        private MessageCodes m_MsgCode;
        /// <summary>
        /// m_iReportCode is the main report shown in the upper grid; it stays 0 when the
        /// constructor gets -1. m_iReportCode1 is the detail report for the lower grid, found in
        /// Load, and stays 0 when menuDt has no matching child row. PopulateData1 and ShowErrMsg
        /// compare incoming report numbers against these two.
        /// </summary>
        private int m_iReportCode = 0, m_iReportCode1 = 0;
        /// <summary>
        /// Created by RestoreLayout during Load and replaced after the settings dialog returns OK.
        /// It supplies the report settings (timers, colours, divide factor, auto-save option) and
        /// the layout and column formatting, so nearly every method needs Load to have run first.
        /// </summary>
        private clsReport oclsReport;
        /// <summary>
        /// Auto-refresh timer; it is null whenever auto-refresh is off, and SetAutoRefresh creates
        /// or disposes it.
        /// </summary>
        private System.Timers.Timer m_objTimer;
        /// <summary>
        /// Auto-save timer; its tick also calls ReqData, and the Excel file is written later in
        /// PopulateData when AutoSave_StartStop is set.
        /// </summary>
        private System.Timers.Timer m_objTimerSave;
        #endregion

        /// <summary>
        /// A row handed in by a parent report. ShowControls passes it to clsUtil.CreateControls
        /// together with the filter parameters, and mnuDynamicMenuClick sets it on the child form
        /// from the focused upper-grid row.
        /// </summary>
        public DataRow SelectedRow { get; set; }

        #region "Constructor"
        /// <summary>
        /// Passes -1 as the report number, which frmDualDynamincReport_construct treats as no
        /// report and leaves m_iReportCode at 0.
        /// </summary>
        public frmDualDynamincReport(string sLoginID, eReportViewType oReportView, MessageCodes MsgCode, ExchSegment Seg)
        {
            frmDualDynamincReport_construct(sLoginID, oReportView, MsgCode, Seg, -1);
        }
        public frmDualDynamincReport(string sLoginID, eReportViewType oReportView, MessageCodes MsgCode, ExchSegment Seg, int iReportNo)
        {
            frmDualDynamincReport_construct(sLoginID, oReportView, MsgCode, Seg, iReportNo);
        }

        /// <summary>
        /// InitializeComponent has to run first because every later step touches designer-created
        /// controls. A report number of -1 is a sentinel meaning none; for example, new
        /// frmDualDynamincReport(id, view, code, seg, 42) sets m_iReportCode to 42, while the
        /// four-argument constructor leaves it 0.
        /// </summary>
        private void frmDualDynamincReport_construct(string sLoginID
                                                    , eReportViewType oReportView
                                                    , MessageCodes MsgCode
                                                    , ExchSegment Seg
                                                    , int iReportNo)
        {
            InitializeComponent();
            FormSettings.clsFormSettings Settings = new FormSettings.clsFormSettings();
            Settings.ParentForm = this;
            Settings.FormName = this.Name;
            Settings.UserId = sLoginID;

            m_sLoginID = sLoginID;
            m_ReportView = oReportView;
            m_Seg = Seg;
            m_MsgCode = MsgCode;
            if (iReportNo != -1)
                m_iReportCode = iReportNo;

            // Both grids get the view type's name as their Tag, so either grid can be traced back
            // to the report view it belongs to.
            grdUpperGrid.Tag = oReportView.ToString();
            // The context menus are attached here rather than in the designer; cmnuUpperGrid later
            // also receives the dynamic drill-down items from CreateMenus.
            grdUpperGrid.ContextMenuStrip = cmnuUpperGrid;

            //Lower Grid
            grdLowerGrid.Tag = oReportView.ToString();
            grdLowerGrid.ContextMenuStrip = cmnuLowerGrid;

            
        }
#endregion

        #region "Properties "
        /// <summary>
        /// The menu item that opened this form, if any; FormClosing re-enables it.
        /// mnuDynamicMenuClick sets the same property on the child forms it opens.
        /// </summary>
        public ToolStripMenuItem ParentMenu{ get; set; }
        /// <summary>
        /// Menu and report metadata table. It starts empty with no columns and must be assigned
        /// before Load, because Load, ShowControls, CreateMenus and getProcName all select from it
        /// using columns such as Parentid, reportGrid, ReportCode, menutype, displayTitle,
        /// displayName, Seg, Reportparam and ProcName.
        /// </summary>
        public DataTable menuDt
        {
            get { return m_menuDt; }
            set { m_menuDt = value; }
        }
        
        /// <summary>
        /// The setter also writes the form caption; the three UpdateTitle helpers rebuild the
        /// caption from this value, so the title must be set before requests are made.
        /// </summary>
        public string Title {
            get { return m_sTitle; }
            set { m_sTitle = value; this.Text = value; }
        }
        /// <summary>
        /// When true, Load finishes by calling ReqData, so the report is requested as soon as the
        /// form opens with whatever the filter controls hold.
        /// </summary>
        public bool ReqOnLoad
        {
            get { return m_ReqOnLoad; }
            set { m_ReqOnLoad = value; }
        }
        public bool ShowAutoRefresh
        {
            get { return m_ShowAutoRefresh; }
            set { m_ShowAutoRefresh = value; }
        }
        public bool ShowAutoSave
        {
            get { return m_ShowAutoSave; }
            set { m_ShowAutoSave = value; }
        }
        #endregion

        #region "Declarations"
        private DataTable m_menuDt = new DataTable();
        #endregion
        #region "Private Variables"
        private string m_sTitle = "";
        private bool m_ReqOnLoad = false;
        private bool m_ShowAutoRefresh = false;
        private bool m_ShowAutoSave = false;
        #endregion 
        /// <summary>
        /// Requests the main report using the current filter panel values; ReqData is called with
        /// no row, so the detail report is not involved.
        /// </summary>
        private void btnRefresh_Click(object sender, EventArgs e)
        {
            ReqData();
        }

        private void frmDualDynamincReport_Load(object sender, EventArgs e)
        {
            try
            {
                // The detail report is the first menu row whose parent is this report and whose
                // reportGrid is 2. If none exists (or no menu table was given), m_iReportCode1 stays 0.
                DataRow[] dtRow = m_menuDt.Columns.Contains("Parentid") ? m_menuDt.Select("Parentid=" + m_iReportCode.ToString() + " and reportGrid=2") : null;
                if (dtRow != null && dtRow.Length != 0)
                    m_iReportCode1 = mdlCommon.Conv2Int(dtRow[0]["ReportCode"]);
                // RestoreLayout creates oclsReport, which the colour lines, SetAutoRefresh and
                // SetAutoSave read next. If it fails, oclsReport stays null, the following line
                // throws, and the catch skips the timers and the ReqOnLoad request.
                RestoreLayout();

                // Builds the filter controls and the drill-down menu items from menuDt for the
                // main report code.
                ShowControls();

                tssl_AutoRefresh.BackColor = oclsReport.m_oReportSettings.m_autoRefreshBackColor;
                tssl_AutoSave.BackColor = oclsReport.m_oReportSettings.m_autoSaveBackColor;

                // Both timers are configured only after oclsReport exists, because their on/off
                // flags and intervals come from its settings.
                SetAutoRefresh();
                SetAutoSave();

                // With ReqOnLoad set, the first request goes out after the filters and timers are
                // in place, so it uses the filter panel as just built.
                if (m_ReqOnLoad)
                    ReqData();
            }
            catch (Exception ex)
            {
                mdlCommon.ErrorLog(ex);
            }
        }

        /// <summary>
        /// Stops and disposes both timers before anything else, so no tick can call ReqData on a
        /// closing form; each field is set to null so a later SetAutoRefresh or SetAutoSave would
        /// start from a new timer.
        /// </summary>
        private void frmDualDynamincReport_FormClosing(object sender, FormClosingEventArgs e)
        {
            try
            {
                // Re-enables the menu item that opened this form, so the user can open the report
                // again.
                if (ParentMenu != null)
                {
                    ParentMenu.Enabled = true;
                }
                if (m_objTimer != null)
                {
                    m_objTimer.Stop();
                    m_objTimer.Dispose();
                    m_objTimer = null;
                }
                if (m_objTimerSave != null)
                {
                    m_objTimerSave.Stop();
                    m_objTimerSave.Dispose();
                    m_objTimerSave = null;
                }
                // Only the upper grid's layout is written back, matching RestoreLayout, which
                // restores only gvUpperGrid.
                oclsReport.SaveLayout(gvUpperGrid);
            }
            catch (Exception ex)
            {
                mdlCommon.ErrorLog(ex);
            }
        }

        /// <summary>
        /// Opens the report settings dialog, owned by this form so it stays in front of it. On OK,
        /// the edited clsReport replaces oclsReport, and the colours and both timers are reapplied
        /// so new intervals or on/off choices take effect at once.
        /// </summary>
        private void btnSettings_Click(object sender, EventArgs e)
        {
            try
            {
                frmReportSettings oSettings = new frmReportSettings(oclsReport, false);
                this.AddOwnedForm(oSettings);

                if (oSettings.ShowDialog() == DialogResult.OK)
                {
                    // The dialog's clsReport replaces the current one, so every later request,
                    // populate and auto-save reads the edited settings.
                    oclsReport = oSettings.m_oclsReport;
                    tssl_AutoRefresh.BackColor = oclsReport.m_oReportSettings.m_autoRefreshBackColor;
                    tssl_AutoSave.BackColor = oclsReport.m_oReportSettings.m_autoSaveBackColor;
                    // Calling both setters again restarts a running timer with the new interval or
                    // disposes it when the setting was turned off.
                    SetAutoRefresh();
                    SetAutoSave();
                }
                
            }
            catch (Exception ex)
            {
                MethodBase oMethodBase = MethodInfo.GetCurrentMethod();
                mdlLog.ErrorLog_Common(ex, oMethodBase);
            }
        }
    
        #region "Menu Specific"
        /// <summary>
        /// Handles a dynamic drill-down item added by CreateMenus. It reads the report code and
        /// segment from the item's Tag and opens a frmDynamincReport child in the same MDI parent.
        /// The child's requests, activity messages and table requests are routed back through this
        /// form's handlers to the host.
        /// </summary>
        private void mnuDynamicMenuClick(object sender, EventArgs e)
        {
            try
            {
                ToolStripMenuItem mnuItem = (ToolStripMenuItem)sender;
                string Tag = mnuItem.Tag.ToString();
                // The Tag holds two parts joined by '~'. The eDynamicData values for ReportCode
                // and Segment are used as indexes into this array, so they must match the order
                // CreateMenus writes: ReportCode first, then Seg.
                string[] str = Tag.Split('~');
                ExchSegment Seg = (ExchSegment)mdlCommon.Conv2Int(str[Convert.ToInt32(xHawkEyeStructures.mdlCommon.eDynamicData.Segment)]);
                Int32 reportNo = mdlCommon.Conv2Int(str[Convert.ToInt32(xHawkEyeStructures.mdlCommon.eDynamicData.ReportCode)]);
                // The child always opens with the DisplayReportfromMenu view and the
                // ReqTrdBookDetails message code; only the segment and report number come from the
                // menu item.
                frmDynamincReport frm = new frmDynamincReport(m_sLoginID, eReportViewType.DisplayReportfromMenu, MessageCodes.ReqTrdBookDetails, Seg, reportNo);
                
                frm.MdiParent = this.MdiParent;
                frm.ParentMenu = mnuItem;
                frm.menuDt = menuDt;
                // The item is disabled while the child is open and is handed to it as ParentMenu;
                // this form's own FormClosing shows the matching step for its ParentMenu.
                mnuItem.Enabled = false;
                frm.ReqOnLoad = true;
                frm.Title = mnuItem.Text;
                // The focused upper-grid row is passed to the child. GetDataRow returns null when
                // no data row is focused, so the child then gets no selected row.
                frm.SelectedRow = gvUpperGrid.GetDataRow(gvUpperGrid.FocusedRowHandle);
                // The handlers are hooked before Show, so a child that requests data while loading
                // already has its ReportReq, ShowActivity and ReportDtReq routed through this
                // form.
                frm.FormClosed += DynamicMenusFormClosed;
                frm.ReportReq += DynamicMenusFormReportReq;
                frm.ShowActivity += DynamicMenusFormShowActivity;
                frm.ReportDtReq += DynamicMenusFormReportDtReq;
                frm.Show();
            }
            catch (Exception ex)
            {
                MethodBase oMethodBase2 = MethodInfo.GetCurrentMethod();
                mdlLog.ErrorLog_Common(ex, oMethodBase2);
            }
        }
        private void DynamicMenusFormClosed(object sender, EventArgs e)
        {
        }
        private void DynamicMenusFormOpenForm(object sender, EventArgs e)
        {
            
            try
            {

            }
            catch (Exception ex)
            {
                MethodBase oMethodBase = MethodInfo.GetCurrentMethod();
                mdlLog.ErrorLog_Common(ex, oMethodBase);
            }
        }

        /// <summary>
        /// Forwards a child's request to the host. It sends the child's structure with this form's
        /// m_MsgCode and Title; the child's own MsgCode and ReportTitle arguments are not passed
        /// on. It then logs the request through ShowActivity.
        /// </summary>
        private void DynamicMenusFormReportReq(ClientDataNEW ReqStru, MessageCodes MsgCode, string ReportTitle)
        {
            try
            {
                
                this.ReportReq(ReqStru, m_MsgCode,this.Title);

                ShowActivity(DateTime.Now.TimeOfDay.ToString() + ":  Report Request");
                
            }
            catch (Exception ex)
            {
                MethodBase oMethodBase = MethodInfo.GetCurrentMethod();
                mdlLog.ErrorLog_Common(ex, oMethodBase);
            }
        }
        /// <summary>
        /// Passes a child's activity message straight on to this form's ShowActivity subscribers.
        /// </summary>
        private void DynamicMenusFormShowActivity(string Msg)
        {
            ShowActivity(Msg);
        }
        /// <summary>
        /// Passes a child's table request straight on to this form's ReportDtReq subscribers with
        /// its message code.
        /// </summary>
        private void DynamicMenusFormReportDtReq(DataTable dt, MessageCodes MsgCode)
        {
            ReportDtReq(dt, MsgCode);
        }
        #endregion 
        /// <summary>
        /// Auto-refresh tick. A System.Timers.Timer with no synchronizing object raises Elapsed on
        /// a thread-pool thread, so ReqData marshals to the UI thread through Invoke before
        /// touching controls.
        /// </summary>
        private void OnTimedEvent(object source, ElapsedEventArgs e)
        {
            try
            {
                ReqData();
            }
            catch (Exception ex)
            {
                MethodBase oMethodBase = MethodInfo.GetCurrentMethod();
                mdlLog.ErrorLog_Common(ex, oMethodBase);
            }
        }
        /// <summary>
        /// Auto-save tick; it requests fresh data, and the Excel file is written when PopulateData
        /// receives the answer and finds AutoSave_StartStop set.
        /// </summary>
        private void OnTimedEventSave(object source, ElapsedEventArgs e)
        {
            try
            {
                ReqData();
            }
            catch (Exception ex)
            {
                MethodBase oMethodBase = MethodInfo.GetCurrentMethod();
                mdlLog.ErrorLog_Common(ex, oMethodBase);
            }
        }


        private void cmnuRefresh_Click(object sender, EventArgs e)
        {
            ReqData();
        }
        /// <summary>
        /// Shared by the Hide Columns items of both grid menus. The sender picks the view: the
        /// upper grid's item targets gvUpperGrid, and any other sender targets gvLowerGrid.
        /// </summary>
        private void cmnuLHide_Click(object sender, EventArgs e)
        {
            clsReport.HideUnhideColumns(sender == cmnuUpperGrid_GridSettings_Hide ? gvUpperGrid : gvLowerGrid, frmGridCols.eAction.HideColumns);
        }
        /// <summary>
        /// Shared by the Unhide Columns items of both grid menus, choosing the view by sender in
        /// the same way as cmnuLHide_Click.
        /// </summary>
        private void cmnuLUnhide_Click(object sender, EventArgs e)
        {
            clsReport.HideUnhideColumns(sender == cmnuUpperGrid_GridSettings_Unhide ? gvUpperGrid : gvLowerGrid, frmGridCols.eAction.ShowColumns);
        }
        
        #region "Private Methods"
        /// <summary>
        /// Turns auto-refresh on or off from oclsReport's settings, so oclsReport must exist before
        /// it is called. When on, the existing timer is reused or a new one created; when off, the
        /// timer is stopped, disposed and the field cleared.
        /// </summary>
        private void SetAutoRefresh()
        {
            try
            {
                if (oclsReport.m_oReportSettings.AutoRefresh_StartStop == true)
                {
                    if (m_objTimer == null)
                        m_objTimer = new System.Timers.Timer();
                    // The setting is in minutes, converted to milliseconds: an interval of 5 gives
                    // 5 × 60 × 1000 = 300000 ms. A result of 0 or below makes Timer.Interval throw
                    // ArgumentException, which the catch logs, leaving the timer as it was.
                    m_objTimer.Interval = mdlCommon.Conv2Int(oclsReport.m_oReportSettings.AutoRefresh_Interval * 60 * 1000);
                    m_objTimer.Enabled = true;
                    m_objTimer.AutoReset = true;
                    // Removing the handler before adding it keeps exactly one subscription when
                    // this method runs again after the settings dialog; removing a handler that
                    // was never added does nothing.
                    m_objTimer.Elapsed -= new ElapsedEventHandler(OnTimedEvent);
                    m_objTimer.Elapsed += new ElapsedEventHandler(OnTimedEvent);
                    m_objTimer.Start();
                }
                else
                {
                    // With auto-refresh off and no timer, nothing happens; otherwise the timer is
                    // shut down and the field set to null so a later enable builds a new timer.
                    if (m_objTimer != null)
                    {
                        m_objTimer.Interval = 1;
                        m_objTimer.Enabled = false;
                        m_objTimer.Stop();
                        m_objTimer.Close();
                        m_objTimer.Dispose();
                        m_objTimer.AutoReset = false;
                        m_objTimer = null;
                    }
                }
            }
            catch (Exception ex)
            {
                MethodBase oMethodBase = MethodInfo.GetCurrentMethod();
                mdlLog.ErrorLog_Common(ex, oMethodBase);
            }
        }
        /// <summary>
        /// Same pattern as SetAutoRefresh, using the AutoSave flag and interval and the
        /// OnTimedEventSave handler; for example, an AutoSave_Interval of 10 gives a 600000 ms
        /// period.
        /// </summary>
        private void SetAutoSave()
        {
            try
            {
                if (oclsReport.m_oReportSettings.AutoSave_StartStop == true)
                {
                    if (m_objTimerSave == null)
                        m_objTimerSave = new System.Timers.Timer();
                    m_objTimerSave.Interval = mdlCommon.Conv2Int(oclsReport.m_oReportSettings.AutoSave_Interval * 60 * 1000);
                    m_objTimerSave.Enabled = true;
                    m_objTimerSave.AutoReset = true;
                    m_objTimerSave.Elapsed -= new ElapsedEventHandler(OnTimedEventSave);
                    m_objTimerSave.Elapsed += new ElapsedEventHandler(OnTimedEventSave);
                    m_objTimerSave.Start();
                }
                else
                {
                    if (m_objTimerSave != null)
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

            }
            catch (Exception ex)
            {
                MethodBase oMethodBase = MethodInfo.GetCurrentMethod();
                mdlLog.ErrorLog_Common(ex, oMethodBase);
            }
        }
        /// <summary>
        /// First of three status states: the caption gets a requested suffix and the cursor waits.
        /// The status strip is left alone until data arrives.
        /// </summary>
        private void UpdateTitleStartRequest()
        {
            try
            {
                this.Text = Title + " : Data Requested.... ";
                this.Cursor = Cursors.WaitCursor;
            }
            catch (Exception ex)
            {
                MethodBase oMethodBase = MethodInfo.GetCurrentMethod();
                mdlLog.ErrorLog_Common(ex, oMethodBase);
            }
        }

        /// <summary>
        /// Second state, set when data starts binding: caption and status label both show the
        /// populating message, and the cursor still waits.
        /// </summary>
        private void UpdateTitlePopulatingData()
        {
            try
            {
                this.Text = Title + " : Populating Data.... ";
                this.Cursor = Cursors.WaitCursor;
                tssl_Status.Text = Title + " : Populating Data.... ";
            }
            catch (Exception ex)
            {
                MethodBase oMethodBase = MethodInfo.GetCurrentMethod();
                mdlLog.ErrorLog_Common(ex, oMethodBase);
            }
        }
        /// <summary>
        /// Final state: caption and status label go back to the bare Title and the cursor returns
        /// to normal. ShowErrMsg also calls this so a failed request does not leave the wait cursor
        /// showing.
        /// </summary>
        private void UpdateTitlePopulateDone()
        {
            try
            {
                this.Text = Title;
                tssl_Status.Text = Title;
                this.Cursor = Cursors.Default;
            }
            catch (Exception ex)
            {
                MethodBase oMethodBase = MethodInfo.GetCurrentMethod();
                mdlLog.ErrorLog_Common(ex, oMethodBase);
            }
        }

        private void LoadSettings(string sLoginID,int iReportNo)
        {

        }
        private void LoadSettings(string sSettingFile)
        {

        }
        #endregion
        #region "Dynamic Grid Settings"
        /// <summary>
        /// Adds one context menu item for each menuDt row with menutype 2 whose parentid is the
        /// given report. Items are appended after the existing entries, so they appear below the
        /// menu's separator. Each click goes to mnuDynamicMenuClick.
        /// </summary>
        public void CreateMenus(ContextMenuStrip cmnu, int iReportCode, DataTable dt)
        {
            try
            {

                DataRow[] drReportDetails = dt.Select("menutype =2 and parentid=" + iReportCode.ToString());
                foreach (DataRow row in drReportDetails)
                {
                    ToolStripItem toolItem = cmnu.Items.Add(row["displayTitle"].ToString());
                    toolItem.Name = row["displayName"].ToString();
                    toolItem.Text = row["displayTitle"].ToString();
                    // The Tag packs report code and segment separated by '~'; a row with
                    // ReportCode 15 and Seg 2 gives "15~2", which mnuDynamicMenuClick splits apart
                    // again.
                    toolItem.Tag = row["ReportCode"].ToString() + "~" + row["Seg"].ToString();
                    toolItem.Click += new EventHandler(mnuDynamicMenuClick);
                }
            }
            catch (Exception ex)
            {
                MethodBase oMethodBase = MethodInfo.GetCurrentMethod();
                mdlLog.ErrorLog_Common(ex, oMethodBase);
            }
        }

        /// <summary>
        /// Builds the filter panel and the drill-down menu for the main report from its menuDt row.
        /// It runs once from Load, after RestoreLayout.
        /// </summary>
        private void ShowControls()
        {
            try
            {
                DataRow[] drReportDetails = m_menuDt.Select("reportcode=" + m_iReportCode.ToString());
                if (drReportDetails != null)
                {
                    // Submenu created dynamically
                    string ReportDesc = drReportDetails[0]["ReportDesc"].ToString();
                    string sParam = drReportDetails[0]["Reportparam"].ToString();
                    // The panel is cleared first so the controls built from Reportparam are the
                    // only ones in it; ReqData later reads the query from these controls, and
                    // PopulateData1 writes messages into them.
                    pnlFilter1.Controls.Clear();
                    clsUtil Util = new clsUtil();
                    // CreateControls receives the report's parameter string, a top position just
                    // below the panel's own Top, and SelectedRow, the row handed in by a parent
                    // form.
                    Util.CreateControls(pnlFilter1, sParam, pnlFilter1.Top + 1, this.SelectedRow);
                    // Only the upper grid's context menu gets the dynamic drill-down items; the
                    // lower grid menu keeps just its designer items.
                    CreateMenus(cmnuUpperGrid, m_iReportCode, m_menuDt);
                }
            }
            catch (Exception ex)
            {
                MethodBase oMethodBase = MethodInfo.GetCurrentMethod();
                mdlLog.ErrorLog_Common(ex, oMethodBase);
            }
        }

        /// <summary>
        /// Adds a user-defined expression column to the upper grid. The column details come from
        /// frmColumn; a blank or already-used field name stops with a message. The new column is
        /// unbound, Decimal or String, and the expression editor opens so the user can enter its
        /// formula.
        /// </summary>
        private void cmnuUpperGrid_AddCol_Click(object sender, EventArgs e)
        {
            string ColName = string.Empty;
            string ColHeader = string.Empty;
            string DataType = string.Empty;

            int iDecimalPlaces = 2;
            int iAmtType = 1;

            frmColumn frm = new  frmColumn();
            frm.AMDFlag = eAMDFlag.Add;
            if (frm.ShowDialog() == DialogResult.OK)
            {
                ColName = frm.ColName;
                ColHeader = frm.ColHeader;
                DataType = frm.DataType;
                iDecimalPlaces = frm.DecimalPlaces;
                iAmtType = frm.AmtType;

            }
            // If the dialog was cancelled, ColName is still empty, so the blank-name message below
            // also appears after a cancel.
            frm = null;
             //Check for Column name...
            if (ColName == "")
            {
                MessageBox.Show(" Please enter proper Column name");
                return;
            }
            else if (ColName != "" && gvUpperGrid.Columns.ColumnByFieldName(ColName) != null)
            {
                MessageBox.Show("Column name already exists");
                return;
            }
            // The field name doubles as the unbound column's identity; the duplicate check above
            // compares against existing field names, bound or unbound.
            GridColumn col = new GridColumn();
            col.FieldName = ColName;
            col.Caption = ColHeader;
            // Only the exact text "Numeric" gives a Decimal column with numeric formatting; any
            // other data type becomes a String column.
            if (DataType == "Numeric")
            {
                col.UnboundType = DevExpress.Data.UnboundColumnType.Decimal;
                col.DisplayFormat.FormatType = DevExpress.Utils.FormatType.Numeric;
            // The format uses the n specifier with the chosen places: 2 gives "{0:n2}", so 1234.5
            // shows as 1,234.50 in a culture that uses those separators.
            col.DisplayFormat.FormatString = "{0:n" + iDecimalPlaces.ToString() + "}";
            }
            else
                col.UnboundType = DevExpress.Data.UnboundColumnType.String;
            // The expression starts empty and the column is added to the view before the editor
            // opens, because the expression editor works on a column that already belongs to the
            // view.
            col.UnboundExpression = "";
            col.ShowUnboundExpressionMenu = true;
            gvUpperGrid.Columns.Add(col);
            
            gvUpperGrid.ShowUnboundExpressionEditor(col);
            
            // Setting the visible index to the column count places the new column at the far
            // right.
            col.VisibleIndex = gvUpperGrid.Columns.Count;
        }

        /// <summary>
        /// Exports the upper grid's view to Excel through clsSaveAs with an empty second argument.
        /// </summary>
        private void cmnuUpperGrid_SaveAs_Excel_Click(object sender, EventArgs e)
        {
            try
            {
                clsSaveAs oSaveAs = new clsSaveAs();
                oSaveAs.SaveExcelDevX(gvUpperGrid, "");
            }
            catch (Exception ex)
            {
                ClassLibrary.mdlCommon.ErrorLog(ex);
            }
          
        }

        /// <summary>
        /// Exports the upper grid to CSV through clsSaveAs, passing the grid control and a comma as
        /// separator.
        /// </summary>
        private void cmnuUpperGrid_SaveAs_CSV_Click(object sender, EventArgs e)
        {
            try
            {
                clsSaveAs oSaveAs = new clsSaveAs();
                oSaveAs.SaveCSVDevXNew(grdUpperGrid, ",", "");
            }
            catch (Exception ex)
            {
                ClassLibrary.mdlCommon.ErrorLog(ex);
            }
        }

        /// <summary>
        /// Same request as the Refresh button: the main report from the filter panel. The menu
        /// item's shortcut is F5.
        /// </summary>
        private void cmnuUpperGrid_Refresh_Click(object sender, EventArgs e)
        {
            try
            {
                ReqData();
            }
            catch (Exception ex)
            {
                ClassLibrary.mdlCommon.ErrorLog(ex);
            }
        }

        private void cmnuUpperGrid_VerticalView_Click(object sender, EventArgs e)
        {

        }

        /// <summary>
        /// Edits the focused upper-grid column through frmColumn. For an unbound column the name,
        /// header, type and decimal places may change, and the expression editor reopens. For a
        /// bound column only the caption, the decimal places of a NumberFormatInfo format and the
        /// amount-type Tag can change. With no focused column nothing happens.
        /// </summary>
        private void cmnuUpperGrid_EditCol_Click(object sender, EventArgs e)
        {
            string ColName = string.Empty;
            string ColHeader = string.Empty;
            string DataType = string.Empty;
            bool isBound = false;
            int iDecimalPlaces = 2;
            int iAmtType = 1;
            string iFormat = "";


            string oColName = string.Empty;
            string oColHeader = string.Empty;
            string oDataType = string.Empty;
            bool oisBound = false;
            int oDecimalPlaces = 2;
            int oAmtType = 1;


            frmColumn frm = new frmColumn();
            GridColumn col = gvUpperGrid.FocusedColumn;

            if (col != null)
            {
                // The dialog is seeded with the column's Name, not its FieldName; the unbound path
                // later writes the dialog's value back as FieldName.
                ColName = col.Name;
                ColHeader = col.Caption;
                // UnboundType's enum name tells the two kinds apart: "Bound" for data-source
                // columns, otherwise "Decimal", "String" and so on.
                DataType = col.UnboundType.ToString();
                if (DataType == "Bound")
                    isBound = true;

                if (isBound == true)
                {
                    // For a bound column the header shown is the field name, and the type is the
                    // .NET type name without its namespace, for example System.Decimal becomes
                    // "Decimal".
                    ColHeader = col.FieldName;
                    DataType = col.ColumnType.ToString().Replace("System.", "");
                    // A bound column's decimal places come from its NumberFormatInfo, when its
                    // format is one; other formats keep the default.
                    if (col.DisplayFormat.Format is System.Globalization.NumberFormatInfo)
                        iDecimalPlaces = ((System.Globalization.NumberFormatInfo)col.DisplayFormat.Format).CurrencyDecimalDigits;
                }
                else
                    iDecimalPlaces = mdlCommon.Conv2Int(col.DisplayFormat.FormatString.Replace("{0:n", "").Replace("}", ""));

                iFormat = col.DisplayFormat.FormatString;

                // These copies hold the values before editing, so the bound path can tell whether
                // the decimal places or amount type actually changed.
                oColName = ColName;
                oColHeader = ColHeader;
                oDataType = DataType;
                oDecimalPlaces = iDecimalPlaces;
                oAmtType = iAmtType;

                frm.ColName = ColName;
                frm.AMDFlag = eAMDFlag.Modify;
                frm.ColHeader = ColHeader;
                frm.DataType = DataType;
                frm.DecimalPlaces = iDecimalPlaces;
                frm.AmtType = iAmtType;
                frm.isBound = isBound;



                bool blnOK = false;
                // Only an OK result is taken. A bound column keeps its name and data type whatever
                // the dialog returns; only header, decimal places and amount type are read back.
                if (frm.ShowDialog() == DialogResult.OK)
                {
                    blnOK = true;
                    if (isBound == false)
                    {
                        ColName = frm.ColName;
                        ColHeader = frm.ColHeader;
                        DataType = frm.DataType;
                        iDecimalPlaces = frm.DecimalPlaces;
                        iAmtType = frm.AmtType;
                    }
                    else
                    {
                        ColHeader = frm.ColHeader;
                        iDecimalPlaces = frm.DecimalPlaces;
                        iAmtType = frm.AmtType;
                    }
                }
                frm = null;
                if (blnOK == true)
                {
                    if (isBound == false)
                    {
                        //Check for Column name...
                        if (ColName == "")
                        {
                            MessageBox.Show(" Please enter proper Column name");
                            return;
                        }
                        else if (ColName != "" && gvUpperGrid.Columns.ColumnByFieldName(ColName) != null && gvUpperGrid.Columns.ColumnByFieldName(ColName) != col)
                        {
                            MessageBox.Show("Column name already exists");
                            return;
                        }
                        col.FieldName = ColName;
                        col.Caption = ColHeader;
                        // "Decimal" is accepted beside "Numeric" because the dialog was seeded
                        // with UnboundType's name, which is "Decimal" for numeric columns made by
                        // the add handlers.
                        if (DataType == "Numeric" || DataType == "Decimal")
                        {
                            col.UnboundType = DevExpress.Data.UnboundColumnType.Decimal;
                            col.DisplayFormat.FormatType = DevExpress.Utils.FormatType.Numeric;
                            col.DisplayFormat.FormatString = "{0:n" + iDecimalPlaces.ToString() + "}";
                        }
                        else
                            col.UnboundType = DevExpress.Data.UnboundColumnType.String;
                        // The expression is reset to empty and the editor opened again, so the
                        // formula is entered afresh after each edit.
                        col.UnboundExpression = "";

                        col.ShowUnboundExpressionMenu = true;
                        // The column is added only when it does not already belong to the upper
                        // view; for the focused column it normally does.
                        if (col.View != gvUpperGrid)
                            gvUpperGrid.Columns.Add(col);

                        gvUpperGrid.ShowUnboundExpressionEditor(col);

                        col.VisibleIndex = gvUpperGrid.Columns.Count;
                    }
                    else
                    {
                        col.Caption = ColHeader;

                        // Decimal places change only when they differ and the format is a
                        // NumberFormatInfo; other bound formats keep their display.
                        if (oDecimalPlaces != iDecimalPlaces && col.DisplayFormat.Format is System.Globalization.NumberFormatInfo)
                        {
                            ((System.Globalization.NumberFormatInfo)col.DisplayFormat.Format).CurrencyDecimalDigits = iDecimalPlaces;
                        }

                        if (oAmtType != iAmtType)
                        {
                            // A changed amount type is stored on the column's Tag as the bracketed
                            // column name, a slash and the type: column "colQty" with type 2 gives
                            // "[colQty]/2".
                            col.Tag = "[" + ColName + "]/" + iAmtType.ToString();
                        }
                        // Refreshing both the view and the data source redraws the cells with the
                        // new caption and number format.
                        gvUpperGrid.RefreshData();
                        grdUpperGrid.RefreshDataSource();
                      
                    }
                }
            }
        }

        #endregion
        private void cmnuUpperGrid_GridSettings_Click(object sender, EventArgs e)
        {
            
        }

        #region "Lower Grid Menus"
        /// <summary>
        /// Same as cmnuUpperGrid_AddCol_Click, but checks duplicates in, adds to and opens the
        /// expression editor on gvLowerGrid.
        /// </summary>
        private void cmnuLowerGrid_AddCol_Click(object sender, EventArgs e)
        {
            string ColName = string.Empty;
            string ColHeader = string.Empty;
            string DataType = string.Empty;

            int iDecimalPlaces = 2;
            int iAmtType = 1;

            frmColumn frm = new frmColumn();
            frm.AMDFlag = eAMDFlag.Add;
            if (frm.ShowDialog() == DialogResult.OK)
            {
                ColName = frm.ColName;
                ColHeader = frm.ColHeader;
                DataType = frm.DataType;
                iDecimalPlaces = frm.DecimalPlaces;
                iAmtType = frm.AmtType;

            }
            frm = null;
            //Check for Column name...
            if (ColName == "")
            {
                MessageBox.Show(" Please enter proper Column name");
                return;
            }
            else if (ColName != "" && gvLowerGrid.Columns.ColumnByFieldName(ColName) != null)
            {
                MessageBox.Show("Column name already exists");
                return;
            }
            GridColumn col = new GridColumn();
            col.FieldName = ColName;
            col.Caption = ColHeader;
            if (DataType == "Numeric")
            {
                col.UnboundType = DevExpress.Data.UnboundColumnType.Decimal;
                col.DisplayFormat.FormatType = DevExpress.Utils.FormatType.Numeric;
                col.DisplayFormat.FormatString = "{0:n" + iDecimalPlaces.ToString() + "}";
            }
            else
                col.UnboundType = DevExpress.Data.UnboundColumnType.String;
            col.UnboundExpression = "";
            col.ShowUnboundExpressionMenu = true;
            gvLowerGrid.Columns.Add(col);

            gvLowerGrid.ShowUnboundExpressionEditor(col);

            col.VisibleIndex = gvLowerGrid.Columns.Count;
        }

        /// <summary>
        /// Exports the lower grid's view to Excel through clsSaveAs with an empty second argument.
        /// </summary>
        private void cmnulowerGrid_SaveAs_Excel_Click2(object sender, EventArgs e)
        {
            try
            {
                clsSaveAs oSaveAs = new clsSaveAs();
                oSaveAs.SaveExcelDevX(gvLowerGrid, "");
            }
            catch (Exception ex)
            {
                ClassLibrary.mdlCommon.ErrorLog(ex);
            }
        }



        



        private void cmnulowerGrid_Refresh_Click(object sender, EventArgs e)
        {
            try
            {

            }
            catch (Exception ex)
            {
                ClassLibrary.mdlCommon.ErrorLog(ex);
            }
        }

        private void cmnulowerGrid_VerticalView_Click(object sender, EventArgs e)
        {

        }

        /// <summary>
        /// Same as cmnuUpperGrid_EditCol_Click for gvLowerGrid: the focused lower-grid column is
        /// edited, and the duplicate check, column add, expression editor and refresh all use the
        /// lower grid.
        /// </summary>
        private void cmnulowerGrid_EditCol_Click(object sender, EventArgs e)
        {
            string ColName = string.Empty;
            string ColHeader = string.Empty;
            string DataType = string.Empty;
            bool isBound = false;
            int iDecimalPlaces = 2;
            int iAmtType = 1;
            string iFormat = "";


            string oColName = string.Empty;
            string oColHeader = string.Empty;
            string oDataType = string.Empty;
            bool oisBound = false;
            int oDecimalPlaces = 2;
            int oAmtType = 1;


            frmColumn frm = new frmColumn();
            GridColumn col = gvLowerGrid.FocusedColumn;

            if (col != null)
            {
                ColName = col.Name;
                ColHeader = col.Caption;
                DataType = col.UnboundType.ToString();
                if (DataType == "Bound")
                    isBound = true;

                if (isBound == true)
                {
                    ColHeader = col.FieldName;
                    DataType = col.ColumnType.ToString().Replace("System.", "");
                    if (col.DisplayFormat.Format is System.Globalization.NumberFormatInfo)
                        iDecimalPlaces = ((System.Globalization.NumberFormatInfo)col.DisplayFormat.Format).CurrencyDecimalDigits;
                }
                else
                    iDecimalPlaces = mdlCommon.Conv2Int(col.DisplayFormat.FormatString.Replace("{0:n", "").Replace("}", ""));

                iFormat = col.DisplayFormat.FormatString;

                oColName = ColName;
                oColHeader = ColHeader;
                oDataType = DataType;
                oDecimalPlaces = iDecimalPlaces;
                oAmtType = iAmtType;

                frm.ColName = ColName;
                frm.AMDFlag = eAMDFlag.Modify;
                frm.ColHeader = ColHeader;
                frm.DataType = DataType;
                frm.DecimalPlaces = iDecimalPlaces;
                frm.AmtType = iAmtType;
                frm.isBound = isBound;



                bool blnOK = false;
                if (frm.ShowDialog() == DialogResult.OK)
                {
                    blnOK = true;
                    if (isBound == false)
                    {
                        ColName = frm.ColName;
                        ColHeader = frm.ColHeader;
                        DataType = frm.DataType;
                        iDecimalPlaces = frm.DecimalPlaces;
                        iAmtType = frm.AmtType;
                    }
                    else
                    {
                        ColHeader = frm.ColHeader;
                        iDecimalPlaces = frm.DecimalPlaces;
                        iAmtType = frm.AmtType;
                    }
                }
                frm = null;
                if (blnOK == true)
                {
                    if (isBound == false)
                    {
                        //Check for Column name...
                        if (ColName == "")
                        {
                            MessageBox.Show(" Please enter proper Column name");
                            return;
                        }
                        else if (ColName != "" && gvLowerGrid.Columns.ColumnByFieldName(ColName) != null && gvLowerGrid.Columns.ColumnByFieldName(ColName) != col)
                        {
                            MessageBox.Show("Column name already exists");
                            return;
                        }
                        col.FieldName = ColName;
                        col.Caption = ColHeader;
                        if (DataType == "Numeric" || DataType == "Decimal")
                        {
                            col.UnboundType = DevExpress.Data.UnboundColumnType.Decimal;
                            col.DisplayFormat.FormatType = DevExpress.Utils.FormatType.Numeric;
                            col.DisplayFormat.FormatString = "{0:n" + iDecimalPlaces.ToString() + "}";
                        }
                        else
                            col.UnboundType = DevExpress.Data.UnboundColumnType.String;
                        col.UnboundExpression = "";

                        col.ShowUnboundExpressionMenu = true;
                        if (col.View != gvLowerGrid)
                            gvLowerGrid.Columns.Add(col);

                        gvLowerGrid.ShowUnboundExpressionEditor(col);

                        col.VisibleIndex = gvLowerGrid.Columns.Count;
                    }
                    else
                    {
                        col.Caption = ColHeader;

                        if (oDecimalPlaces != iDecimalPlaces && col.DisplayFormat.Format is System.Globalization.NumberFormatInfo)
                        {
                            ((System.Globalization.NumberFormatInfo)col.DisplayFormat.Format).CurrencyDecimalDigits = iDecimalPlaces;
                        }

                        if (oAmtType != iAmtType)
                        {
                            col.Tag = "[" + ColName + "]/" + iAmtType.ToString();
                        }
                        gvLowerGrid.RefreshData();
                        grdLowerGrid.RefreshDataSource();

                    }
                }
            }
        }
        #endregion

        private void cmnulowerGrid_GridSettings_Click(object sender, EventArgs e)
        {

        }

        #region"RestoreLayout"
        /// <summary>
        /// Creates oclsReport for this login, report code and view, then restores the upper grid's
        /// saved layout into gvUpperGrid. It must run before anything else reads oclsReport; Load
        /// calls it first.
        /// </summary>
        private void RestoreLayout()
        {
            try
            {
                oclsReport = new clsReport(m_sLoginID , m_iReportCode, m_ReportView);
                oclsReport.RestoreLayoutXML(gvUpperGrid);
                tssl_AutoRefresh.BackColor = oclsReport.m_oReportSettings.m_autoRefreshBackColor;
                tssl_AutoSave.BackColor = oclsReport.m_oReportSettings.m_autoSaveBackColor;
                // Clipboard copies from the upper grid then hold cell values only, without a
                // header line.
                gvUpperGrid.OptionsBehavior.CopyToClipboardWithColumnHeaders = false;

            }
            catch (Exception ex)
            {
                MethodBase oMethodBase = MethodInfo.GetCurrentMethod();
                mdlLog.ErrorLog_Common(ex, oMethodBase);
            }
        }

        #endregion

        #region "Request/Data"

        /// <summary>
        /// Looks up the stored procedure name for a report in menuDt. A code of 0 means the main
        /// report, so getProcName() and getProcName(m_iReportCode) give the same result. With no
        /// matching row, or on an exception, it returns an empty string.
        /// </summary>
        private String getProcName(int iReportCode = 0)
        {
            string sProcName = "";
            try
            {
                if (iReportCode == 0)
                    iReportCode = m_iReportCode;

                DataRow[] drReportDetails = m_menuDt.Select("reportcode=" + iReportCode.ToString());
                if (drReportDetails != null && drReportDetails.Length != 0)
                {
                    sProcName = drReportDetails[0]["ProcName"].ToString();
                }
            }
            catch (Exception ex)
            {
                MethodBase oMethodBase = MethodInfo.GetCurrentMethod();
                mdlLog.ErrorLog_Common(ex, oMethodBase);
            }
            return sProcName;
        }

        /// <summary>
        /// Delegate types that let ReqData and ReqDatadt re-invoke themselves on the UI thread.
        /// </summary>
        private delegate void dg_ReqData(DataRow dr);
        private delegate void dg_ReqDatadt(DataTable dt, MessageCodes msgcd);

        /// <summary>
        /// Builds the request structure and raises ReportReq. With no row it requests the main
        /// report using the filter panel; with a row, from a double-click, it requests the detail
        /// report m_iReportCode1 using that row as the query source. When m_iReportCode is 0 the
        /// structure is sent without a query or procedure name.
        /// </summary>
        private void ReqData(DataRow dr = null)
        {
            try
            {
                // Timer ticks reach here on a thread-pool thread; Invoke runs the same method with
                // the same row on the UI thread and waits for it to finish.
                if (this.InvokeRequired)
                {
                    dg_ReqData d = new dg_ReqData(ReqData);
                    this.Invoke(d, new object[] { dr });
                }
                else
                {
                    ClientDataNEW stru = new ClientDataNEW();

                    // The amount divide factor and decimal setting are copied from the current
                    // report settings into each request, so changes from the settings dialog apply
                    // to the next request.
                    stru.oReportSettings.AmountdivideFactor = oclsReport.m_oReportSettings.AmountdivideFactor;
                    stru.oReportSettings.ShowDecimal = oclsReport.m_oReportSettings.ShowDecimal;

                    stru.LoginID = m_sLoginID;
                    stru.Segment = m_Seg;

                    stru.ReportNo = m_iReportCode;
                    if (dr != null)
                    {
                        // A drill-down sends the detail report number. If no detail report was
                        // found in Load, m_iReportCode1 is 0 and getProcName(0) falls back to the
                        // main report's procedure.
                        stru.ReportNo = m_iReportCode1;
                        if (m_iReportCode != 0)
                        {
                            clsUtil Util = new clsUtil();
                            stru.QryStr = Util.getQry(dr);
                            stru.ProcName = getProcName(m_iReportCode1);
                        }
                    }
                    else
                    {
                        if (m_iReportCode != 0)
                        {
                            clsUtil Util = new clsUtil();
                            stru.QryStr = Util.getQry(pnlFilter1);
                            stru.ProcName = getProcName(0);
                        }
                    }

                    // The caption switches to the requested state before the event is raised; it
                    // returns to the bare title when PopulateData or ShowErrMsg handles the
                    // answer.
                    UpdateTitleStartRequest();
                    this.ReportReq(stru, m_MsgCode, this.Title);
                }
            }
            catch (Exception ex)
            {
                MethodBase oMethodBase = MethodInfo.GetCurrentMethod();
                mdlLog.ErrorLog_Common(ex, oMethodBase);
            }
        }

        /// <summary>
        /// Marshals to the UI thread like ReqData, marks the request as started, then passes the
        /// table and message code to ReportDtReq subscribers.
        /// </summary>
        private void ReqDatadt(DataTable dt, MessageCodes msgcd)
        {
            try
            {
                if (this.InvokeRequired)
                {
                    dg_ReqDatadt d = new dg_ReqDatadt(ReqDatadt);
                    this.Invoke(d, new object[] { dt, msgcd });
                }
                else
                {
                    UpdateTitleStartRequest();
                    ReportDtReq(dt, msgcd);
                }
            }
            catch (Exception ex)
            {
                MethodBase oMethodBase = MethodInfo.GetCurrentMethod();
                mdlLog.ErrorLog_Common(ex, oMethodBase);
            }
        }

        /// <summary>
        /// Delegate types that let the two populate entry points re-invoke themselves on the UI
        /// thread.
        /// </summary>
        private delegate void dg_PopulateData(DataTable dt, int iReportCode);
        private delegate void dg_PopulateData1(DataSet ds, int iReportCode);
        /// <summary>
        /// Binds a result table to the upper grid when its report code equals m_iReportCode; with
        /// the default code of 0 this matches only a form whose main report code is also 0. Before
        /// binding, it compares the grid's columns with the table's, asks whether to reload when
        /// they differ, then formats columns, best-fits them, may auto-save and updates the status
        /// strip.
        /// </summary>
        public void PopulateData(DataTable dt, int iReportCode = 0)
        {
            try
            {
                if (this.InvokeRequired)
                {
                    dg_PopulateData d = new dg_PopulateData(PopulateData);
                    this.Invoke(d, new object[] { dt, iReportCode });
                }
                else
                {
                    if (m_iReportCode == iReportCode)
                    {
                        gvUpperGrid.OptionsView.ShowFooter = true;
                        UpdateTitlePopulatingData();
                        int ColCnt = gvUpperGrid.Columns.Count;

                        if (ColCnt != 0)
                        {
                            int iDtColCnt = dt.Columns.Count;

                            String[] sCols = new String[ColCnt];

                            GridColumn[] cols = new GridColumn[ColCnt];
                            for (int i = 0; i <= ColCnt - 1; i++)
                            {
                                sCols[i] = gvUpperGrid.Columns[i].FieldName;
                            }
                            String[] sDtCols = new String[iDtColCnt];
                            for (int i = 0; i <= iDtColCnt - 1; i++)
                            {
                                sDtCols[i] = dt.Columns[i].ColumnName;
                            }
                            // The check asks whether every table column name exists among the
                            // grid's field names; it stops at the first table column not found.
                            // Extra grid columns, such as user expression columns, do not count as
                            // a change.
                            Array.Sort(sCols);
                            Array.Sort(sDtCols);

                            bool blnFlag = false;

                            for (int i = 0; i <= sDtCols.GetUpperBound(0); i++)
                            {
                                blnFlag = false;
                                for (int j = 0; j <= sCols.GetUpperBound(0); j++)
                                {
                                    if (sDtCols[i].ToString() == sCols[j].ToString())
                                    {
                                        blnFlag = true;
                                        break;
                                    }
                                }

                                if (blnFlag == false)
                                {
                                    break;
                                }
                            }

                            if (!blnFlag)
                            {
                                // Answering Yes clears the grid's columns so binding the new table
                                // creates a fresh column set; answering No keeps the existing
                                // columns and binds the table to them.
                                if (MessageBox.Show("Report Changed. Do you wish to load new report ", "", MessageBoxButtons.YesNo) == DialogResult.Yes)
                                {
                                    gvUpperGrid.Columns.Clear();
                                }
                            }
                        }
              

                        grdUpperGrid.DataSource = dt;
                        grdUpperGrid.RefreshDataSource();

                        // Formatting pairs columns by position: grid column i gets the data type
                        // name of table column i, and grid columns beyond the table's count are
                        // left alone.
                        for (int i = 0; i <= dt.Columns.Count - 1; i++)
                        {
                            Console.WriteLine(dt.Columns[i].ColumnName + " -- " + dt.Columns[i].DataType.ToString());
                            if (gvUpperGrid.Columns.Count > i)
                            {
                                oclsReport.FormatDevXCol(gvUpperGrid.Columns[i], dt.Columns[i].DataType.ToString());
                                gvUpperGrid.Columns[i].AllowSummaryMenu = true;
                            }
                        }

                        gvUpperGrid.OptionsCustomization.AllowColumnResizing = true;
                        gvUpperGrid.BestFitColumns();
                        gvUpperGrid.OptionsView.ShowAutoFilterRow = true;

                        UpdateTitlePopulateDone();

                        if (gvUpperGrid.Columns.Count > 0)
                        {
                            // Every column except one named CLIENTCODE (compared in upper case) is
                            // made read-only.
                            for (int i = 0; i < gvUpperGrid.Columns.Count; i++)
                            {
                                if (gvUpperGrid.Columns[i].Name.ToUpper() != "CLIENTCODE")
                                    gvUpperGrid.Columns[i].OptionsColumn.AllowEdit = false;
                            }
                        }




                        // When auto-save is on, the Excel file is written after every completed
                        // populate, whether the request came from a timer or from the user.
                        if (oclsReport.m_oReportSettings.AutoSave_StartStop == true)
                            AutoSaveExcel();

                        ShowActivity(DateTime.Now.TimeOfDay.ToString() + ": Data Complete --> " + m_ReportView.ToString());
                        ShowStatus(dt);
                    }
                }
            }
            catch (Exception ex)
            {
                MethodBase oMethodBase = MethodInfo.GetCurrentMethod();
                mdlLog.ErrorLog_Common(ex, oMethodBase);
            }
        }
        /// <summary>
        /// Binds a table to the given view and grid control using the same column check and
        /// formatting as the code-based PopulateData, without its own thread check. It also makes
        /// the view editable with editors opening on click, then locks every column except
        /// CLIENTCODE, and COLPRICE for parked orders, when the view is the upper grid. It
        /// auto-saves with the grid name in the file name.
        /// </summary>
        public void PopulateData(DataTable dt, GridView grv, GridControl grd, string grdName)
        {
            grv.OptionsView.ShowFooter = true;
            UpdateTitlePopulatingData();
            int ColCnt = grv.Columns.Count;

            if (ColCnt != 0)
            {
                int iDtColCnt = dt.Columns.Count;

                String[] sCols = new String[ColCnt];

                GridColumn[] cols = new GridColumn[ColCnt];
                for (int i = 0; i <= ColCnt - 1; i++)
                {
                    sCols[i] = grv.Columns[i].FieldName;
                }
                String[] sDtCols = new String[iDtColCnt];
                for (int i = 0; i <= iDtColCnt - 1; i++)
                {
                    sDtCols[i] = dt.Columns[i].ColumnName;
                }
                Array.Sort(sCols);
                Array.Sort(sDtCols);

                bool blnFlag = false;

                for (int i = 0; i <= sDtCols.GetUpperBound(0); i++)
                {
                    blnFlag = false;
                    for (int j = 0; j <= sCols.GetUpperBound(0); j++)
                    {
                        if (sDtCols[i].ToString() == sCols[j].ToString())
                        {
                            blnFlag = true;
                            break;
                        }
                    }

                    if (blnFlag == false)
                    {
                        break;
                    }
                }

                if (!blnFlag)
                {
                    if (MessageBox.Show("Report Changed. Do you wish to load new report ", "", MessageBoxButtons.YesNo) == DialogResult.Yes)
                    {
                        grv.Columns.Clear();
                    }
                }
            }


            grd.DataSource = dt;
            grd.RefreshDataSource();

            for (int i = 0; i <= dt.Columns.Count - 1; i++)
            {
                Console.WriteLine(dt.Columns[i].ColumnName + " -- " + dt.Columns[i].DataType.ToString());
                if (grv.Columns.Count > i)
                {
                    oclsReport.FormatDevXCol(grv.Columns[i], dt.Columns[i].DataType.ToString());
                    grv.Columns[i].AllowSummaryMenu = true;
                }
            }

            grv.OptionsCustomization.AllowColumnResizing = true;
            grv.BestFitColumns();
            grv.OptionsView.ShowAutoFilterRow = true;
            // The view is made editable here, and the loop below then locks columns one by one, so
            // only the columns left with AllowEdit true can be changed.
            grv.OptionsBehavior.Editable = true;
            grv.OptionsBehavior.EditorShowMode = DevExpress.Utils.EditorShowMode.Click;

            UpdateTitlePopulateDone();

            // Views are matched by Name, so the column locking runs only for the upper grid; the
            // lower grid keeps all columns editable.
            if (grv.Name == gvUpperGrid.Name && gvUpperGrid.Columns.Count > 0)
            {
                for (int i = 0; i < gvUpperGrid.Columns.Count; i++)
                {
                    // In the parked-orders view the COLPRICE column stays editable; any other
                    // column not named CLIENTCODE becomes read-only.
                    if (grv.Columns[i].Name.ToUpper() == "COLPRICE" && m_MsgCode == MessageCodes.GetData_ParkedOrders)
                        grv.Columns[i].OptionsColumn.AllowEdit = true;
                    else if (grv.Columns[i].Name.ToUpper() != "CLIENTCODE")
                        grv.Columns[i].OptionsColumn.AllowEdit = false;
                }
            }

            if (oclsReport.m_oReportSettings.AutoSave_StartStop == true)
                AutoSaveExcel(dt,grv,grd,grdName);

            // The activity message names the form title and the grid, for example "UPPER" or
            // "LOWER", so the host can tell which half finished.
            ShowActivity(DateTime.Now.TimeOfDay.ToString() + ": Data Complete --> " + m_sTitle + ":" + grdName.ToString());
            ShowStatus(dt);
        }

        /// <summary>
        /// Entry point for multi-table results. It accepts either the main or the detail report
        /// code; tables named MAIN go to the upper grid for the main code and to the lower grid for
        /// the detail code. Every other table carries a message for the filter control whose name,
        /// without "lbl", equals the table's name.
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
                    if (m_iReportCode == iReportCode || m_iReportCode1 == iReportCode)
                    {
                        if (ds.Tables.Count == 0)
                            PopulateData(ds.Tables[0], iReportCode);
                        else
                        {
                            // Tables are handled in the order the data set holds them; MAIN is
                            // matched case-insensitively through ToUpper.
                            foreach (DataTable dtTemp in ds.Tables)
                            {
                                if (dtTemp.TableName.ToUpper() == "MAIN")
                                {
                                    if (m_iReportCode == iReportCode)
                                    {
                                        // The MAIN table the loop is on is bound here.
                                        PopulateData(dtTemp, gvUpperGrid, grdUpperGrid, "UPPER");
                                    }
                                    else if (m_iReportCode1 == iReportCode)
                                    {
                                        PopulateData(dtTemp, gvLowerGrid, grdLowerGrid, "LOWER");
                                    }
                                }
                                else
                                {
                                    // A table named Total is written to a control named Total or
                                    // lblTotal. Only visible controls whose type name is exactly
                                    // TextBox or Label are filled, with the first row's Msg value.
                                    foreach (Control ctl in pnlFilter1.Controls)
                                    {
                                        if (ctl.Name.Replace("lbl", "") == dtTemp.TableName)
                                        {
                                            if (ctl.Visible == true && ctl.GetType().Name.ToUpper() == "TEXTBOX")
                                            {
                                                // Rows[0] requires at least one row; an empty
                                                // message table throws here, and the catch logs it
                                                // and skips the tables that follow.
                                                ctl.Text = mdlCommon.Conv2Str(dtTemp.Rows[0]["Msg"]);
                                            }
                                            else if (ctl.Visible == true && ctl.GetType().Name.ToUpper() == "LABEL")
                                            {
                                                Label lbl = (Label)ctl;

                                                string sText = mdlCommon.Conv2Str(dtTemp.Rows[0]["Msg"]);
                                                lbl.Text = sText;
                                                // AutoSize lets the label grow to fit message text
                                                // longer than its designed width.
                                                lbl.AutoSize = true;
                                            }
                                        }
                                    }
                                }
                            }
                        }
                    }
                }
            }
            catch (Exception ex)
            {
                MethodBase oMethodBase = MethodInfo.GetCurrentMethod();
                mdlLog.ErrorLog_Common(ex, oMethodBase);
            }
        }

        /// <summary>
        /// Writes the row count and two time-of-day stamps to the status strip; with a null table
        /// the count is left as it was.
        /// </summary>
        private void ShowStatus(DataTable dt)
        {
            try
            {
                if (dt != null)
                    tssl_ReportDetails.Text = "Count:" + dt.Rows.Count.ToString();
                tssl_Status.Text = "Data Complete: " + System.DateTime.Now.TimeOfDay.ToString() + ": ";
                tssl_RefreshStatus.Text = "Last Refreshed on: --> " + System.DateTime.Now.TimeOfDay.ToString() + ": ";
            }
            catch (Exception ex)
            {
                MethodBase oMethodBase = MethodInfo.GetCurrentMethod();
                mdlLog.ErrorLog_Common(ex, oMethodBase);
            }
        }

        #region "AutoSave"
        /// <summary>
        /// Writes the upper grid to Excel under StartupPath\FileData, named after the report view
        /// type, creating the folder first if needed. The last-save time goes into the refresh
        /// status label.
        /// </summary>
        private void AutoSaveExcel()
        {
            try
            {
                if (!System.IO.Directory.Exists(System.Windows.Forms.Application.StartupPath + "\\FileData\\"))
                    System.IO.Directory.CreateDirectory(System.Windows.Forms.Application.StartupPath + "\\FileData\\");
                string fName = System.Windows.Forms.Application.StartupPath + "\\FileData\\" + m_ReportView.ToString();
                clsSaveAs oSaveAs = new clsSaveAs();
                oSaveAs.SaveExcelDevXAutoSave(gvUpperGrid, fName,"");
                tssl_RefreshStatus.Text = "Last Auto Save:" + System.DateTime.Now.ToString("HH:mm:ss");

            }
            catch (Exception ex)
            {
                MethodBase oMethodBase = MethodInfo.GetCurrentMethod();
                mdlLog.ErrorLog_Common(ex, oMethodBase);
            }

        }

        /// <summary>
        /// Writes the given view to StartupPath\FileData, named from the title, the grid name and
        /// the current day as yyyyMMdd, plus a number suffix when the save option asks for one. The
        /// last-save time goes into the refresh status label.
        /// </summary>
        private void AutoSaveExcel(DataTable dt, GridView grv, GridControl grd, string grdName)
        {
            try
            {
                if (!System.IO.Directory.Exists(System.Windows.Forms.Application.StartupPath + "\\FileData\\"))
                    System.IO.Directory.CreateDirectory(System.Windows.Forms.Application.StartupPath + "\\FileData\\");
                string sFilePath = System.Windows.Forms.Application.StartupPath + "\\FileData\\";
                string sFileName = m_sTitle.ToString() + "_" + grdName + "_" + System.DateTime.Now.ToString("yyyyMMdd");

                // getfileCnt adds the next free number under the numeric option; with any other
                // option the name is used as built, so each grid gets one name per day.
                string sFileName1 = getfileCnt(sFilePath,sFileName,oclsReport.m_oReportSettings.AutoSaveFileSaveOption);
                sFilePath = sFilePath + sFileName1;
                clsSaveAs oSaveAs = new clsSaveAs();
                oSaveAs.SaveExcelDevXAutoSave(grv, sFilePath,"");
                tssl_RefreshStatus.Text = "Last Auto Save:" + System.DateTime.Now.ToString("HH:mm:ss");

            }
            catch (Exception ex)
            {
                MethodBase oMethodBase = MethodInfo.GetCurrentMethod();
                mdlLog.ErrorLog_Common(ex, oMethodBase);
            }

        }

        /// <summary>
        /// Returns the file name to use for an auto-save. Option 1 appends "_" and a number one
        /// higher than the highest existing suffix; any other option returns the base name
        /// unchanged. On an exception it logs the error and returns whatever name it had reached.
        /// </summary>
        private string getfileCnt(string sFilePath, string sFileName, Int32 AutoSaveFileSaveOption)
        {

            string sFile = sFileName;
            try
            {

                if (AutoSaveFileSaveOption == 1)// Numeric
                {
                    string sIndex = "1";
                    // Every file that starts with the base name is scanned. Each file that has a
                    // suffix raises the next index to that suffix + 1 when larger, so the highest
                    // suffix decides the result. For Title_UPPER_<day>_3.xls the result ends in _4.
                    string[] fileArray = System.IO.Directory.GetFiles(sFilePath, sFileName + "*.*");
                    if (fileArray != null && fileArray.Length != 0)
                    {
                        for (int j = 0; j < fileArray.Length; j++)
                        {
                            string sFname = fileArray[j];
                            string sFname1 = sFname.Replace(sFilePath, "");
                            sFname1 = sFname1.Substring(0, sFname1.LastIndexOf("."));
                            string sIndex1 = sFname1.Replace(sFileName, "");
                            // Underscores are removed, so a name with the suffix "_7" yields "7";
                            // a file that matches the base name with no suffix leaves an empty
                            // string and is skipped.
                            sIndex1 = sIndex1.Replace("_", "");
                            if (sIndex1 != "")
                            {
                                int iIndex = mdlCommon.Conv2Int(sIndex1);
                                iIndex++;
                                if (iIndex > mdlCommon.Conv2Int(sIndex))
                                    sIndex = mdlCommon.Conv2Str(iIndex);
                            }
                        }
                    }


                    // With no earlier files, or none with a suffix, the index stays "1", so the
                    // first numbered save ends in "_1".
                    sFile = sFile + "_" + sIndex;
                }
            }
            catch (Exception ex)
            {
                MethodBase oMethodBase = MethodInfo.GetCurrentMethod();
                mdlLog.ErrorLog_Common(ex, oMethodBase);
            }
            return sFile;
        }

        #endregion

        #region "Handle Errors"
        /// <summary>
        /// Delegate types that let the two ShowErrMsg overloads re-invoke themselves on the UI
        /// thread.
        /// </summary>
        private delegate void dg_ShowErrMsg(string sMsg);
        private delegate void dg_ShowErrMsg1(ErrorMessage oErrorMessage);

        /// <summary>
        /// Shows an error on the UI thread. It first resets the caption, status label and cursor,
        /// so a request that failed does not leave the form in its requested state.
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
                    this.Cursor = Cursors.Default;
                }
            }
            catch (Exception ex)
            {
                MethodBase oMethodBase = MethodInfo.GetCurrentMethod();
                mdlLog.ErrorLog_Common(ex, oMethodBase);
            }
        }

        /// <summary>
        /// Routes an error from the host. Errors for the main report code are shown. In the
        /// parked-orders view, errors for any report code are shown, and an iReqReport of 1 also
        /// re-requests the main report from the filter panel.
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
                        ShowErrMsg(oErrorMessage.ErrorMessage);
                    }
                    else if (m_MsgCode == MessageCodes.GetData_ParkedOrders)
                    {
                        ShowErrMsg(oErrorMessage.ErrorMessage);

                        if (oErrorMessage.iReqReport == 1)
                        {
                            ReqData(null);
                        }
                    
                    }
                }
            }
            catch (Exception ex)
            {
                MethodBase oMethodBase = MethodInfo.GetCurrentMethod();
                mdlLog.ErrorLog_Common(ex, oMethodBase);
            }
        }
        #endregion

        private void grdUpperGrid_Click(object sender, EventArgs e)
        {

        }

        /// <summary>
        /// Double-clicking the upper grid drills down: the focused row is copied into a new one-row
        /// table, and the original row is passed to ReqData so the detail report is requested for
        /// it. GetFocusedRow gives null when no data row is focused, and then nothing is requested.
        /// </summary>
        private void grdUpperGrid_DoubleClick(object sender, EventArgs e)
        {
            if (gvUpperGrid.FocusedRowHandle >= 0 || (gvUpperGrid.FocusedColumn != null && gvUpperGrid.FocusedColumn.AbsoluteIndex > 0))
            {
                DataRowView dr = (DataRowView)gvUpperGrid.GetFocusedRow();
                if (dr != null)
                {
                    DataRow dr1;
                    DataTable dt1;

                    dr1 = dr.Row;
                    dt1 = dr1.Table.Clone();
                    dt1.Rows.Add(dr1.ItemArray);

                    ReqData(dr1);
                }
            }
        }

        /// <summary>
        /// Forwards the upper CSV menu item to the shared CSV export handler.
        /// </summary>
        private void cmnuUpperGrid_SaveAs_CSV_Click_1(object sender, EventArgs e)
        {
            cmnuUpperGrid_SaveAs_CSV_Click(sender, e);
        }
        #endregion

        /// <summary>
        /// Exports the lower grid to CSV through clsSaveAs, passing the grid control and a comma as
        /// separator.
        /// </summary>
        private void cmnuLowerGrid_SaveAs_CSV_Click(object sender, EventArgs e)
        {
            try
            {
                clsSaveAs oSaveAs = new clsSaveAs();
                oSaveAs.SaveCSVDevXNew(grdLowerGrid, ",", "");
            }
            catch (Exception ex)
            {
                ClassLibrary.mdlCommon.ErrorLog(ex);
            }
        }

        /// <summary>
        /// Exports the lower grid's view to Excel through clsSaveAs with an empty second argument.
        /// </summary>
        private void cmnuLowerGrid_SaveAs_Excel_Click(object sender, EventArgs e)
        {
            try
            {
                clsSaveAs oSaveAs = new clsSaveAs();
                oSaveAs.SaveExcelDevX(gvLowerGrid, "");
            }
            catch (Exception ex)
            {
                ClassLibrary.mdlCommon.ErrorLog(ex);
            }
        }

         /// <summary>
         /// The Export button saves the upper grid to Excel, the same call as the upper grid's Save
         /// As Excel menu item.
         /// </summary>
         private void btnExport_Click(object sender, EventArgs e)
        {
            try
            {
                clsSaveAs oSaveAs = new clsSaveAs();
                oSaveAs.SaveExcelDevX(gvUpperGrid, "");
            }
            catch (Exception ex)
            {
                ClassLibrary.mdlCommon.ErrorLog(ex);
            }
             
         }
      
    }
}
