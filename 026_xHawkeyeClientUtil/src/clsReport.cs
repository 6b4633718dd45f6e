/*
 * Per-user grid report support for a DevExpress WinForms client, with a few grid export routines.
 * clsReport builds two per-user paths in its constructor from the login, view type and report
 * code. It then loads a binary settings struct from one of them, and RestoreLayoutXML and
 * SaveLayout keep the grid layout XML at the other. SaveSettings writes the struct back as element
 * 0 of an ArrayList, the same slot the constructor reads. MyDeserializationBinder maps an older
 * assembly name onto the running one and admits only a fixed set of types while the settings file
 * is read. clsSaveAs exports a grid to .xlsx, falling back to delimited text or CSV when a step
 * throws.
 */
using System;
using System.Data;
using ClassLibrary;
using mdlCommon = ClassLibrary.mdlCommon;
using System.Windows.Forms;
using DevExpress.XtraGrid.Views.Grid;
using DevExpress.XtraGrid;
using FormSettings;
using System.Data.OleDb;
using GridSettings;
using DevExpress.XtraGrid.Columns;
using System.Collections;
using System.Data.SqlClient;
using System.Drawing;
using  DevExpress.Utils;
using DevExpress.XtraEditors;
using System.IO;
using xHawkEyeStructures;
using System.Linq;
using System.Text;
using DevExpress.XtraPrinting;
using System.Runtime.Serialization;
using System.Runtime.Serialization.Formatters;
using System.Runtime.Serialization.Formatters.Binary;

namespace xHawkeyeClientUtil
{
    /// <summary>
    /// Holds one report's settings and file locations; create it per user and report, then call
    /// RestoreLayoutXML and SaveLayout or SaveSettings as needed.
    /// </summary>
    public class clsReport
    {
        /// <summary>
        /// Layout XML path with no extension: StartupPath\login\ViewType, plus _code when the
        /// report code is nonzero.
        /// </summary>
        public string m_sRepLayoutFilePath;
        /// <summary>
        /// Same base as the layout path with __Sett.dat appended; read in the constructor and
        /// written by SaveSettings.
        /// </summary>
        public string m_sRepSettingFilePath;
        /// <summary>
        /// Stored with BinaryFormatter, so every field here, including the Color and Font values,
        /// must get through IsAllowedType when read back.
        /// </summary>
        [Serializable]
        public struct ReportSettings
        {
            public bool AutoRefresh_StartStop;
            public int AutoRefresh_Interval;
            public bool AutoSave_StartStop;
            public int AutoSave_Interval;
            public int AmountdivideFactor;
            public int NegativeDisplayFormat;
            public int RefreshPosition;
            public bool ShowDecimal;
            public int AutoSaveFileSaveOption;
            public bool ShowColLine;
            public bool ShowRowLine;
            /// <summary>
            /// Green while auto refresh is on and red while it is off, for colouring a status
            /// indicator.
            /// </summary>
            public Color m_autoRefreshBackColor
            {
                get
                {
                    Color rc = Color.Red;
                    if (AutoRefresh_StartStop)
                    {
                        rc = Color.Green;
                    }
                    return rc;
                }

            }
            public bool m_autoRefreshStatus
            {
                get
                {
                    return AutoRefresh_StartStop;
                }
            }
            /// <summary>
            /// Same colour rule as the auto refresh indicator, driven by AutoSave_StartStop.
            /// </summary>
            public Color m_autoSaveBackColor
            {
                get
                {
                    Color rc = Color.Red;
                    if (AutoSave_StartStop)
                    {
                        rc = Color.Green;
                    }
                    return rc;
                }
            }
            private Color _Header_BackColor;
            public Color Header_BackColor
            {
                get { return _Header_BackColor; }
                set { _Header_BackColor = value; }
            }

            private Color _Header_ForeColor;
            public Color Header_ForeColor
            {
                get { return _Header_ForeColor; }
                set { _Header_ForeColor = value; }
            }

            /// <summary>
            /// Its public property is declared further down as Header_Border_Color.
            /// </summary>
            private Color _Header_Border_Color;


            private Font _Header_Font;
            public Font Header_Font
            {
                get { return _Header_Font; }
                set { _Header_Font = value; }
            }
            private Color _Content_BackColor;
            public Color Content_BackColor
            {
                get { return _Content_BackColor; }
                set { _Content_BackColor = value; }
            }

            private Color _Content_ForeColor;
            public Color Content_ForeColor
            {
                get { return _Content_ForeColor; }
                set { _Content_ForeColor = value; }
            }


            private Font _Content_Font;
            public Font Content_Font
            {
                get { return _Content_Font; }
                set { _Content_Font = value; }
            }

            public Color Header_Border_Color
            {
                get { return _Header_Border_Color; }
                set { _Header_Border_Color = value; }
            }

            private Color _AlterNate_BackColor;
            public Color AlterNate_BackColor
            {
                get { return _AlterNate_BackColor; }
                set { _AlterNate_BackColor = value; }
            }

            private Color _Content_Border_Color;
            public Color Content_Border_Color
            {
                get { return _Content_Border_Color; }
                set { _Content_Border_Color = value; }
            }

            private Color _UpColor_BackColor;
            public Color UpColor_BackColor
            {
                get { return _UpColor_BackColor; }
                set { _UpColor_BackColor = value; }
            }

            private Color _DnColor_BackColor;
            public Color DnColor_BackColor
            {
                get { return _DnColor_BackColor; }
                set { _DnColor_BackColor = value; }
            }

             
            private Color _Content_Border_Color_A;
            public Color Content_Border_Color_A
            {
                get { return _Content_Border_Color_A; }
                set { _Content_Border_Color_A = value; }
            }
             
        }

        /// <summary>
        /// Starts from initReportSettings and is replaced by the stored struct when the settings
        /// file loads.
        /// </summary>
        public ReportSettings m_oReportSettings;

        /// <summary>
        /// Defaults are set first, so any failure below leaves the report with those defaults;
        /// errors are logged, not thrown.
        /// </summary>
        public clsReport(string sLoginID, int iReportCode, mdlStructures.eReportViewType ReportView)
        {
            try
            {
                initReportSettings();

                // The per-user folder must exist before later saves write into it.
                if (!Directory.Exists(Application.StartupPath + "\\" + sLoginID + "\\"))
                    Directory.CreateDirectory(Application.StartupPath + "\\" + sLoginID + "\\");
                m_sRepLayoutFilePath = Application.StartupPath + "\\" + sLoginID + "\\" + ReportView;

                if (iReportCode != 0)
                    m_sRepLayoutFilePath = m_sRepLayoutFilePath + "_" + iReportCode;


                m_sRepSettingFilePath = Application.StartupPath + "\\" + sLoginID + "\\" + ReportView;
                if (iReportCode != 0)
                    m_sRepSettingFilePath = m_sRepSettingFilePath + "_" + iReportCode;

                m_sRepSettingFilePath += "__Sett.dat";

                if (File.Exists(m_sRepSettingFilePath))
                {
                    // ReadBinaryFile returns null when it cannot open or read the file; indexing
                    // null then throws into the catch below, which leaves the defaults in place.
                    ArrayList AL = ReadBinaryFile(m_sRepSettingFilePath);
                    // Element 0 holds the struct because SaveSettings writes it there as the sole
                    // element.
                    m_oReportSettings = (ReportSettings)AL[0];
                }
            }
            catch (Exception ex)
            {
                mdlCommon.ErrorLog(ex);
            }
        }

        /// <summary>
        /// Opens the file with a retry window and deserializes one ArrayList from it; returns null
        /// on any failure after logging it.
        /// </summary>
        public ArrayList ReadBinaryFile(string sFile)
        {
            FileStream serializationStream = null;
            try
            {
                DateTime dtStart = DateTime.Now;
                // Opening is retried with no pause between attempts until it succeeds or more than
                // 10 seconds have passed since the first try.
                while (true)
                {
                    try
                    {
                        // Opened with read sharing, so another reader can open the file at the
                        // same time while writers are kept out.
                        serializationStream = new FileStream(sFile, FileMode.Open, FileAccess.ReadWrite, FileShare.Read);
                        break;
                    }
                    catch (Exception)
                    {
                        if (DateTime.Now.Subtract(dtStart).TotalSeconds > 10)
                        {
                            break;
                        }
                    }
                }

                // The stream stays null only when the 10-second window ran out without a
                // successful open.
                if (serializationStream != null)
                {
                    BinaryFormatter deserializer = new BinaryFormatter();
                    // Simple assembly format lets a stored type resolve even when the full version
                    // recorded in the file differs.
                    deserializer.AssemblyFormat = FormatterAssemblyStyle.Simple;
                    // Every type named in the stream goes through the binder, which remaps one
                    // assembly name and rejects types outside its allowed set.
                    deserializer.Binder = new MyDeserializationBinder();
                    // A cast failure or a binder rejection lands in the catch, so callers see null
                    // instead of an exception.
                    return (ArrayList)(deserializer.Deserialize(serializationStream));
                }
                return null;
            }
            catch (Exception ex)
            {
                mdlCommon.ErrorLog(ex);
                return null;
            }
            finally
            {
                // Closing in finally releases the file on every path, including a failed
                // deserialize.
                if (serializationStream != null)
                {
                    serializationStream.Close();
                    serializationStream = null;
                }
            }
        }

        /// <summary>
        /// Resets the settings to struct defaults, except the divide factor.
        /// </summary>
        private void initReportSettings()
        {
            try
            {
                m_oReportSettings = new ReportSettings();
                // Set to 1 so a fresh report does not start with the struct default of 0.
                m_oReportSettings.AmountdivideFactor = 1;
            }
            catch (Exception ex)
            {
                mdlCommon.ErrorLog(ex);
            }
        }

        /// <summary>
        /// Puts the view into read-only cell-range selection, then loads the saved layout if the
        /// file exists.
        /// </summary>
        public void RestoreLayoutXML(GridView GridView1)
        {
            try
            {
                // These options are applied before the layout restore runs.
                GridView1.OptionsSelection.MultiSelect = true;
                GridView1.OptionsSelection.MultiSelectMode = GridMultiSelectMode.CellSelect;
                GridView1.OptionsBehavior.Editable = false;
                GridView oGV = new GridView();
                // With no saved file the view keeps its current layout.
                if (File.Exists(m_sRepLayoutFilePath))
                {
                    if (oGV.Columns.Count > 0)
                        GridView1.GridControl.MainView.RestoreLayoutFromXml(m_sRepLayoutFilePath, OptionsLayoutBase.FullLayout);

                    GridView1.GridControl.MainView.RestoreLayoutFromXml(m_sRepLayoutFilePath, OptionsLayoutBase.FullLayout);
                }
            }
            catch (Exception ex)
            {
                mdlCommon.ErrorLog(ex);
            }
        }

        /// <summary>
        /// Writes the full layout of the grid control's main view to the extensionless layout path;
        /// failures are only logged.
        /// </summary>
        public void SaveLayout(GridView GridView1)
        {
            try
            {
                GridView1.GridControl.MainView.SaveLayoutToXml(m_sRepLayoutFilePath, OptionsLayoutBase.FullLayout);
            }
            catch (Exception ex)
            {
                mdlCommon.ErrorLog(ex);
            }
        }

        /// <summary>
        /// Hide/Unhide Columns: the grid's columns go to the GridSettings column dialog, and the
        /// ticks it leaves decide which columns stay visible.
        /// </summary>
        public static void HideUnhideColumns(GridView gv, frmGridCols.eAction Action)
        {
            // Snapshot each column's field name, caption, visibility and 1-based position for the
            // dialog.
            clsGridSettings.ColDefn[] cols = new clsGridSettings.ColDefn[gv.Columns.Count];
            for (int i = 0; i < cols.Length; i++)
            {
                cols[i].Name = gv.Columns[i].FieldName;
                cols[i].Caption = gv.Columns[i].Caption;
                cols[i].Visible = gv.Columns[i].Visible;
                cols[i].Position = i + 1;
            }
            // The dialog receives the array by reference and runs modally; its ticks are read back
            // only after it closes.
            frmGridCols ofrm = new frmGridCols(ref cols);
            ofrm.Action = Action;
            ofrm.ShowDialog();
            // Visibility is copied back by index, so the array must stay in the order of
            // gv.Columns; no catch here, so errors reach the caller.
            for (int i = 0; i < cols.Length; i++) gv.Columns[i].Visible = cols[i].Visible;
        }

        /// <summary>
        /// Wraps the settings struct in a one-element ArrayList so the constructor finds it at
        /// index 0.
        /// </summary>
        public void SaveSettings()
        {
            try
            {
                ArrayList AL = new ArrayList();
                AL.Add(m_oReportSettings);

                clsFileIO oFile = new clsFileIO();
                oFile.Serialize2File(AL, m_sRepSettingFilePath);
            }
            catch (Exception ex)
            {
                mdlCommon.ErrorLog(ex);
            }
        }

        /// <summary>
        /// Maps a type-name string to one of the three number formats below; a null column is
        /// skipped and an unrecognised name leaves the column unchanged.
        /// </summary>
        public void FormatDevXCol(GridColumn Col, string sFormat)
        {
            try
            {
                if (Col != null)
                {
                    // Comparison is case-insensitive, so "System.Decimal" matches; a null sFormat
                    // throws here and is only logged.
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
                mdlCommon.ErrorLog(ex);
            }
        }

        /// <summary>
        /// Two-section .NET format: positives print as whole numbers with a trailing space,
        /// negatives in parentheses with no minus, so -42 shows as (42).
        /// </summary>
        public string g_NUMFORMAT = "#0 ;(#0)";
        /// <summary>
        /// 1234.5 shows as "1,234.50 " and -1234.5 as "(1,234.50)".
        /// </summary>
        public string g_AMTFORMAT = "##,##0.00 ;(##,##0.00)";

        /// <summary>
        /// The % specifier multiplies by 100, so 0.1234 shows as "12.34% " and -0.05 as "(5.00%)".
        /// </summary>
        public string g_PERFORMAT = "#0.00% ;(#0.00%)";
    }

    /// <summary>
    /// Used by ReadBinaryFile to turn each stored type name into a Type, remapping one legacy
    /// assembly and rejecting types outside IsAllowedType.
    /// </summary>
    internal sealed class MyDeserializationBinder : SerializationBinder
    {
        /// <summary>
        /// The trace text is written to SettingsLog.txt under the startup folder when the remap
        /// branch runs or when anything throws.
        /// </summary>
        public override Type BindToType(string sAssemblyName,
                                        string sTypeName)
        {
            Type typeToDeserialize = null;

            String log = "";
            bool bFoundClassSettings = false;
            try
            {
                log += "sAssemblyName : " + sAssemblyName + Environment.NewLine +
                        "sTypeName : " + sTypeName + Environment.NewLine;
                string CurrAssembly =
                    System.Reflection.Assembly.GetExecutingAssembly().FullName;
                log += "sCurrAssembly : " + CurrAssembly + Environment.NewLine;
                // Exact match on the full display name only; any other version or token skips the
                // remap.
                if (sAssemblyName == "CreateGridSettings, Version=1.0.0.0, Culture=neutral, PublicKeyToken=null")
                {
                    bFoundClassSettings = true;
                    log += "Entered into IF condition, Assigned CurrAssembly to AssemblyName " + Environment.NewLine;
                    // The assembly part is replaced by this assembly's full name so Type.GetType
                    // looks the type up here.
                    sAssemblyName = CurrAssembly;
                    string AppName = System.Reflection.Assembly.GetExecutingAssembly().GetName().Name;
                    log += "AppName obtained : " + AppName + Environment.NewLine;
                    // Every occurrence of the old name in the type name becomes this assembly's
                    // simple name, e.g. CreateGridSettings.X becomes AppName.X.
                    sTypeName = sTypeName.Replace("CreateGridSettings", AppName);
                    log += "TypeName = " + sTypeName + Environment.NewLine;
                }

                // Type.GetType with a "type, assembly" string returns null rather than throwing
                // when the type is not found.
                typeToDeserialize = Type.GetType(String.Format("{0}, {1}", sTypeName, sAssemblyName));
                // Unresolved or disallowed types stop deserialization; the catch below logs the
                // trace and rethrows.
                if (typeToDeserialize == null || !IsAllowedType(typeToDeserialize))
                    throw new SerializationException("Unexpected type in settings file: " + sTypeName + ", " + sAssemblyName);
                log += Environment.NewLine;
                // On success the log file is written only when the remap branch ran.
                if (bFoundClassSettings)
                {
                    clsFileIO fFile = new clsFileIO();
                    fFile.WriteToFile(Application.StartupPath + "\\SettingsLog.txt", log, false);
                    fFile = null;
                }
            }
            catch (Exception exx)
            {
                clsFileIO fFile = new clsFileIO();
                fFile.WriteToFile(Application.StartupPath + "\\SettingsLog.txt", log, false);
                fFile = null;
                throw exx;
            }
            finally
            {

            }
            return typeToDeserialize;
        }

        /// <summary>
        /// Arrays are judged by their element type, so Color[] passes and object[] does not.
        /// </summary>
        private static bool IsAllowedType(Type t)
        {
            if (t.IsArray)
                return IsAllowedType(t.GetElementType());
            // Any type in this assembly passes, which covers ReportSettings.
            if (t.Assembly == typeof(MyDeserializationBinder).Assembly)
                return true;
            // Built-in primitives, any enum, and a few common value types.
            if (t.IsPrimitive || t.IsEnum || t == typeof(string) || t == typeof(decimal)
                || t == typeof(DateTime) || t == typeof(TimeSpan))
                return true;
            // The remaining accepted framework types are the ArrayList container, Hashtable, and
            // the Color and Font values the settings struct holds.
            return t == typeof(ArrayList) || t == typeof(Hashtable)
                || t == typeof(Color) || t == typeof(Font);
        }
    } 




    /// <summary>
    /// Grid export helpers; each one refuses to overwrite an existing file and reports the outcome
    /// in a message box.
    /// </summary>
    class clsSaveAs
    {
        /// <summary>
        /// Exports a whole grid control to .xlsx; oRetObject carries the final path and bStatus is
        /// set only after a successful export.
        /// </summary>
        public mdlStructure.FuncResponse SaveExcelDevX(DevExpress.XtraGrid.GridControl grdCtrlRMSReport, string sFlPath = "")
        {
            mdlStructure.FuncResponse oFR = new mdlStructure.FuncResponse();
            oFR.oRetObject = sFlPath;
            try
            {
                SaveFileDialog dialog1 = new SaveFileDialog();
                String path = Application.StartupPath + "\\FileData";
                // An empty path means ask the user; the dialog starts in StartupPath\FileData,
                // which is created first if missing.
                if (sFlPath == "")
                {
                    dialog1.InitialDirectory = path;
                    if (!Directory.Exists(path))
                        Directory.CreateDirectory(path);

                    dialog1.DefaultExt = ".xlsx";
                    dialog1.Title = "Save As Excel";
                    dialog1.Filter = "Excel files (*.xlsx)|*.xlsx";
                    DialogResult result = dialog1.ShowDialog();
                    if (result == DialogResult.OK)
                        sFlPath = dialog1.FileName;
                    // The returned path is refreshed whether or not the user confirmed the dialog.
                    oFR.oRetObject = sFlPath;
                }
                // An existing file is left untouched and the user is told instead.
                if (!File.Exists(sFlPath))
                {
                    XlsxExportOptions options = new XlsxExportOptions();
                    options.ExportHyperlinks = false;
                    options.ShowGridLines = true;
                    options.ExportMode = XlsxExportMode.SingleFile;
                    grdCtrlRMSReport.ExportToXlsx(sFlPath, options);
                    oFR.bStatus = true;
                    MessageBox.Show(" File Saved. Location:" + sFlPath);
                }
                else
                {
                    MessageBox.Show(" File Location:" + sFlPath + ", already exists");
                }
            }
            catch (Exception ex)
            {
                mdlCommon.ErrorLog(ex);
            }
            return oFR;
        }
        /// <summary>
        /// Same flow as the grid control overload but works on one view and changes its printing
        /// and formatting state before exporting.
        /// </summary>
        public mdlStructure.FuncResponse SaveExcelDevX(DevExpress.XtraGrid.Views.Grid.GridView grdCtrlRMSReport, string sFlPath = "")
        {
            mdlStructure.FuncResponse oFR = new mdlStructure.FuncResponse();
            oFR.oRetObject = sFlPath;
            try
            {
                // Best fit runs before the dialog and again before export.
                grdCtrlRMSReport.BestFitColumns();
                SaveFileDialog dialog1 = new SaveFileDialog();
                String path = Application.StartupPath + "\\FileData";
                if (sFlPath == "")
                {
                    dialog1.InitialDirectory = path;
                    if (!Directory.Exists(path))
                        Directory.CreateDirectory(path);

                    dialog1.DefaultExt = ".xlsx";
                    dialog1.Title = "Save As Excel";
                    dialog1.Filter = "Excel files (*.xlsx)|*.xlsx";
                    DialogResult result = dialog1.ShowDialog();
                    if (result == DialogResult.OK)
                        sFlPath = dialog1.FileName;
                    oFR.oRetObject = sFlPath;
                }
                if (!File.Exists(sFlPath))
                {
                    XlsxExportOptions options = new XlsxExportOptions();
                    options.ExportHyperlinks = false;
                    options.ShowGridLines = true;
                    options.ExportMode = XlsxExportMode.SingleFile;
                    // AutoWidth and clearing FormatConditions change the live view, so the
                    // on-screen grid also loses its conditional formatting.
                    grdCtrlRMSReport.BestFitColumns();
                    grdCtrlRMSReport.OptionsPrint.AutoWidth = true;
                    grdCtrlRMSReport.FormatConditions.Clear();
                    // Value mode writes underlying cell values rather than their display text.
                    options.TextExportMode = TextExportMode.Value;
                    // These ErrorLog calls only write trace lines; they do not stop the export.
                    if (grdCtrlRMSReport == null)
                        mdlCommon.ErrorLog("      grdCtrlRMSReport is nothing");
                    else
                        mdlCommon.ErrorLog("      grdCtrlRMSReport is not nothing");
                    if (options == null)
                        mdlCommon.ErrorLog("      o is nothing");
                    else
                        mdlCommon.ErrorLog("      o is not nothing");
                    grdCtrlRMSReport.ExportToXlsx(sFlPath, options);
                    mdlCommon.ErrorLog("step8");
                    MessageBox.Show(" File Saved. Location:" + sFlPath);
                }
                else
                {
                    MessageBox.Show(" File Location:" + sFlPath + ", already exists");
                }
            }
            catch (Exception ex)
            {                
                mdlCommon.ErrorLog(ex);            
                // The export failure is also shown to the user after logging.
                MessageBox.Show(" File Saved (Error:");
            }
            return oFR;
        }
        /// <summary>
        /// Like the view overload above, but when the export throws it falls back to writing the
        /// view's DataTable as comma-separated text at the same path.
        /// </summary>
        public mdlStructure.FuncResponse SaveExcelDevXNew(DevExpress.XtraGrid.Views.Grid.GridView grdCtrlRMSReport, string sFlPath = "")
        {
            mdlStructure.FuncResponse oFR = new mdlStructure.FuncResponse();
            oFR.oRetObject = sFlPath;
            try
            {
                grdCtrlRMSReport.BestFitColumns();
                SaveFileDialog dialog1 = new SaveFileDialog();
                String path = Application.StartupPath + "\\FileData";
                if (sFlPath == "")
                {
                    dialog1.InitialDirectory = path;
                    if (!Directory.Exists(path))
                        Directory.CreateDirectory(path);

                    dialog1.DefaultExt = ".xlsx";
                    dialog1.Title = "Save As Excel";
                    dialog1.Filter = "Excel files (*.xlsx)|*.xlsx";
                    DialogResult result = dialog1.ShowDialog();
                    if (result == DialogResult.OK)
                        sFlPath = dialog1.FileName;
                    oFR.oRetObject = sFlPath;
                }
                if (!File.Exists(sFlPath))
                {
                    XlsxExportOptions options = new XlsxExportOptions();
                    options.ExportHyperlinks = false;
                    options.ShowGridLines = true;
                    options.ExportMode = XlsxExportMode.SingleFile;
                    grdCtrlRMSReport.BestFitColumns();
                    grdCtrlRMSReport.OptionsPrint.AutoWidth = true;
                    grdCtrlRMSReport.FormatConditions.Clear();
                    options.TextExportMode = TextExportMode.Value;
                    if (grdCtrlRMSReport == null)
                        mdlCommon.ErrorLog("      grdCtrlRMSReport is nothing");
                    else
                        mdlCommon.ErrorLog("      grdCtrlRMSReport is not nothing");
                    if (options == null)
                        mdlCommon.ErrorLog("      o is nothing");
                    else
                        mdlCommon.ErrorLog("      o is not nothing");
                    grdCtrlRMSReport.ExportToXlsx(sFlPath, options);
                    mdlCommon.ErrorLog("step8");
                    MessageBox.Show(" File Saved. Location:" + sFlPath);
                }
                else
                {
                    MessageBox.Show(" File Location:" + sFlPath + ", already exists");
                }
            }
            catch (Exception ex)
            {
                mdlCommon.ErrorLog(ex);
                // Fallback runs only when a path was chosen and the failed export left no file
                // there.
                if (sFlPath != "" && !File.Exists(sFlPath))
                {
                    // The check is on the runtime type name, so a DataView source skips the
                    // fallback.
                    if (grdCtrlRMSReport.DataSource != null && grdCtrlRMSReport.DataSource.GetType().Name == "DataTable")
                    {
                        string sColSeparator = ",";                        
                        DataTable dt1 = ((DataTable)(grdCtrlRMSReport.DataSource));
                        clsWriteLog oLog = new clsWriteLog(sFlPath, "");
                        if (dt1 != null && dt1.Rows.Count > 0)
                        {
                            int ik = 0;
                            for (int i = 0; i <= dt1.Rows.Count - 1; i++)
                            {
                                StringBuilder sb = new StringBuilder();
                                int cc = dt1.Columns.Count;
                                string spr = sColSeparator;
                                int iLastCol = cc - 1;
                                // The header line is prepended to the first data row's text; e.g.
                                // columns A,B with rows (1,2),(3,4) give A,B then 1,2 in one entry
                                // and 3,4 in the next.
                                if (i == 0)
                                {
                                    for (int ci = 0; ci <= iLastCol; ci++)
                                    {
                                        sb.Append(dt1.Columns[ci].ColumnName);
                                        if (ci != iLastCol)
                                            sb.Append(spr);
                                    }
                                    sb.AppendLine();
                                }

                                // Values are joined with ToString and the separator, without
                                // quoting.
                                for (int j = 0; j <= iLastCol; j++)
                                {
                                    sb.Append(dt1.Rows[i][j].ToString());
                                    if (j != iLastCol)
                                        sb.Append(spr);
                                }

                                // Each row's text, header included for row 0, is passed to
                                // clsWriteLog.Add.
                                oLog.Add(sb.ToString());
                                ik++;
                            }
                            MessageBox.Show(" File Saved. Location:" + sFlPath);

                        }
                    }
                }
            }
            return oFR;
        }
        /// <summary>
        /// Unattended save with no dialog or message box; m_FilePath is a base name and each
        /// attempt appends its own extension.
        /// </summary>
        public void SaveExcelDevXAutoSave(DevExpress.XtraGrid.Views.Grid.GridView grdCtrlRMSReport, string m_FilePath="", string sFileName = "")
        {
            try
            {
                grdCtrlRMSReport.BestFitColumns();
                

                
                // The existence check uses m_FilePath exactly as passed, without an extension.
                if (!File.Exists(m_FilePath))
                {
                    XlsxExportOptions options = new XlsxExportOptions();
                    options.ExportHyperlinks = false;
                    options.ShowGridLines = true;
                    options.ExportMode = XlsxExportMode.SingleFile;
                    grdCtrlRMSReport.BestFitColumns();
                    grdCtrlRMSReport.OptionsPrint.AutoWidth = true;
                    grdCtrlRMSReport.FormatConditions.Clear();
                    options.TextExportMode = TextExportMode.Value;

                    if (grdCtrlRMSReport == null)
                        mdlCommon.ErrorLog("      grdCtrlRMSReport is nothing");
                    else
                        mdlCommon.ErrorLog("      grdCtrlRMSReport is not nothing");
                    if (options == null)
                        mdlCommon.ErrorLog("      o is nothing");
                    else
                        mdlCommon.ErrorLog("      o is not nothing");
                    // options was just constructed, so this early return is not reached in
                    // practice.
                    if (options == null)
                        return;

                    try
                    {
                        // First attempt: .xlsx with the options above; each failure is logged and
                        // the next format is tried.
                        grdCtrlRMSReport.ExportToXlsx(m_FilePath + ".xlsx", options);
                        mdlCommon.ErrorLog("step8");
                    }
                    catch (Exception ex)
                    {
                        mdlCommon.ErrorLog(ex);
                        // Second attempt: legacy .xls with default options.
                        try
                        {
                            grdCtrlRMSReport.ExportToXls(m_FilePath + ".xls");
                            mdlCommon.ErrorLog("step9");
                        }
                        catch (Exception ex1)
                        {
                            mdlCommon.ErrorLog(ex1);
                            try
                            {
                                // Third attempt: comma-separated text export of the displayed text
                                // to .csv.
                                DevExpress.XtraPrinting.TextExportOptions TEO = new DevExpress.XtraPrinting.TextExportOptions();
                                TEO.Separator = ",";
                                TEO.TextExportMode = TextExportMode.Text;
                                grdCtrlRMSReport.ExportToText(m_FilePath + ".csv", TEO);
                                mdlCommon.ErrorLog("step10");
                            }
                            catch (Exception ex2)
                            {
                                mdlCommon.ErrorLog(ex2);
                                try
                                {
                                    // Last attempt assumes the source is a DataView; a DataTable
                                    // source makes this cast throw, and that is only logged.
                                    DataView dvBA = ((DataView)(grdCtrlRMSReport.DataSource));
                                    DataTable dtBeforeAutoSave = dvBA.ToTable();
                                    UTIL.clsSaveExcel oExcel = new UTIL.clsSaveExcel();
                                    bool Stat = UTIL.mdlCommon.GenCSVFile(dtBeforeAutoSave, m_FilePath, false, false);
                                    mdlCommon.ErrorLog("step11");
                                }
                                catch (Exception ex3)
                                {
                                    mdlCommon.ErrorLog(ex3);
                                }
                            }
                        }
                    }
                    // Reached after any outcome of the chain, since every inner failure is caught.
                    mdlCommon.ErrorLog("step12");
                }
            }
            catch (Exception ex)
            {
                mdlCommon.ErrorLog(ex);
            }
        }
        /// <summary>
        /// Writes the grid's DataTable as delimited text, one row per Add call, with the header
        /// prepended to the first row.
        /// </summary>
        public void SaveCSVDevXNew(DevExpress.XtraGrid.GridControl grdCtrlRMSReport, string sColSeparator=",", string sFlPath = "")
        {            
            try
            {
                SaveFileDialog dialog1 = new SaveFileDialog();
                String path = Application.StartupPath + "\\FileData";
                // All work, including the write, sits inside this branch, so a caller passing a
                // non-empty path gets no output.
                if (sFlPath == "")
                {
                    dialog1.InitialDirectory = path;
                    if (!Directory.Exists(path))
                        Directory.CreateDirectory(path);

                    dialog1.DefaultExt = ".csv";
                    dialog1.Title = "Save As CSV";
                    dialog1.Filter = "CSV files (*.csv)|*.csv";
                    if (dialog1.ShowDialog() == DialogResult.OK)
                        sFlPath = dialog1.FileName;
                    // From here the dialog's FileName is used rather than sFlPath; an existing
                    // file is never overwritten.
                    if(!File.Exists(dialog1.FileName))
                    {
                        // Only a source whose runtime type is named DataTable is written; any
                        // other source gives no output and no message.
                        if (grdCtrlRMSReport.DataSource != null && grdCtrlRMSReport.DataSource.GetType().Name == "DataTable")
                        {
                            DataTable dt1 = ((DataTable)(grdCtrlRMSReport.DataSource));
                            clsWriteLog oLog = new clsWriteLog(dialog1.FileName, "");
                            if (dt1 != null && dt1.Rows.Count > 0)
                            {
                                int ik = 0;
                                for (int i = 0; i <= dt1.Rows.Count - 1; i++)
                                {
                                    StringBuilder sb = new StringBuilder();
                                    int cc = dt1.Columns.Count;
                                    string spr = sColSeparator;
                                    int iLastCol = cc-1;
                                    // Column names go in front of row 0 only; with zero rows
                                    // nothing is written and no message appears.
                                    if (i == 0)
                                    {
                                        for (int ci = 0; ci <= iLastCol; ci++)
                                        {
                                            sb.Append(dt1.Columns[ci].ColumnName);
                                            if (ci != iLastCol)
                                                sb.Append(spr);
                                        }
                                        sb.AppendLine();
                                    }

                                    for (int j = 0; j <= iLastCol; j++)
                                    {
                                        sb.Append(dt1.Rows[i][j].ToString());
                                        if (j != iLastCol)
                                            sb.Append(spr);
                                    }

                                    oLog.Add(sb.ToString());
                                    ik++;
                                }
                                MessageBox.Show(" File Saved. Location:" + dialog1.FileName);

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
        /// Same as the CSV writer but the dialog offers .txt; sColSeparator sets the delimiter, so
        /// "\t" gives tab-separated output.
        /// </summary>
        public void SaveTXTDevXNew(DevExpress.XtraGrid.GridControl grdCtrlRMSReport, string sColSeparator = ",", string sFlPath = "")
        {
            try
            {
                SaveFileDialog dialog1 = new SaveFileDialog();
                String path = Application.StartupPath + "\\FileData";
                if (sFlPath == "")
                {
                    dialog1.InitialDirectory = path;
                    if (!Directory.Exists(path))
                        Directory.CreateDirectory(path);

                    dialog1.DefaultExt = ".txt";
                    dialog1.Title = "Save As Text";
                    dialog1.Filter = "Text files (*.txt)|*.txt";
                    // As in the CSV method, everything runs only on this empty-path branch and
                    // writes to the dialog's FileName.
                    if (dialog1.ShowDialog() == DialogResult.OK)
                        sFlPath = dialog1.FileName;
                    if (!File.Exists(dialog1.FileName))
                    {
                        if (grdCtrlRMSReport.DataSource != null && grdCtrlRMSReport.DataSource.GetType().Name == "DataTable")
                        {
                            DataTable dt1 = ((DataTable)(grdCtrlRMSReport.DataSource));
                            clsWriteLog oLog = new clsWriteLog(dialog1.FileName, "");
                            if (dt1 != null && dt1.Rows.Count > 0)
                            {
                                int ik = 0;
                                for (int i = 0; i <= dt1.Rows.Count - 1; i++)
                                {
                                    StringBuilder sb = new StringBuilder();
                                    int cc = dt1.Columns.Count;
                                    string spr = sColSeparator;
                                    int iLastCol = cc -1;
                                    if (i == 0)
                                    {
                                        for (int ci = 0; ci <= iLastCol; ci++)
                                        {
                                            sb.Append(dt1.Columns[ci].ColumnName);
                                            if (ci != iLastCol)
                                                sb.Append(spr);
                                        }
                                        sb.AppendLine();
                                    }

                                    for (int j = 0; j <= iLastCol; j++)
                                    {
                                        sb.Append(dt1.Rows[i][j].ToString());
                                        if (j != iLastCol)
                                            sb.Append(spr);
                                    }

                                    oLog.Add(sb.ToString());
                                    ik++;
                                }
                                MessageBox.Show(" File Saved. Location:" + dialog1.FileName);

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
    }
}
