/*
 * Shows one tabular report in a DevExpress grid, but never fetches data itself. ReqData, started
 * by the Refresh button, the F5 menu item, Load or either timer, builds a request from the saved
 * settings and the filter panel and raises ReportReq. The host answers later by calling
 * PopulateData or PopulateData1, which drop results for other report codes, bind the table, format
 * the columns and update the status bar. Child reports listed in m_menuDt appear as context-menu
 * items. Each one opens another instance of this form whose events are relayed through this one's
 * events. Methods that other threads can call re-enter themselves on the UI thread through
 * Control.Invoke.
 */
using System;
using System.Collections;
using System.Data;
using System.Drawing;
using System.Windows.Forms;
using DevExpress.Data;
using DevExpress.Utils;
using DevExpress.LookAndFeel;
using DevExpress.XtraEditors.Controls;
using DevExpress.XtraEditors.Repository;
using DevExpress.XtraGrid.Columns;
using DevExpress.XtraEditors;
using DevExpress.XtraGrid;
using UTIL;
using System.Reflection;

namespace xHawkeyeClientUtil
{
    public partial class frmDynamincReport : DevExpress.XtraEditors.XtraForm
    {
        /// <summary>
        /// Raised by ReqData with the request structure, this window's message code and its title,
        /// and re-raised for each child window opened from the context menu. The host is expected
        /// to answer through PopulateData or PopulateData1. With no subscriber the raise throws a
        /// NullReferenceException, which the calling methods' catch blocks only log.
        /// </summary>
        public event DgReportReq ReportReq;
        /// <summary>
        /// Carries a one-row copy of the focused grid row, built in gvJobs_Click and raised on the
        /// UI thread through ReqDatadt.
        /// </summary>
        public event DgReportdtReq ReportDtReq;
        public event DgShowActivity ShowActivity;
        public event DgOpenForm OpenForm;
        public event DgOpenForm1 OpenForm1;
        /// <summary>
        /// Raised by grid button cells and by filter-panel buttons, with a table, a message code,
        /// this window's report code and the name of the clicked control.
        /// </summary>
        public event dgButtonClick1 buttonClick;
        /// <summary>
        /// Carries a one-row table with an extra Action2Perform column, plus a request structure
        /// filled like ReqData's but without query string or procedure name.
        /// </summary>
        public event DgReqReportData2PerformAction ReqReportData2PerformAction;

        #region Global Declaration
        private string m_sLoginID;
        /// <summary>
        /// Report view type. Its name is stored in grdJobs.Tag, passed to clsReport for the saved
        /// layout, written into activity messages and used in the default auto-save file name.
        /// </summary>
        private xHawkEyeStructures.mdlStructures.eReportViewType m_ReportView;
        /// <summary>
        /// Message code sent with every ReportReq. When it is MESS_CLIENTAC_MTOM it also enables
        /// the Freeze editor, the editable COLPRICE column and the extra error handling in
        /// ShowErrMsg.
        /// </summary>
        private xCommonStruct.mdlStructures1.MessageCodes m_MsgCode;
        #endregion
        /// <summary>
        /// Button editor shared by every Freeze cell. The CustomRowCellEdit handlers create it on
        /// first need and reuse it afterwards, so the grid's repository gains only one such item.
        /// </summary>
        RepositoryItemButtonEdit repButtonsmsen;

        /// <summary>
        /// Holds the per-report settings and layout. RestoreLayout creates it and the settings
        /// dialog replaces it on OK. Almost every method reads m_oReportSettings from it, so it
        /// must exist before the rest of Load, ReqData or PopulateData run.
        /// </summary>
        clsReport oclsReport;
        /// <summary>
        /// Auto-refresh timer. It is null whenever auto refresh is off, and btnPause_Click relies
        /// on that to ignore clicks.
        /// </summary>
        private System.Timers.Timer m_objTimer;
        /// <summary>
        /// Auto-save timer. Its tick only requests fresh data; the Excel file is written in
        /// PopulateData or PopulateData1 when the answer arrives and AutoSave_StartStop is on.
        /// </summary>
        private System.Timers.Timer m_objTimerSave;

        private xCommonStruct.Custom.ExchSegment m_Seg = xCommonStruct.Custom.ExchSegment.ANY;
        /// <summary>
        /// 0 means no specific report: ReqData then sends no query string and no procedure name.
        /// Incoming results and error messages are matched against this number, so a window only
        /// takes data tagged with its own code.
        /// </summary>
        private int m_iReportCode = 0;
        /// <summary>
        /// Row that was focused in the parent report when this window was opened from its menu. It
        /// is handed to clsUtil.CreateControls when the filter panel is built.
        /// </summary>
        private System.Data.DataRow m_SelectedRow;
        /// <summary>
        /// Report and menu definition table, shared by reference with every child window. The code
        /// reads its reportcode, parentid, menutype, displayName, displayTitle, Seg, ReportDesc,
        /// Reportparam and ProcName columns.
        /// </summary>
        private System.Data.DataTable m_menuDt = new System.Data.DataTable();
        /// <summary>
        /// Menu item that opened this window. mnuDynamicMenuClick disables it and FormClosing
        /// enables it again, so that item cannot open a second copy while this one is open.
        /// </summary>
        private System.Windows.Forms.ToolStripMenuItem m_ParentMenu;
        private string m_sTitle="";
        /// <summary>
        /// When true, Load requests data right after setup; child windows opened from the menu set
        /// it.
        /// </summary>
        private bool m_ReqOnLoad = false;
        private bool m_ShowAutoRefresh = false;
        private bool m_ShowAutoSave = false;
        public DataRow SelectedRow { get { return m_SelectedRow; } set { m_SelectedRow = value; } }
        public System.Windows.Forms.ToolStripMenuItem ParentMenu { get { return m_ParentMenu; } set { m_ParentMenu = value; } }
        public DataTable menuDt { get { return m_menuDt; } set { m_menuDt = value; } }
        /// <summary>
        /// The setter also writes the form caption. The UpdateTitle methods add status text to this
        /// base title and later restore it.
        /// </summary>
        public String Title { get { return m_sTitle; } set { m_sTitle = value; this.Text = value; } }
        public bool ReqOnLoad { get { return m_ReqOnLoad; } set { m_ReqOnLoad = value; } }
        public bool ShowAutoRefresh { get { return m_ShowAutoRefresh; } set { m_ShowAutoRefresh = value; } }
        public bool ShowAutoSave { get { return m_ShowAutoSave; } set { m_ShowAutoSave = value; } }
        /// <summary>
        /// Builds the window with no report number, so m_iReportCode stays 0.
        /// </summary>
        public frmDynamincReport(string sLoginID, xHawkEyeStructures.mdlStructures.eReportViewType oReportView,xCommonStruct.mdlStructures1.MessageCodes MsgCode, xCommonStruct.Custom.ExchSegment Seg)
        {
            frmDynamincReport_construct(sLoginID, oReportView, MsgCode, Seg, -1);
        }
        /// <summary>
        /// Builds the window for report iReportNo. Passing -1 gives the same result as the shorter
        /// constructor.
        /// </summary>
        public frmDynamincReport(string sLoginID, xHawkEyeStructures.mdlStructures.eReportViewType oReportView, xCommonStruct.mdlStructures1.MessageCodes MsgCode, xCommonStruct.Custom.ExchSegment Seg, Int32 iReportNo)
        {
            frmDynamincReport_construct(sLoginID, oReportView, MsgCode, Seg, iReportNo);
        }

        /// <summary>
        /// Shared body of both constructors. InitializeComponent has to run first because the last
        /// lines set properties on grdJobs, which the designer code creates there. Only state is
        /// stored here; settings, filter controls and timers are set up in Load.
        /// </summary>
        private void frmDynamincReport_construct(string sLoginID, xHawkEyeStructures.mdlStructures.eReportViewType oReportView, xCommonStruct.mdlStructures1.MessageCodes MsgCode, xCommonStruct.Custom.ExchSegment Seg, Int32 iReportNo)
        {
            InitializeComponent();
            FormSettings.clsFormSettings frmSettings = new FormSettings.clsFormSettings();
            frmSettings.ParentForm = this;
            frmSettings.FormName = this.Name;
            frmSettings.UserId = sLoginID;
            m_sLoginID = sLoginID;
            m_ReportView = oReportView;
            m_Seg = Seg;
            m_MsgCode = MsgCode;

            // -1 is the no-number marker and leaves the field at its default of 0.
            if (iReportNo != -1) m_iReportCode = iReportNo;
            // Stores the view type's enum name in the grid's Tag, as text.
            grdJobs.Tag = oReportView.ToString();
            // Attaches the designer's context menu; CreateMenus later appends child-report items
            // to it.
            grdJobs.ContextMenuStrip = cmnuDevXReport;
        }
        #region Control Events
        /// <summary>
        /// These delegates let a method re-enter itself on the UI thread through Control.Invoke
        /// when it is called from a worker or timer thread.
        /// </summary>
        private delegate void dg_ReqData();
        private delegate void dg_ReqDatadt(System.Data.DataTable dt, xCommonStruct.mdlStructures1.MessageCodes msgcd);

        private delegate void dg_ReqData2PerformAction(System.Data.DataTable dt, xCommonStruct.mdlStructures1.MessageCodes msgcd);

        private void btnRefresh_Click(System.Object sender, System.EventArgs e)
        {
            ReqData();
        }

        /// <summary>
        /// The order matters. RestoreLayout creates oclsReport, which every later step reads; if
        /// that fails, the next line throws and the rest of setup is skipped in this catch.
        /// ShowControls builds the filter panel before the first request, so ReqData can read the
        /// filter query from it.
        /// </summary>
        private void frmDynamincReport_Load(object sender, EventArgs e)
        {
            try
            {
                RestoreLayout();
                ShowControls();
                // The status-label colours and the Pause button's enabled state come from the
                // saved settings; the settings dialog re-applies the same values.
                tssl_AutoRefresh.BackColor = oclsReport.m_oReportSettings.m_autoRefreshBackColor;
                tssl_AutoSave.BackColor = oclsReport.m_oReportSettings.m_autoSaveBackColor;
                btnPause.Enabled = oclsReport.m_oReportSettings.m_autoRefreshStatus;

                // Header colours and font come from the saved settings. Plain and even rows use
                // Content_BackColor, while odd rows take Content_Border_Color_A as their
                // background, giving alternating row colours.
                gvJobs.Appearance.HeaderPanel.BackColor = oclsReport.m_oReportSettings.Header_BackColor;
                gvJobs.Appearance.HeaderPanel.ForeColor = oclsReport.m_oReportSettings.Header_ForeColor;
                gvJobs.Appearance.HeaderPanel.BorderColor = oclsReport.m_oReportSettings.Header_Border_Color;
                gvJobs.Appearance.HeaderPanel.Font = oclsReport.m_oReportSettings.Header_Font;

                gvJobs.Appearance.Row.BackColor = oclsReport.m_oReportSettings.Content_BackColor;
                gvJobs.Appearance.Row.ForeColor = oclsReport.m_oReportSettings.Content_ForeColor;
                gvJobs.Appearance.Row.BorderColor = oclsReport.m_oReportSettings.Content_Border_Color;

                gvJobs.Appearance.EvenRow.BackColor = oclsReport.m_oReportSettings.Content_BackColor;
                gvJobs.Appearance.EvenRow.ForeColor = oclsReport.m_oReportSettings.Content_ForeColor;
                gvJobs.Appearance.EvenRow.BorderColor = oclsReport.m_oReportSettings.Content_Border_Color;

                gvJobs.Appearance.OddRow.BackColor = oclsReport.m_oReportSettings.Content_Border_Color_A;
                gvJobs.Appearance.OddRow.ForeColor = oclsReport.m_oReportSettings.Content_ForeColor;
                gvJobs.Appearance.OddRow.BorderColor = oclsReport.m_oReportSettings.Content_Border_Color;
                
                // Each call creates or restarts its timer, or disposes it, depending on that
                // timer's StartStop flag.
                SetAutoRefresh();
                SetAutoSave();

                // Child windows set ReqOnLoad, so they fetch their data as soon as they open.
                if (m_ReqOnLoad) ReqData();
            }
            catch (Exception ex)
            {
                ClassLibrary.mdlCommon.ErrorLog(ex);
            }
        }

        /// <summary>
        /// Re-enables the menu item that opened this window. It also stops and disposes both
        /// timers, so no further ticks request data while the form closes. Finally it saves the
        /// grid layout that RestoreLayout reads the next time this report opens.
        /// </summary>
        private void frmDynamincReport_FormClosing(object sender, FormClosingEventArgs e)
        {
            try
            {
                if (m_ParentMenu != null)
                {
                    m_ParentMenu.Enabled = true;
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
                oclsReport.SaveLayout(gvJobs);
            }
            catch (Exception ex)
            {
                ClassLibrary.mdlCommon.ErrorLog(ex);
            }
        }
        /// <summary>
        /// Opens the settings dialog on the current clsReport. On OK the dialog's object replaces
        /// it, the timers are re-evaluated and the grid appearance is applied again. Cancel leaves
        /// every setting unchanged.
        /// </summary>
        private void btnSettings_Click(object sender, EventArgs e)
        {
            try
            {
                
                frmReportSettings oFrmReportSetting = new frmReportSettings(oclsReport,false);
                this.AddOwnedForm(oFrmReportSetting);
                if (oFrmReportSetting.ShowDialog() == DialogResult.OK)
                {
                    // From here on every read of the settings uses the dialog's object.
                    oclsReport = oFrmReportSetting.m_oclsReport;
                    tssl_AutoRefresh.BackColor = oclsReport.m_oReportSettings.m_autoRefreshBackColor;
                    tssl_AutoSave.BackColor = oclsReport.m_oReportSettings.m_autoSaveBackColor;
                    btnPause.Enabled = oclsReport.m_oReportSettings.m_autoRefreshStatus;
                    // The existing timers are reused or disposed, so a changed interval or on/off
                    // flag takes effect at once, without reopening the window.
                    SetAutoRefresh();
                    SetAutoSave();
                    // Each Use flag is set before its value, so the appearance object applies the
                    // colour or font instead of the skin default.
                    gvJobs.Appearance.HeaderPanel.Options.UseBackColor = true;
                    gvJobs.Appearance.HeaderPanel.Options.UseForeColor = true;
                    gvJobs.Appearance.HeaderPanel.Options.UseBorderColor = true;
                    gvJobs.Appearance.HeaderPanel.Options.UseFont = true;
                    gvJobs.Appearance.HeaderPanel.BackColor = oclsReport.m_oReportSettings.Header_BackColor;
                    gvJobs.Appearance.HeaderPanel.ForeColor = oclsReport.m_oReportSettings.Header_ForeColor;
                    gvJobs.Appearance.HeaderPanel.BorderColor = oclsReport.m_oReportSettings.Header_Border_Color;
                    gvJobs.Appearance.HeaderPanel.Font = oclsReport.m_oReportSettings.Header_Font;

                    gvJobs.Appearance.Row.Options.UseBackColor = true;
                    gvJobs.Appearance.Row.Options.UseForeColor = true;
                    gvJobs.Appearance.Row.Options.UseBorderColor = true;
                    gvJobs.Appearance.Row.Options.UseFont = true;
                    gvJobs.Appearance.Row.BackColor = oclsReport.m_oReportSettings.Content_BackColor;
                    gvJobs.Appearance.Row.ForeColor = oclsReport.m_oReportSettings.Content_ForeColor;
                    gvJobs.Appearance.Row.BorderColor = oclsReport.m_oReportSettings.Content_Border_Color;
                    gvJobs.Appearance.Row.Font = oclsReport.m_oReportSettings.Content_Font;

                    gvJobs.Appearance.EvenRow.Options.UseBackColor = true;
                    gvJobs.Appearance.EvenRow.Options.UseForeColor = true;
                    gvJobs.Appearance.EvenRow.Options.UseBorderColor = true;
                    gvJobs.Appearance.EvenRow.Options.UseFont = true;
                    gvJobs.Appearance.EvenRow.BackColor = oclsReport.m_oReportSettings.Content_BackColor;
                    gvJobs.Appearance.EvenRow.ForeColor = oclsReport.m_oReportSettings.Content_ForeColor;
                    gvJobs.Appearance.EvenRow.BorderColor = oclsReport.m_oReportSettings.Content_Border_Color;

                    gvJobs.Appearance.OddRow.Options.UseBackColor = true;
                    gvJobs.Appearance.OddRow.Options.UseForeColor = true;
                    gvJobs.Appearance.OddRow.Options.UseBorderColor = true;
                    gvJobs.Appearance.OddRow.Options.UseFont = true;
                    gvJobs.Appearance.OddRow.BackColor = oclsReport.m_oReportSettings.Content_Border_Color_A;
                    gvJobs.Appearance.OddRow.ForeColor = oclsReport.m_oReportSettings.Content_ForeColor;
                    gvJobs.Appearance.OddRow.BorderColor = oclsReport.m_oReportSettings.Content_Border_Color;
                }
            }
            catch (Exception ex)
            {
                MethodBase m = MethodInfo.GetCurrentMethod();
                UTIL.mdlLog.ErrorLog_Common(ex, m);
            }
        }
        #endregion
        #region Menus And Function
        

        /// <summary>
        /// Opens a child report for the clicked context-menu item. The item's Tag, built by
        /// CreateMenus as ReportCode~Seg, is split on '~', and the parts are read at the positions
        /// that the eDynamicData enum gives. For tag "12~3" the two parts "12" and "3" go through
        /// Conv2Int. The child shares the menu table, receives the focused row, requests data on
        /// load and uses the item's text as its title.
        /// </summary>
        private void mnuDynamicMenuClick(object sender, EventArgs e)
        {
            try
            {
                ToolStripMenuItem mnuItem = (ToolStripMenuItem)sender;
                string sTag = mnuItem.Tag.ToString();
                string[] arr = sTag.Split('~');
                xCommonStruct.Custom.ExchSegment Seg = (xCommonStruct.Custom.ExchSegment)ClassLibrary.mdlCommon.Conv2Int(arr[(int)xHawkEyeStructures.mdlCommon.eDynamicData.Seg]);
                int iReportCode = ClassLibrary.mdlCommon.Conv2Int(arr[(int)xHawkEyeStructures.mdlCommon.eDynamicData.Code]);
                frmDynamincReport oFrmMenus;
                oFrmMenus = new frmDynamincReport(m_sLoginID, xHawkEyeStructures.mdlStructures.eReportViewType.DYNAMIC_REPORT, xCommonStruct.mdlStructures1.MessageCodes.MESS_DYNMAIC_DATA, Seg, iReportCode);
                oFrmMenus.MdiParent = this.MdiParent;
                oFrmMenus.ParentMenu = mnuItem;
                oFrmMenus.menuDt = m_menuDt;
                // Disabled until the child's FormClosing enables it again.
                mnuItem.Enabled = false;
                oFrmMenus.ReqOnLoad = true;
                oFrmMenus.Title = mnuItem.Text;
                oFrmMenus.SelectedRow = gvJobs.GetDataRow(gvJobs.FocusedRowHandle);
                // The child's requests, activity, buttons and actions are relayed through this
                // window's own events, so a grandchild's request passes up through every ancestor.
                oFrmMenus.FormClosed += new FormClosedEventHandler(DynamicMenusFormClosed);
                // The child's requests, activity, buttons and actions are relayed to this
                // window's own events.
                oFrmMenus.ReportReq += new DgReportReq(DynamicMenusFormReportReq);
                oFrmMenus.ShowActivity += new DgShowActivity(DynamicMenusFormShowActivity);
                oFrmMenus.ReportDtReq += new DgReportdtReq(DynamicMenusFormReportDtReq);
                oFrmMenus.buttonClick += new dgButtonClick1(DynamicMenusFormButtonClick);
                oFrmMenus.ReqReportData2PerformAction += new DgReqReportData2PerformAction(DynamicMenusFormReqReportData2PerformAction);
                oFrmMenus.Show();             
            }
            catch (Exception ex)
            {
                MethodBase m = MethodInfo.GetCurrentMethod();
                UTIL.mdlLog.ErrorLog_Common(ex, m);
            }
        }

        private void DynamicMenusFormClosed(Object sender, EventArgs e)
        {
        }
        private void DynamicMenusFormOpenForm(Object sender, EventArgs e)
        {
            try
            {
            }
            catch (Exception ex)
            {
                MethodBase m = MethodInfo.GetCurrentMethod();
                UTIL.mdlLog.ErrorLog_Common(ex, m);
            }
        }
        /// <summary>
        /// Relays a child's request with the child's request structure, but with this window's
        /// message code and title in place of the child's. Each relayed request is also logged as
        /// an activity line with the time of day.
        /// </summary>
        private void DynamicMenusFormReportReq(xHawkEyeStructures.mdlStructures.ClientDataNEW ReqStru, xCommonStruct.mdlStructures1.MessageCodes MsgCode, string ReportTitle)
        {
            try
            {
                ReportReq.Invoke(ReqStru, m_MsgCode, this.Title);
                ShowActivity.Invoke(System.DateTime.Now.TimeOfDay.ToString() + ":  Report Request");
            }
            catch (Exception ex)
            {
                MethodBase m = MethodInfo.GetCurrentMethod();
                UTIL.mdlLog.ErrorLog_Common(ex, m);
            }
        }
        /// <summary>
        /// Pass-through, so anything that subscribes to this window also receives a child's
        /// activity messages.
        /// </summary>
        private void DynamicMenusFormShowActivity(string Msg)
        {
            ShowActivity.Invoke(Msg);
        }
        /// <summary>
        /// Pass-through of a child's one-row table request.
        /// </summary>
        private void DynamicMenusFormReportDtReq(System.Data.DataTable dt, xCommonStruct.mdlStructures1.MessageCodes MsgCode)
        {
            ReportDtReq(dt, MsgCode);
        }
        /// <summary>
        /// Pass-through of a child's button click, keeping the child's report code and control
        /// name.
        /// </summary>
        private void DynamicMenusFormButtonClick(System.Data.DataTable dt, xCommonStruct.mdlStructures1.MessageCodes MsgCode, int iReportCode, string ctrlName)
        {
            buttonClick(dt, MsgCode, iReportCode, ctrlName);
        }
        /// <summary>
        /// Pass-through of a child's perform-action request, keeping the child's request structure.
        /// </summary>
        private void DynamicMenusFormReqReportData2PerformAction(System.Data.DataTable dt, xHawkEyeStructures.mdlStructures.ClientDataNEW ReqStru, xCommonStruct.mdlStructures1.MessageCodes MsgCode)
        {
            ReqReportData2PerformAction(dt, ReqStru, MsgCode);
        }

        /// <summary>
        /// System.Timers.Timer raises Elapsed on a thread-pool thread. ReqData's InvokeRequired
        /// check moves the work onto the UI thread, and Invoke blocks this pool thread until the
        /// request has been raised.
        /// </summary>
        private void OnTimedEvent(object source, System.Timers.ElapsedEventArgs e)
        {
            try
            {
                ReqData();
            }
            catch (Exception ex)
            {
                MethodBase m = MethodInfo.GetCurrentMethod();
                UTIL.mdlLog.ErrorLog_Common(ex, m);
            }
        }

        /// <summary>
        /// Only requests fresh data. The save itself runs in PopulateData or PopulateData1 once the
        /// new data is bound.
        /// </summary>
        private void OnTimedEventSave(object source, System.Timers.ElapsedEventArgs e)
        {
            try
            {
                ReqData();
            }
            catch (Exception ex)
            {
                MethodBase m = MethodInfo.GetCurrentMethod();
                UTIL.mdlLog.ErrorLog_Common(ex, m);
            }
        }


        private void cmnuRefresh_Click(object sender, EventArgs e)
        {
            ReqData();
        }

        private void cmnuLHide_Click(object sender, EventArgs e)
        {
            // Hiding is done by clsReport's static helper, given the view and the hide action;
            // cmnuLUnhide_Click passes the show action instead.
            clsReport.HideUnhideColumns(gvJobs, GridSettings.frmGridCols.eAction.HideColumns);
        }

        /// <summary>
        /// Adds an unbound column from the values entered in frmColumn. The defaults are 2 decimal
        /// places and amount type 1.
        /// </summary>
        private void cmnuAddCol_Click(object sender, EventArgs e)
        {
            string colname = string.Empty, colheader = string.Empty, coltype = string.Empty;
            int decimalplace = 2;
            int amttype = 1;
            frmColumn ofrm = new frmColumn();
            ofrm.AMDFlag = xHawkEyeStructures.mdlStructures.eAMDFlag.Add;
            if (ofrm.ShowDialog() == DialogResult.OK)
            {
                colname = ofrm.ColName;
                colheader = ofrm.ColHeader;
                coltype = ofrm.DataType;
                decimalplace = ofrm.DecimalPlaces;
                amttype = ofrm.AmtType;
            }
            ofrm = null;
            // A cancelled dialog leaves colname empty, so cancelling shows the same message as
            // entering an empty name.
            if (colname == "")
            {

                MessageBox.Show(" Please enter proper Column name");
            }
            else if (colname != "" && gvJobs.Columns.ColumnByFieldName(colname) != null)
            {
                MessageBox.Show("Column name already exists");
            }
            else
            {
                DevExpress.XtraGrid.Columns.GridColumn oCol1 = new DevExpress.XtraGrid.Columns.GridColumn();
                oCol1.FieldName = colname;
                oCol1.Caption = colheader;
                // Numeric columns become Decimal with an n format. For example, 3 decimal places
                // gives "{0:n3}", and 1234.5 then shows as 1,234.500 under an en-US culture.
                if (coltype == "Numeric")
                {
                    oCol1.UnboundType = DevExpress.Data.UnboundColumnType.Decimal;
                    oCol1.DisplayFormat.FormatType = DevExpress.Utils.FormatType.Numeric;
                    oCol1.DisplayFormat.FormatString = "{0:n" + decimalplace.ToString() + "}";
                }
                else oCol1.UnboundType = DevExpress.Data.UnboundColumnType.String;
                // The expression starts empty and the editor opens right away, so the user writes
                // the formula. ShowUnboundExpressionMenu lets the editor be reopened later from
                // the column menu.
                oCol1.UnboundExpression = "";
                oCol1.ShowUnboundExpressionMenu = true;
                gvJobs.Columns.Add(oCol1);
                gvJobs.ShowUnboundExpressionEditor(oCol1);
                // Setting VisibleIndex to the column count places the new column after all visible
                // columns.
                oCol1.VisibleIndex = gvJobs.Columns.Count;
            }
        }

        private void mnuSaveExcel_Click(object sender, EventArgs e)
        {
            try
            {
                clsSaveAs oclssave = new clsSaveAs();
                // The Excel export takes the view, while the CSV and Txt items pass the grid
                // control and a comma separator.
                oclssave.SaveExcelDevX(gvJobs, "");
            }
            catch (Exception ex)
            {
                ClassLibrary.mdlCommon.ErrorLog(ex);
            }
        }

        private void mnuSaveCSV_Click(object sender, EventArgs e)
        {
            try
            {
                clsSaveAs oclssave = new clsSaveAs();
                oclssave.SaveCSVDevXNew(grdJobs, ",", "");
            }
            catch (Exception ex)
            {
                ClassLibrary.mdlCommon.ErrorLog(ex);
            }
        }

        private void mnuSaveTxt_Click(object sender, EventArgs e)
        {
            try
            {
                clsSaveAs oclssave = new clsSaveAs();

                oclssave.SaveTXTDevXNew(grdJobs, ",", "");
            }
            catch (Exception ex)
            {
                ClassLibrary.mdlCommon.ErrorLog(ex);
            }
        }

        private void cmnuLUnhide_Click(object sender, EventArgs e)
        {
            clsReport.HideUnhideColumns(gvJobs, GridSettings.frmGridCols.eAction.ShowColumns);
        }

        private void cmnuVerticalView_Click(object sender, EventArgs e)
        {
        }

        /// <summary>
        /// Edits the focused column. Unbound columns can be renamed, retyped and reformatted like
        /// in cmnuAddCol. Bound columns only change caption, decimal digits and amount type. The
        /// co2 variables keep the values from before the dialog, so the bound path touches only
        /// what the user changed. Nothing happens when no column is focused.
        /// </summary>
        private void cmnuEditCol_Click(object sender, EventArgs e)
        {
            string colname = string.Empty;
            string colheader = string.Empty;
            string coltype = string.Empty;
            bool isbound = false;
            int decimalplace = 2;
            int amttype = 1;

            string co2colname = string.Empty;
            string co2colheader = string.Empty;
            string co2coltype = string.Empty;
            bool co2isbound = false;
            int co2decimalplace = 2;
            int co2amttype = 1;


            frmColumn ofrm = new frmColumn();
            DevExpress.XtraGrid.Columns.GridColumn oCol1 = gvJobs.FocusedColumn;
            if (oCol1 != null)
            {
                colname = oCol1.Name;
                colheader = oCol1.Caption;
                coltype = oCol1.UnboundType.ToString();
                // UnboundType.ToString() gives the enum member name, so "Bound" marks a data-bound
                // column, while unbound ones read "Decimal", "String" and so on.
                if (coltype == "Bound") isbound = true;
                // For unbound columns the decimal count is parsed back from the format written by
                // cmnuAddCol. For example, "{0:n4}" loses "{0:n" and "}", which leaves "4", so the
                // value is 4.
                if (isbound)
                {
                    colheader = oCol1.FieldName;
                    // For a bound column the shown type is the .NET type name without its
                    // namespace, so System.Decimal becomes "Decimal".
                    coltype = oCol1.ColumnType.ToString().Replace("System.", "");
                    // Reads the decimal places only when a bound column's Format is a
                    // NumberFormatInfo; other formats keep the default.
                    if (oCol1.DisplayFormat.Format is System.Globalization.NumberFormatInfo)
                        decimalplace = ((System.Globalization.NumberFormatInfo)oCol1.DisplayFormat.Format).CurrencyDecimalDigits;
                }
                else decimalplace = ClassLibrary.mdlCommon.Conv2Int(oCol1.DisplayFormat.FormatString.Replace("{0:n", "").Replace("}", ""));

                // Snapshot of the pre-dialog values. The bound branch compares against it to
                // decide whether the digits or the Tag change.
                co2colname = colname;
                co2colheader = colheader;
                co2coltype = coltype;
                co2decimalplace = decimalplace;
                co2amttype = amttype;
                ofrm.ColName = colname;
                ofrm.AMDFlag = xHawkEyeStructures.mdlStructures.eAMDFlag.Modify;
                ofrm.ColHeader = colheader;
                ofrm.DataType = coltype;
                ofrm.DecimalPlaces = decimalplace;
                ofrm.AmtType = amttype;
                ofrm.isBound = isbound;

                bool ApplyChanges = false;
                // Only OK applies changes. For bound columns the name and type stay those of the
                // data, so only header, decimals and amount type are taken from the dialog.
                if (ofrm.ShowDialog() == DialogResult.OK)
                {
                    ApplyChanges = true;
                    if (!isbound)
                    {
                        colname = ofrm.ColName;
                        colheader = ofrm.ColHeader;
                        coltype = ofrm.DataType;
                        decimalplace = ofrm.DecimalPlaces;
                        amttype = ofrm.AmtType;
                        
                    }
                    else
                    {
                        colheader = ofrm.ColHeader;
                        decimalplace = ofrm.DecimalPlaces;
                        amttype = ofrm.AmtType;
                    }
                }
                ofrm = null;


                if (ApplyChanges)
                {
                    if (!isbound)
                    {
                        // Same validation as adding a column. The duplicate test excludes the
                        // edited column itself, so keeping its current name is allowed.
                        if (colname == "")
                        {
                            MessageBox.Show(" Please enter proper Column name");
                            return;
                        }
                        else if (colname != "" && gvJobs.Columns.ColumnByFieldName(colname) != null && gvJobs.Columns.ColumnByFieldName(colname) != oCol1)
                        {
                            MessageBox.Show("Column name already exists");
                            return;
                        }
                        else
                        {
                            oCol1.FieldName = colname;
                            oCol1.Caption = colheader;
                            // "Decimal" is accepted alongside "Numeric" because an existing
                            // decimal unbound column reports its type as "Decimal" when read back
                            // above.
                            if (coltype == "Numeric" || coltype == "Decimal")
                            {
                                oCol1.UnboundType = DevExpress.Data.UnboundColumnType.Decimal;
                                oCol1.DisplayFormat.FormatType = DevExpress.Utils.FormatType.Numeric;
                                oCol1.DisplayFormat.FormatString = "{0:n" + decimalplace.ToString() + "}";
                            }
                            else oCol1.UnboundType = DevExpress.Data.UnboundColumnType.String;
                            oCol1.UnboundExpression = "";
                            oCol1.ShowUnboundExpressionMenu = true;
                            // The column is re-added only when it does not already belong to this
                            // view.
                            if (oCol1.View != gvJobs)
                                gvJobs.Columns.Add(oCol1);
                            gvJobs.ShowUnboundExpressionEditor(oCol1);
                            oCol1.VisibleIndex = gvJobs.Columns.Count;
                        }

                    }
                    else
                    {
                        oCol1.Caption = colheader;
                        // Digits are rewritten only when they changed and the column's Format
                        // object is a NumberFormatInfo; other formats are left untouched.
                        if (co2decimalplace!=decimalplace && oCol1.DisplayFormat.Format is System.Globalization.NumberFormatInfo)
                        {
                            ((System.Globalization.NumberFormatInfo)oCol1.DisplayFormat.Format).CurrencyDecimalDigits = decimalplace;
                        }
                        if (co2amttype!=amttype)
                        {
                            // Records the amount type in the Tag. For a column named colQty with
                            // new amount type 3, the Tag becomes "[colQty]/3".
                            oCol1.Tag = "[" + colname + "]/" + amttype.ToString();
                        }
                        // Both refreshes redraw the cells, so the new caption and digits show
                        // without a new data request.
                        gvJobs.RefreshData();
                        grdJobs.RefreshDataSource();
                    }
                }

            }
        }

        /// <summary>
        /// Stops the auto-refresh timer; a second click starts it again.
        /// </summary>
        private void btnPause_Click(object sender, EventArgs e)
        {
            // When auto refresh is off there is no timer to pause, so the click is ignored.
            if (m_objTimer == null) return;
            // Toggles ticking without disposing the timer; the caption then names the next action.
            m_objTimer.Enabled = !m_objTimer.Enabled;
            btnPause.Text = m_objTimer.Enabled ? "Pause" : "Resume";
        }

        /// <summary>
        /// Starts, retunes or tears down the auto-refresh timer according to AutoRefresh_StartStop.
        /// It is called from Load and after the settings dialog returns OK.
        /// </summary>
        private void SetAutoRefresh()
        {
            try
            {
                if (oclsReport.m_oReportSettings.AutoRefresh_StartStop)
                {
                    if (m_objTimer == null) m_objTimer = new System.Timers.Timer();
                    // The interval is set in minutes and converted to milliseconds: 5 gives 5 × 60
                    // × 1000 = 300000.
                    m_objTimer.Interval = ClassLibrary.mdlCommon.Conv2Int(oclsReport.m_oReportSettings.AutoRefresh_Interval * 60 * 1000);
                    m_objTimer.Enabled = true;
                    m_objTimer.AutoReset = true;
                    // Removing the handler before adding it leaves exactly one subscription,
                    // however often this method runs for the same timer.
                    m_objTimer.Elapsed -= new System.Timers.ElapsedEventHandler(OnTimedEvent);
                    m_objTimer.Elapsed += new System.Timers.ElapsedEventHandler(OnTimedEvent);
                    m_objTimer.Start();
                }
                else
                {
                    if (m_objTimer != null)
                    {
                        // When auto refresh is off the timer is stopped, disposed and set to null,
                        // which disables btnPause_Click.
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
                System.Reflection.MethodBase m = System.Reflection.MethodInfo.GetCurrentMethod();
                UTIL.mdlLog.ErrorLog_Common(ex, m);
            }
        }

        /// <summary>
        /// Same pattern as SetAutoRefresh, driven by AutoSave_StartStop and AutoSave_Interval in
        /// minutes; 10 gives 600000 ms.
        /// </summary>
        private void SetAutoSave()
        {
            try
            {
                if (oclsReport.m_oReportSettings.AutoSave_StartStop)
                {
                    if (m_objTimerSave == null) m_objTimerSave = new System.Timers.Timer();
                    m_objTimerSave.Interval = ClassLibrary.mdlCommon.Conv2Int(oclsReport.m_oReportSettings.AutoSave_Interval * 60 * 1000);
                    m_objTimerSave.Enabled = true;
                    m_objTimerSave.AutoReset = true;
                    m_objTimerSave.Elapsed -= new System.Timers.ElapsedEventHandler(OnTimedEventSave);
                    m_objTimerSave.Elapsed += new System.Timers.ElapsedEventHandler(OnTimedEventSave);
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
                System.Reflection.MethodBase m = System.Reflection.MethodInfo.GetCurrentMethod();
                UTIL.mdlLog.ErrorLog_Common(ex, m);
            }
        }


        /// <summary>
        /// Marks a pending request in the caption and shows the wait cursor.
        /// UpdateTitlePopulateDone, called by PopulateData or ShowErrMsg, restores both.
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
            	MethodBase m = MethodInfo.GetCurrentMethod();
                UTIL.mdlLog.ErrorLog_Common(ex, m);
            }
        }
        /// <summary>
        /// Shows the same progress text in the caption and the status label while the grid is
        /// filled.
        /// </summary>
        private void UpdateTitlePopulatingData()
        {
            try
            {
                this.Text = this.Title + " : Populating Data.... ";
                this.Cursor = Cursors.WaitCursor;
                tssl_Status.Text = Title + " : Populating Data.... ";
            }
            catch (Exception ex)
            {
                MethodBase m = MethodInfo.GetCurrentMethod();
                UTIL.mdlLog.ErrorLog_Common(ex, m);
            }
        }

        /// <summary>
        /// Resets the caption and status label to the bare title and restores the default cursor.
        /// </summary>
        private void UpdateTitlePopulateDone()
        {
            try
            {
                this.Text = this.Title;
                tssl_Status.Text = Title;
                this.Cursor= Cursors.Default;
            }
            catch (Exception ex)
            {
                MethodBase m = MethodInfo.GetCurrentMethod();
                UTIL.mdlLog.ErrorLog_Common(ex, m);
            }
        }

        private void LoadSettings(string sLoginID, int iReportNo)
        {
        }

        private void LoadSettings(string sSettingFile)
        {
        }
        /// <summary>
        /// Appends one item to cmnu for each row whose parentid equals iReportCode, after the
        /// designer's items. Each Tag is built as ReportCode~Seg, which mnuDynamicMenuClick splits
        /// again. For example, ReportCode 12 and Seg 3 give "12~3". If no rows match, nothing is
        /// added.
        /// </summary>
        public void CreateMenus(System.Windows.Forms.ContextMenuStrip cmnu, Int32 iReportCode, System.Data.DataTable dt)
        {
            try
            {
                System.Data.DataRow[] Rows = dt.Select("parentid=" + iReportCode.ToString());
                foreach (System.Data.DataRow Row in Rows)
                {
                    System.Windows.Forms.ToolStripItem mnu = cmnu.Items.Add(Row["displayTitle"].ToString());
                    mnu.Name = Row["displayName"].ToString();
                    mnu.Text = Row["displayTitle"].ToString();
                    mnu.Tag = Row["ReportCode"].ToString() + "~" + Row["Seg"].ToString();
                    mnu.Click += new System.EventHandler(mnuDynamicMenuClick);
                }
            }
            catch (Exception ex)
            {
                MethodBase m = MethodInfo.GetCurrentMethod();
                UTIL.mdlLog.ErrorLog_Common(ex, m);
            }
        }
        /// <summary>
        /// Builds the filter panel from the report's definition row and adds its child-report menu
        /// items. It runs once, during Load, after RestoreLayout.
        /// </summary>
        private void ShowControls()
        {
            try
            {
                // Only rows of menu type 1 or 2 for this report count; the first match supplies
                // the description and the parameter string.
                DataRow[] Rows = m_menuDt.Select("menutype in (1,2) and reportcode=" + m_iReportCode.ToString());
                if (Rows != null)
                {
                    string sDisplayTitle = Rows[0]["ReportDesc"].ToString();
                    string sReportParam = Rows[0]["Reportparam"].ToString();
                    // Clearing first keeps controls from an earlier build from piling up in the
                    // panel.
                    pnlFilter1.Controls.Clear();
                    clsUtil oUtil = new clsUtil();
                    // The controls are built from the parameter string, starting one pixel below
                    // the panel's Top. The parent's focused row is handed over as well.
                    oUtil.CreateControls(pnlFilter1, sReportParam, pnlFilter1.Top + 1, SelectedRow);
                    // Buttons created in the filter panel raise btnClick_Main, which sends the
                    // whole bound table.
                    oUtil.ButtonClick +=new dgButtonClick(btnClick_Main);
                    CreateMenus(cmnuDevXReport, m_iReportCode, m_menuDt);
                }
            }
            catch (Exception ex)
            {
                MethodBase m = MethodInfo.GetCurrentMethod();
                UTIL.mdlLog.ErrorLog_Common(ex, m);
            }
        }

        /// <summary>
        /// Creates the settings and layout holder for this login, report code and view type, then
        /// restores the saved grid layout into gvJobs.
        /// </summary>
        private void RestoreLayout()
        {
            try
            {
                oclsReport = new clsReport(m_sLoginID, m_iReportCode, m_ReportView);
                oclsReport.RestoreLayoutXML(gvJobs);
                tssl_AutoRefresh.BackColor = oclsReport.m_oReportSettings.m_autoRefreshBackColor;
                tssl_AutoSave.BackColor = oclsReport.m_oReportSettings.m_autoSaveBackColor;
                btnPause.Enabled = oclsReport.m_oReportSettings.m_autoRefreshStatus;
                // Copies from the grid then carry no header line.
                gvJobs.OptionsBehavior.CopyToClipboardWithColumnHeaders = false;

            }
            catch (Exception ex)
            {
                MethodBase m = MethodInfo.GetCurrentMethod();
                UTIL.mdlLog.ErrorLog_Common(ex, m);
            }
        }

        /// <summary>
        /// Returns the ProcName of the first menu row with this report code, or an empty string
        /// when none matches or the lookup fails.
        /// </summary>
        private string getProcName()
        {
            string procName = "";
            try
            {
                DataRow[] Rows = m_menuDt.Select("reportcode=" + m_iReportCode.ToString());
                if (Rows != null && Rows.Length > 0)
                {
                    procName = Rows[0]["ProcName"].ToString();
                }
            }
            catch (Exception ex)
            {
                MethodBase m = MethodInfo.GetCurrentMethod();
                UTIL.mdlLog.ErrorLog_Common(ex, m);
            }
            return procName;
        }

        /// <summary>
        /// Builds and raises a data request. When called off the UI thread it re-enters itself
        /// there through Invoke and does nothing more on the calling thread.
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
                    xHawkEyeStructures.mdlStructures.ClientDataNEW reqData;
                    reqData = new xHawkEyeStructures.mdlStructures.ClientDataNEW();
                    // Amount divide factor and decimal display travel with the request, so the
                    // answer comes back already shaped by this window's settings.
                    reqData.oReportSettings.AmountdivideFactor = oclsReport.m_oReportSettings.AmountdivideFactor;
                    reqData.oReportSettings.ShowDecimal = oclsReport.m_oReportSettings.ShowDecimal;
                    reqData.LoginID = m_sLoginID;
                    reqData.Segment = m_Seg;
                    reqData.ReportNo = m_iReportCode;
                    // Only numbered reports send the filter query read from the panel and the
                    // stored procedure name.
                    if (m_iReportCode != 0)
                    {
                        clsUtil ocls = new clsUtil();
                        reqData.QryStr = ocls.getQry(pnlFilter1);
                        reqData.ProcName = getProcName();
                    }
                    // The caption changes before the event is raised, so it already shows the
                    // pending state if the host answers synchronously.
                    UpdateTitleStartRequest();
                    ReportReq(reqData, m_MsgCode, Title);
                }
            }
            catch (Exception ex)
            {
                MethodBase m = MethodInfo.GetCurrentMethod();
                UTIL.mdlLog.ErrorLog_Common(ex, m);
            }
        }
        /// <summary>
        /// Sends a prepared table with the given message code through ReportDtReq, on the UI
        /// thread.
        /// </summary>
        private void ReqDatadt(System.Data.DataTable dt, xCommonStruct.mdlStructures1.MessageCodes msgcd)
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
                MethodBase m = MethodInfo.GetCurrentMethod();
                UTIL.mdlLog.ErrorLog_Common(ex, m);
            }
        }

        /// <summary>
        /// Builds a request like ReqData's, but without query string or procedure name, and raises
        /// ReqReportData2PerformAction with the given table. It can reuse dg_ReqDatadt for
        /// marshalling because its signature matches.
        /// </summary>
        private void ReqData2PerformAction(System.Data.DataTable dt, xCommonStruct.mdlStructures1.MessageCodes msgcd)
        {
            try
            {
                if (this.InvokeRequired)
                {
                    dg_ReqDatadt d = new dg_ReqDatadt(ReqData2PerformAction);
                    this.Invoke(d, new object[] { dt, msgcd });
                }
                else
                {
                    UpdateTitleStartRequest();
                    xHawkEyeStructures.mdlStructures.ClientDataNEW reqData;
                    reqData = new xHawkEyeStructures.mdlStructures.ClientDataNEW();
                    reqData.oReportSettings.AmountdivideFactor = oclsReport.m_oReportSettings.AmountdivideFactor;
                    reqData.oReportSettings.ShowDecimal = oclsReport.m_oReportSettings.ShowDecimal;
                    reqData.LoginID = m_sLoginID;
                    reqData.Segment = m_Seg;
                    reqData.ReportNo = m_iReportCode;
                    ReqReportData2PerformAction(dt,reqData, msgcd);
                }
            }
            catch (Exception ex)
            {
                MethodBase m = MethodInfo.GetCurrentMethod();
                UTIL.mdlLog.ErrorLog_Common(ex, m);
            }
        }

        private delegate void dg_PopulateData(System.Data.DataTable dt, Int32 iReportCode);
        /// <summary>
        /// Binds a result table to the grid. It ignores any table whose report code differs from
        /// this window's, so several windows can share one source. The default of 0 matches windows
        /// built without a report number.
        /// </summary>
        public void PopulateData(System.Data.DataTable dt, Int32 iReportCode = 0)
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
                        gvJobs.OptionsView.ShowFooter = true;
                        gvJobs.OptionsBehavior.AllowPartialRedrawOnScrolling = true;
                        gvJobs.HorzScrollVisibility = DevExpress.XtraGrid.Views.Base.ScrollVisibility.Auto;
                        ShowActivity(System.DateTime.Now.TimeOfDay.ToString() + ": Data Populating --> " + m_ReportView.ToString());
                        UpdateTitlePopulatingData();
                        // Grid column Comparsion start
                        Int32 GridColCount = gvJobs.Columns.Count;
                        // An empty grid has no layout to compare, so the table is bound directly
                        // and its columns are generated.
                        if (GridColCount != 0)
                        {
                            Int32 DTColCount = dt.Columns.Count;
                            String[] arrGrdCol = new String[GridColCount];
                            DevExpress.XtraGrid.Columns.GridColumn[] arrGridCol = new DevExpress.XtraGrid.Columns.GridColumn[GridColCount];
                            // Both name lists are gathered and sorted. Each table column must then
                            // appear among the grid's field names; extra grid columns do not count
                            // as a mismatch.
                            for (Int32 i = 0; i <= GridColCount - 1; i++)
                            {
                                arrGrdCol[i] = gvJobs.Columns[i].FieldName;
                            }
                            String[] arrDTCol = new String[DTColCount];
                            for (Int32 i = 0; i <= DTColCount - 1; i++)
                            {
                                arrDTCol[i] = dt.Columns[i].ColumnName;
                            }
                            System.Array.Sort(arrGrdCol);
                            System.Array.Sort(arrDTCol);
                            // checking grid and data table array is same  
                            Boolean bMatch = false;
                            // Example: grid fields {A, B, C} and table columns {A, D}. A is found,
                            // D is not, so bMatch stays false and the loop stops. A table with no
                            // columns never enters the loop, so it also leaves bMatch false.
                            for (Int32 i = 0; i <= arrDTCol.GetUpperBound(0); i++)
                            {
                                bMatch = false;
                                for (Int32 j = 0; j <= arrGrdCol.GetUpperBound(0); j++)
                                {
                                    if (arrDTCol[i].ToString() == arrGrdCol[j].ToString())
                                    {
                                        bMatch = true;
                                        break;
                                    }
                                }
                                if (!bMatch)
                                {
                                    break;
                                }
                            }
                            // Seems data Layout not matching prompt for Reload.
                            if (!bMatch)
                            {
                                // Yes clears the columns, so binding the new table creates fresh
                                // ones. No keeps the current layout.
                                if (MessageBox.Show("Report Changed. Do you wish to load new report ", "", MessageBoxButtons.YesNo) == DialogResult.Yes)
                                {
                                    gvJobs.Columns.Clear();
                                }
                            }

                        }

                        grdJobs.DataSource = dt;
                        grdJobs.RefreshDataSource();
                        // Table columns and grid columns are paired by position. Formatting is
                        // correct only when both orders agree, and table columns beyond the grid's
                        // column count are not formatted.
                        for (int i = 0; i <= dt.Columns.Count - 1; i++)
                        {
                            // Writes each column's name and .NET type to the console as a trace.
                            System.Console.WriteLine(dt.Columns[i].ColumnName + " -- " + dt.Columns[i].DataType.ToString());
                            if (gvJobs.Columns.Count > i)
                            {
                                oclsReport.FormatDevXCol(gvJobs.Columns[i], dt.Columns[i].DataType.ToString());
                                gvJobs.Columns[i].AllowSummaryMenu = true;
                            }
                        }

                        gvJobs.OptionsCustomization.AllowColumnResizing = true;
                        gvJobs.OptionsView.ShowAutoFilterRow = true;
                        gvJobs.OptionsView.ShowFooter = true;
                        gvJobs.OptionsBehavior.AllowPartialRedrawOnScrolling = true;
                        gvJobs.HorzScrollVisibility = DevExpress.XtraGrid.Views.Base.ScrollVisibility.Auto;
                        UpdateTitlePopulateDone();
                        if (gvJobs.Columns.Count > 0)
                        {
                            // Locks grid columns against editing, except one named CLIENTCODE.
                            for (int i = 0; i < gvJobs.Columns.Count - 1; i++)
                            {
                                if (gvJobs.Columns[i].Name.ToUpper() != "CLIENTCODE")
                                    gvJobs.Columns[i].OptionsColumn.AllowEdit = false;
                            }
                        }

                        // The auto-save timer's tick ends here: once data is bound, the grid is
                        // written to Excel.
                        if (oclsReport.m_oReportSettings.AutoSave_StartStop) AutoSaveExcel();
                        ShowActivity(System.DateTime.Now.TimeOfDay.ToString() + ": Data Complete --> " + m_ReportView.ToString());
                        // Updates the row count and the completion and refresh times in the status
                        // bar.
                        ShowStatus(dt);
                    }
                }
            }
            catch (Exception ex)
            {
                MethodBase m = MethodInfo.GetCurrentMethod();
                UTIL.mdlLog.ErrorLog_Common(ex, m);
            }

        }
        private delegate void dg_PopulateData1(System.Data.DataSet ds, Int32 iReportCode);

        /// <summary>
        /// Handles a multi-table result identified by table name. "TABLE" holds a type word per
        /// column in its first row, "MAIN" holds the report data, and any other table carries a
        /// message for the filter control with a matching name. Only this window's report code is
        /// accepted.
        /// </summary>
        public void PopulateData1(DataSet ds, Int32 iReportCode = 0)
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
                    if (m_iReportCode == iReportCode)
                    {

                        ShowActivity(System.DateTime.Now.TimeOfDay.ToString() + ": Data Populating Started --> " + Title.ToString());
                        gvJobs.OptionsView.ShowFooter = true;
                        if (ds.Tables.Count == 0)
                        {
                            PopulateData(ds.Tables[0], iReportCode);
                        }
                        else
                        {
                            // TableTypeDT starts empty and is set only when the loop reaches the
                            // TABLE table. If MAIN comes first, IndexOf finds no columns and no
                            // bool or button handling applies.
                            DataTable TableTypeDT = new DataTable();
                            foreach (DataTable dt in ds.Tables)
                            {
                                if (dt.TableName.ToUpper() == "TABLE")
                                {
                                    TableTypeDT = dt;

                                }
                                else if (dt.TableName.ToUpper() == "MAIN")
                                {
                                    // The table is cloned without rows and retyped before filling,
                                    // because ADO.NET lets a column's DataType change only while
                                    // the table holds no data.
                                    DataTable DynamicDT = dt.Clone();
                                    for (int i = 0; i < DynamicDT.Columns.Count; i++)
                                    {
                                        if (TableTypeDT.Columns.IndexOf(DynamicDT.Columns[i].ColumnName) >= 0)
                                        {
                                            // A column whose type word is BOOL becomes
                                            // System.Boolean, so its values are converted when
                                            // rows are copied in, and the grid can show them as
                                            // check boxes.
                                            if (TableTypeDT.Rows[0][DynamicDT.Columns[i].ColumnName.ToUpper()].ToString().ToUpper() == "BOOL")
                                                DynamicDT.Columns[i].DataType = true.GetType();
                                        }
                                    }
                                    foreach (DataRow dr in dt.Rows)
                                    {
                                        // The ItemArray values are converted to the clone's column
                                        // types as each row is added.
                                        DynamicDT.Rows.Add(dr.ItemArray);
                                    }
                                    gvJobs.OptionsCustomization.AllowColumnResizing = true;
                                    gvJobs.OptionsView.ShowFooter = true;
                                    gvJobs.OptionsView.ShowAutoFilterRow = true;
                                    // The view is made editable so button cells can be clicked;
                                    // the per-column loop below locks the other columns again.
                                    gvJobs.OptionsBehavior.Editable = true;
                                    gvJobs.OptionsBehavior.EditorShowMode = DevExpress.Utils.EditorShowMode.Default;

                                    gvJobs.HorzScrollVisibility = DevExpress.XtraGrid.Views.Base.ScrollVisibility.Auto;
                                    UpdateTitlePopulatingData();

                                    // Grid column Comparsion start
                                    Int32 GridColCount = gvJobs.Columns.Count;
                                    // Same layout check as in PopulateData, with progress steps
                                    // logged through ShowActivity.
                                    if (GridColCount != 0)
                                    {
                                        ShowActivity(System.DateTime.Now.TimeOfDay.ToString() + ": Data Populating Step 1 --> " + Title.ToString());
                                        Int32 DTColCount = DynamicDT.Columns.Count;
                                        String[] arrGrdCol = new String[GridColCount];
                                        DevExpress.XtraGrid.Columns.GridColumn[] arrGridCol = new DevExpress.XtraGrid.Columns.GridColumn[GridColCount];
                                        for (Int32 i = 0; i <= GridColCount - 1; i++)
                                        {
                                            arrGrdCol[i] = gvJobs.Columns[i].FieldName;
                                        }
                                        String[] arrDTCol = new String[DTColCount];
                                        for (Int32 i = 0; i <= DTColCount - 1; i++)
                                        {
                                            arrDTCol[i] = DynamicDT.Columns[i].ColumnName;
                                        }
                                        ShowActivity(System.DateTime.Now.TimeOfDay.ToString() + ": Data Populating Step 2 --> " + Title.ToString());
                                        System.Array.Sort(arrGrdCol);
                                        System.Array.Sort(arrDTCol);
                                        ShowActivity(System.DateTime.Now.TimeOfDay.ToString() + ": Data Populating Step 3 --> " + Title.ToString());
                                        // checking grid and data table array is same  
                                        Boolean bMatch = false;
                                        for (Int32 i = 0; i <= arrDTCol.GetUpperBound(0); i++)
                                        {
                                            bMatch = false;
                                            for (Int32 j = 0; j <= arrGrdCol.GetUpperBound(0); j++)
                                            {
                                                if (arrDTCol[i].ToString() == arrGrdCol[j].ToString())
                                                {
                                                    bMatch = true;
                                                    break;
                                                }
                                            }
                                            if (!bMatch)
                                            {
                                                break;
                                            }
                                        }
                                        ShowActivity(System.DateTime.Now.TimeOfDay.ToString() + ": Data Populating Step 4 --> " + Title.ToString());
                                        // Seems data Layout not matching prompt for Reload.
                                        if (!bMatch)
                                        {
                                            if (MessageBox.Show("Report Changed. Do you wish to load new report ", "", MessageBoxButtons.YesNo) == DialogResult.Yes)
                                            {
                                                gvJobs.Columns.Clear();
                                            }
                                        }

                                    }
                                    ShowActivity(System.DateTime.Now.TimeOfDay.ToString() + ": Data Populating Step 5 --> " + Title.ToString());
                                    // The retyped copy is bound, not the received MAIN table.
                                    grdJobs.DataSource = DynamicDT;
                                    grdJobs.RefreshDataSource();

                                    // Collects the names of button columns, so they can be
                                    // unlocked after the general lock pass.
                                    ArrayList list = new ArrayList();
                                    for (int i = 0; i < DynamicDT.Columns.Count; i++)
                                    {
                                        if (TableTypeDT.Columns.IndexOf(DynamicDT.Columns[i].ColumnName) >= 0)
                                            if (TableTypeDT.Rows[0][DynamicDT.Columns[i].ColumnName.ToUpper()].ToString().ToUpper() == "BUTTON")
                                            {
                                                // Each BUTTON column gets its own glyph-style button
                                                // editor with the text box hidden, added to the
                                                // grid's repository, and shown on every row.
                                                DevExpress.XtraGrid.Columns.GridColumn column = gvJobs.Columns[DynamicDT.Columns[i].ColumnName];
                                                column.UnboundType = DevExpress.Data.UnboundColumnType.Object;
                                                RepositoryItemButtonEdit glookup;
                                                glookup = new DevExpress.XtraEditors.Repository.RepositoryItemButtonEdit();
                                                glookup.Name = column.ColumnEditName;
                                                glookup.TextEditStyle = DevExpress.XtraEditors.Controls.TextEditStyles.HideTextEditor;
                                                glookup.ButtonsStyle = DevExpress.XtraEditors.Controls.BorderStyles.Office2003;
                                                glookup.Buttons[0].Kind = DevExpress.XtraEditors.Controls.ButtonPredefines.Glyph;
                                                // The button caption is taken from the first data
                                                // row, so every row shows the same caption; an
                                                // empty result set leaves it unset.
                                                if (DynamicDT.Rows.Count > 0)
                                                    glookup.Buttons[0].Caption = DynamicDT.Rows[0][DynamicDT.Columns[i].ColumnName].ToString();
                                                grdJobs.RepositoryItems.Add(glookup);
                                                column.ColumnEdit = glookup;
                                                column.ShowButtonMode = DevExpress.XtraGrid.Views.Base.ShowButtonModeEnum.ShowAlways;
                                                glookup.Buttons[0].Enabled = true;
                                                // Clicks on these buttons go to btnClick_Grid, which
                                                // sends the focused row.
                                                glookup.Click += new EventHandler(btnClick_Grid);

                                                list.Add(DynamicDT.Columns[i].ColumnName);

                                            }

                                    }


                                    ShowActivity(System.DateTime.Now.TimeOfDay.ToString() + ": Data Populating Step 6 --> " + Title.ToString());
                                    for (int i = 0; i <= DynamicDT.Columns.Count - 1; i++)
                                    {
                                        System.Console.WriteLine(DynamicDT.Columns[i].ColumnName + " -- " + DynamicDT.Columns[i].DataType.ToString());
                                        if (gvJobs.Columns.Count > i)
                                        {
                                            oclsReport.FormatDevXCol(gvJobs.Columns[i], DynamicDT.Columns[i].DataType.ToString());
                                            gvJobs.Columns[i].AllowSummaryMenu = true;
                                        }
                                    }

                                    ShowActivity(System.DateTime.Now.TimeOfDay.ToString() + ": Data Populating Step 7 --> " + Title.ToString());

                                    ShowActivity(System.DateTime.Now.TimeOfDay.ToString() + ": Data Populating Step 8 --> " + Title.ToString());
                                    UpdateTitlePopulateDone();

                                    if (gvJobs.Columns.Count > 0)
                                    {
                                        // COLPRICE stays editable only for MESS_CLIENTAC_MTOM
                                        // windows, and CLIENTCODE is never locked here.
                                        for (int i = 0; i < gvJobs.Columns.Count - 1; i++)
                                        {
                                            if (gvJobs.Columns[i].Name.ToUpper() == "COLPRICE" && m_MsgCode == xCommonStruct.mdlStructures1.MessageCodes.MESS_CLIENTAC_MTOM)
                                                gvJobs.Columns[i].OptionsColumn.AllowEdit = true;
                                            else if (gvJobs.Columns[i].Name.ToUpper() != "CLIENTCODE")
                                                gvJobs.Columns[i].OptionsColumn.AllowEdit = false;
                                        }
                                    }

                                    ShowActivity(System.DateTime.Now.TimeOfDay.ToString() + ": Data Populating Step 9 --> " + Title.ToString());
                                    if (oclsReport.m_oReportSettings.AutoSave_StartStop) AutoSaveExcel();
                                    ShowActivity(System.DateTime.Now.TimeOfDay.ToString() + ": Data Complete --> " + Title.ToString());
                                    // This runs after the lock pass, which would otherwise leave
                                    // the button columns locked and unclickable.
                                    foreach (string s in list)
                                    {
                                        gvJobs.Columns[s].OptionsColumn.AllowEdit = true;
                                    }
                                    ShowStatus(DynamicDT);
                                }
                                else
                                {
                                    // Writes the table's first Msg value into a visible TextBox or
                                    // Label whose name equals the table name, with or without a
                                    // "lbl" prefix.
                                    foreach (Control ctl in pnlFilter1.Controls)
                                    {
                                        // Example: table "Status" matches a control named "Status"
                                        // or "lblStatus". Replace removes every "lbl" in the name,
                                        // not only a prefix.
                                        if (ctl.Name.Replace("lbl", "") == dt.TableName)
                                        {
                                            // The match is on the exact runtime type name, so a
                                            // control of a derived class with a different name is
                                            // skipped.
                                            if (ctl.Visible && ctl.GetType().Name.ToUpper() == "TEXTBOX")
                                            {
                                                ctl.Text = ClassLibrary.mdlCommon.Conv2Str(dt.Rows[0]["Msg"]);
                                            }
                                            else if (ctl.Visible && ctl.GetType().Name.ToUpper() == "LABEL")
                                            {
                                                Label lbl = (Label)ctl;
                                                String sMsg = ClassLibrary.mdlCommon.Conv2Str(dt.Rows[0]["Msg"]);
                                                lbl.Text = sMsg;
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
                MethodBase m = MethodInfo.GetCurrentMethod();
                UTIL.mdlLog.ErrorLog_Common(ex, m);
            }

        }
        /// <summary>
        /// A null table keeps the previous count; both time stamps use the time of day only.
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
                MethodBase m = MethodInfo.GetCurrentMethod();
                UTIL.mdlLog.ErrorLog_Common(ex, m);
            }
            
        }
        /// <summary>
        /// Writes the grid to StartupPath\FileData, creating that folder when it is missing.
        /// </summary>
        private void AutoSaveExcel()
        {
            try
            {
                if (!System.IO.Directory.Exists(Application.StartupPath + "\\FileData\\")) System.IO.Directory.CreateDirectory(Application.StartupPath + "\\FileData\\");
                string path;
                // The title names the file. Without a title, the view name and report code are
                // joined, so a DYNAMIC_REPORT view with code 7 gives "DYNAMIC_REPORT7".
                string fName = m_sTitle;
                if (fName == "")
                {
                    fName = m_ReportView.ToString() + m_iReportCode.ToString();
                }
                path = Application.StartupPath + "\\FileData\\" + fName;
                clsSaveAs oclssave = new clsSaveAs();
                oclssave.SaveExcelDevXAutoSave(gvJobs, path, "");
                tssl_RefreshStatus.Text = "Last Auto Save:" + System.DateTime.Now.ToString("HH:mm:ss");
            }
            catch (Exception ex)
            {
                MethodBase m = MethodInfo.GetCurrentMethod();
                UTIL.mdlLog.ErrorLog_Common(ex, m);
            }
        }

        private delegate void dg_ShowErrMsg(string sMsg);
        /// <summary>
        /// Ends a pending request with a message box. The caption and cursor are reset first, so
        /// the window stops showing its waiting state.
        /// </summary>
        public void ShowErrMsg( string sMsg)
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
                MethodBase m = MethodInfo.GetCurrentMethod();
                UTIL.mdlLog.ErrorLog_Common(ex, m);
            }

        }
        private delegate void dg_ShowErrMsg1(xHawkEyeStructures.mdlStructures.ErrorMessage oErrorMessage);
        /// <summary>
        /// Routes an error to the window whose report code matches. MESS_CLIENTAC_MTOM windows also
        /// show errors tagged for other reports, and request fresh data when iReqReport is 1.
        /// </summary>
        public void ShowErrMsg(xHawkEyeStructures.mdlStructures.ErrorMessage oErrorMessage)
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
                    else if (m_MsgCode == xCommonStruct.mdlStructures1.MessageCodes.MESS_CLIENTAC_MTOM)
                    {
                        ShowErrMsg(oErrorMessage.ErrorMessage);
                        if (oErrorMessage.iReqReport == 1)
                        {
                            ReqData();
                        }
                    }
                }
            }
            catch (Exception ex)
            {
                MethodBase m = MethodInfo.GetCurrentMethod();
                UTIL.mdlLog.ErrorLog_Common(ex, m);
            }

        }

        #endregion



        private void cmnuLGridSettings_Click(object sender, EventArgs e)
        {
        }

        /// <summary>
        /// For MESS_CLIENTAC_MTOM windows, rows whose FREEZE value is "YES" get the shared Freeze
        /// button in their COLACTION2TAKE cell; other cells keep their normal editor.
        /// </summary>
        private void gvJobs_CustomRowCellEdit(object sender, DevExpress.XtraGrid.Views.Grid.CustomRowCellEditEventArgs e)
        {
            try
            {
                if (e.RowHandle > 0)
                {
                    if (e.Column.Name.ToUpper() == "COLACTION2TAKE" && m_MsgCode == xCommonStruct.mdlStructures1.MessageCodes.MESS_CLIENTAC_MTOM)
                    {

                        if (gvJobs.GetRowCellValue(e.RowHandle, "FREEZE").ToString() == "YES")
                        {
                            DevExpress.XtraGrid.Columns.GridColumn column = gvJobs.Columns["Action2take"];
                            column.UnboundType = DevExpress.Data.UnboundColumnType.Object;
                            // The repository item is created and added to the grid only when none
                            // exists yet, and is reused for every matching cell.
                            if (repButtonsmsen == null)
                            {
                                repButtonsmsen = new DevExpress.XtraEditors.Repository.RepositoryItemButtonEdit();
                                repButtonsmsen.Name = "Freeze";
                                repButtonsmsen.TextEditStyle = DevExpress.XtraEditors.Controls.TextEditStyles.HideTextEditor;
                                repButtonsmsen.ButtonsStyle = DevExpress.XtraEditors.Controls.BorderStyles.Office2003;
                                repButtonsmsen.Buttons[0].Kind = DevExpress.XtraEditors.Controls.ButtonPredefines.Glyph;
                                repButtonsmsen.Buttons[0].Caption = "Freeze";
                                grdJobs.RepositoryItems.Add(repButtonsmsen);
                            }
                            column.ColumnEdit = repButtonsmsen;
                            column.ShowButtonMode = DevExpress.XtraGrid.Views.Base.ShowButtonModeEnum.ShowAlways;
                            repButtonsmsen.Buttons[0].Enabled = true;
                            e.RepositoryItem = repButtonsmsen;
                        }
                    }
                }
            }
            catch (Exception ex)
            {
                MethodBase m = MethodInfo.GetCurrentMethod();
                UTIL.mdlLog.ErrorLog_Common(ex, m);
            }
        }

        /// <summary>
        /// Same logic as gvJobs_CustomRowCellEdit, in a separate handler for the editing variant of
        /// the event.
        /// </summary>
        private void gvJobs_CustomRowCellEditForEditing(object sender, DevExpress.XtraGrid.Views.Grid.CustomRowCellEditEventArgs e)
        {
            try
            {
                if (e.RowHandle > 0)
                {
                    if (e.Column.Name.ToUpper() == "COLACTION2TAKE" && m_MsgCode == xCommonStruct.mdlStructures1.MessageCodes.MESS_CLIENTAC_MTOM)
                    {

                        if (gvJobs.GetRowCellValue(e.RowHandle, "FREEZE").ToString() == "YES")
                        {
                            DevExpress.XtraGrid.Columns.GridColumn column = gvJobs.Columns["Action2take"];
                            column.UnboundType = DevExpress.Data.UnboundColumnType.Object;
                            if (repButtonsmsen == null)
                            {
                                repButtonsmsen = new DevExpress.XtraEditors.Repository.RepositoryItemButtonEdit();
                                repButtonsmsen.Name = "Freeze";
                                repButtonsmsen.TextEditStyle = DevExpress.XtraEditors.Controls.TextEditStyles.HideTextEditor;
                                repButtonsmsen.ButtonsStyle = DevExpress.XtraEditors.Controls.BorderStyles.Office2003;
                                repButtonsmsen.Buttons[0].Kind = DevExpress.XtraEditors.Controls.ButtonPredefines.Glyph;
                                repButtonsmsen.Buttons[0].Caption = "Freeze";
                                grdJobs.RepositoryItems.Add(repButtonsmsen);
                            }
                            column.ColumnEdit = repButtonsmsen;
                            column.ShowButtonMode = DevExpress.XtraGrid.Views.Base.ShowButtonModeEnum.ShowAlways;
                            repButtonsmsen.Buttons[0].Enabled = true;
                            e.RepositoryItem = repButtonsmsen;
                        }
                    }
                }
            }
            catch (Exception ex)
            {
                MethodBase m = MethodInfo.GetCurrentMethod();
                UTIL.mdlLog.ErrorLog_Common(ex, m);
            }
        }

        /// <summary>
        /// Clicks on a data row, outside the first column, trigger actions. COLACTION2TAKE sends a
        /// status request for that row, and a field name starting with BTN sends a perform-action
        /// request.
        /// </summary>
        private void gvJobs_Click(object sender, EventArgs e)
        {
            try
            {
                if (gvJobs.FocusedRowHandle >= 0 && gvJobs.FocusedColumn.AbsoluteIndex > 0)
                {
                    if (gvJobs.FocusedColumn.Name.ToUpper() == "COLACTION2TAKE")
                    {
                        DataRowView dara;
                        dara = (System.Data.DataRowView)gvJobs.GetFocusedRow();
                        if (dara != null)
                        {
                            System.Data.DataRow dr = dara.Row;
                            // Clone plus ItemArray builds a standalone one-row table with the same
                            // schema, so the receiver gets the values without the grid's bound
                            // row.
                            System.Data.DataTable dt = dr.Table.Clone();
                            dt.Rows.Add(dr.ItemArray);
                            ReqDatadt(dt, xCommonStruct.mdlStructures1.MessageCodes.MESS_CLIENTAC_STATUS);
                        }
                    }
                    else if (gvJobs.FocusedColumn.FieldName.ToUpper().Substring(0, 3) == "BTN")
                    {
                        DataRowView dara;
                        dara = (System.Data.DataRowView)gvJobs.GetFocusedRow();
                        if (dara != null)
                        {
                            System.Data.DataRow dr = dara.Row;
                            System.Data.DataTable dt = dr.Table.Clone();
                            dt.Rows.Add(dr.ItemArray);
                            // The clicked field name, upper-cased, names the action: field
                            // btnCancel gives "BTNCANCEL".
                            dt.Columns.Add("Action2Perform");
                            dt.Rows[0]["Action2Perform"] = gvJobs.FocusedColumn.FieldName.ToUpper();
                            ReqData2PerformAction(dt, xCommonStruct.mdlStructures1.MessageCodes.MESS_PERFORMACTION_REP_GRID);
                        }
                    }
                }
            }
            catch (Exception ex)
            {
                MethodBase m = MethodInfo.GetCurrentMethod();
                UTIL.mdlLog.ErrorLog_Common(ex, m);
            }
        }
        /// <summary>
        /// Sends a one-row copy of the focused row with this window's report code. The control name
        /// passed on is the editor's Name, or its Text when Name is empty.
        /// </summary>
        void btnClick_Grid(object sender, EventArgs e)
        {
            try
            {
                DataRowView dara;
                dara = (System.Data.DataRowView)gvJobs.GetFocusedRow();
                if (dara != null)
                {
                    System.Data.DataRow dr = dara.Row;
                    System.Data.DataTable dt = dr.Table.Clone();
                    dt.Rows.Add(dr.ItemArray);
                    DevExpress.XtraEditors.ButtonEdit of = (DevExpress.XtraEditors.ButtonEdit)sender;
                    string sTag = of.Name == "" ? of.Text : of.Name;
                    buttonClick(dt, xCommonStruct.mdlStructures1.MessageCodes.MESS_PERFORMACTION_REP_GRID, m_iReportCode, sTag);
                }
            }
            catch (Exception ex)
            {
                MethodBase m = MethodInfo.GetCurrentMethod();
                UTIL.mdlLog.ErrorLog_Common(ex, m);
            }
        }
        /// <summary>
        /// Sends the whole bound table for a filter-panel button, named by that button, with the
        /// grid message code.
        /// </summary>
        private void btnClick_Main(object sender, EventArgs e)
        {
            try
            {
            
                System.Windows.Forms.Button of = (System.Windows.Forms.Button)sender;
               
                System.Data.DataTable dt = (DataTable)grdJobs.DataSource;
                
                buttonClick(dt, xCommonStruct.mdlStructures1.MessageCodes.MESS_PERFORMACTION_REP_GRID, m_iReportCode, of.Name);
            }
            catch ( Exception ex )
            {
                MethodBase m = MethodInfo.GetCurrentMethod();
                UTIL.mdlLog.ErrorLog_Common(ex, m);
            }
        }
        /// <summary>
        /// Same as btnClick_Main, but sends MESS_PERFORMACTION_REP_BUTTONS.
        /// </summary>
        private void btnClick1(object sender, EventArgs e)
        {
            try
            {

                System.Windows.Forms.Button of = (System.Windows.Forms.Button)sender;

                System.Data.DataTable dt = (DataTable)grdJobs.DataSource;

                buttonClick(dt, xCommonStruct.mdlStructures1.MessageCodes.MESS_PERFORMACTION_REP_BUTTONS, m_iReportCode, of.Name);
            }
            catch (Exception ex)
            {
                MethodBase m = MethodInfo.GetCurrentMethod();
                UTIL.mdlLog.ErrorLog_Common(ex, m);
            }
        }
        /// <summary>
        /// Exports the view to Excel like the Save As Excel menu item.
        /// </summary>
        private void btnExport2Excel_Click(object sender, EventArgs e)
        {
            try
            {
                clsSaveAs oclssave = new clsSaveAs();
                oclssave.SaveExcelDevX(gvJobs, "");
            }
            catch (Exception ex)
            {
                ClassLibrary.mdlCommon.ErrorLog(ex);
            }
        }

        /// <summary>
        /// Tries Excel first. If that throws, the error is logged and a comma-separated CSV export
        /// is tried instead, with its own error logged separately.
        /// </summary>
        private void btnExport2XLS_Click(object sender, EventArgs e)
        {
            try
            {
                clsSaveAs oclssave = new clsSaveAs();
                oclssave.SaveExcelDevX(gvJobs, "");
            }
            catch (Exception ex)
            {
                ClassLibrary.mdlCommon.ErrorLog(ex);
                // Export in CSV format
                try
                {
                    clsSaveAs oclssave = new clsSaveAs();
                    oclssave.SaveCSVDevXNew(grdJobs, ",", "");
                }
                catch ( Exception e1 )
                {
                    ClassLibrary.mdlCommon.ErrorLog(e1);
                }
                
            }
        }
    }
}
