/*
 * A WinForms dialog that edits the m_oReportSettings object of one clsReport. On Load it copies
 * each stored setting into the controls. The colour and font buttons open the standard dialogs and
 * keep the chosen value on a read-only text box: a colour goes in its BackColor and a font in its
 * Font. The Save button copies those controls back into the settings object, calls SaveSettings
 * and ends the dialog with OK. The two Start/Stop buttons write and save their timer settings at
 * once, without waiting for Save. The form must be built with the two-argument constructor,
 * because every handler reads m_oclsReport.
 */
using System;
using System.Drawing;
using System.Windows.Forms;
using System.Reflection;

namespace xHawkeyeClientUtil
{
    /// <summary>
    /// The tabs hold format options, auto refresh and auto save, fonts and colours, and profiles;
    /// which ones are shown depends on the constructor flag.
    /// </summary>
    public class frmReportSettings : System.Windows.Forms.Form
    {
        #region ---------- Constructors ----------

        /// <summary>
        /// This constructor leaves m_oclsReport null, so Load fails on its first read of the
        /// settings, and the catch there logs the error.
        /// </summary>
        public frmReportSettings()
        {
            InitializeComponent();
        }
        /// <summary>
        /// If bOnlyAutoRefresh is true, Load removes the format tab and hides the auto-save group.
        /// The report object is kept by reference, so every change goes into the caller's own
        /// settings.
        /// </summary>
        public frmReportSettings(clsReport oclsReport, bool bOnlyAutoRefresh)
        {
            try
            {
                InitializeComponent();
                m_oclsReport = oclsReport;
                this.m_bOnlyAutoRefresh = bOnlyAutoRefresh;
            }
            catch (Exception ex)
            {
                // Every catch in this class logs the exception together with the method it came
                // from and then carries on. Here that means a failure still returns a form,
                // possibly only partly set up.
                MethodBase oMethodBase = MethodInfo.GetCurrentMethod();
                UTIL.mdlLog.ErrorLog_Common(ex, oMethodBase);
            }
        }

        #endregion
        #region ---------- Internal variables ----------
        
        /// <summary>
        /// Both the source and the target of every setting on the form; Load reads it and the save
        /// handlers write it.
        /// </summary>
        public clsReport m_oclsReport;
        bool m_bOnlyAutoRefresh;
        /// <summary>
        /// Set to true by the colour and font handlers when a pick differs from the current value;
        /// it drives btnApply.Enabled and nothing in this class sets it back to false.
        /// </summary>
        private bool m_bDirty = false;

        internal System.Windows.Forms.Label lblTmIntAutoSave;
        internal System.Windows.Forms.GroupBox grpRefreshPosn;
        internal System.Windows.Forms.RadioButton radRefreshPosnAtLast;
        internal System.Windows.Forms.RadioButton radRefreshPosnAtTop;
        internal System.Windows.Forms.Button btnAutoSaveTimer;
        internal System.Windows.Forms.GroupBox GroupBox2;
        internal System.Windows.Forms.CheckBox chkDecimal;
        internal System.Windows.Forms.Label lblMinAutoSave;
        internal System.Windows.Forms.GroupBox gbAutoRefresh;
        internal System.Windows.Forms.Button btnAutoRefreshTimer;
        internal System.Windows.Forms.Label lblAutoRefreshInterval;
        internal System.Windows.Forms.Label xtbAutoRefreshTimeIntervalmin;
        internal System.Windows.Forms.Button btnClose;
        internal System.Windows.Forms.GroupBox gbDivideFactor;
        internal System.Windows.Forms.Label lblDivideBy;
        internal System.Windows.Forms.GroupBox gbNegDispFormat;
        internal System.Windows.Forms.ComboBox cmbNegFormat;
        internal System.Windows.Forms.Label lblNegFormat;
        internal System.Windows.Forms.GroupBox gbAutoSave;
        private System.Windows.Forms.NumericUpDown NumUPDN_AutoRefreshInterval;
        private System.Windows.Forms.NumericUpDown numUd_AmtDivideFactor;
        private System.Windows.Forms.NumericUpDown NumUPDN_AutoSaveInterval;
        internal System.Windows.Forms.TabControl tbC_Settings;
        internal System.Windows.Forms.TabPage tbp_ReportFormatSettings;
        private System.Windows.Forms.TabPage tbp_ReportOtherSettings;
        internal System.Windows.Forms.Button btnSave;
        internal System.Windows.Forms.GroupBox grpFileNameFormat;
        internal System.Windows.Forms.RadioButton radAutoSaveFileSaveOption_OverWrite;
        internal System.Windows.Forms.RadioButton radAutoSaveFileSaveOption_Incremental;
        private System.Windows.Forms.TabPage tbp_ReportFontSettings;
        internal System.Windows.Forms.Panel pnlHeader;
        internal System.Windows.Forms.Button btnHeaderFont;
        internal System.Windows.Forms.NumericUpDown nudHdrLineThickness;
        internal System.Windows.Forms.Button btnHdrLineColor;
        internal System.Windows.Forms.TextBox txtHdrLineColor;
        internal System.Windows.Forms.Label lblHdrLineThickness;
        internal System.Windows.Forms.Label lblHdrLineColor;
        internal System.Windows.Forms.Label lblHeaderProperties;
        internal System.Windows.Forms.Label lblBackColor;
        internal System.Windows.Forms.Label lblHeaderForeColor;
        internal System.Windows.Forms.TextBox txtHeaderFont;
        internal System.Windows.Forms.Label lblHeaderFont;
        internal System.Windows.Forms.TextBox txtHeaderBackColor;
        internal System.Windows.Forms.TextBox txtHeaderForeColor;
        internal System.Windows.Forms.Button btnHeaderForeColor;
        internal System.Windows.Forms.Button btnHeaderBackColor;
        internal System.Windows.Forms.Panel pnlGridLines;
        internal System.Windows.Forms.NumericUpDown nudLineThickness;
        internal System.Windows.Forms.CheckBox chkRowLines;
        internal System.Windows.Forms.Button btnLineColor;
        internal System.Windows.Forms.TextBox txtLineColor;
        internal System.Windows.Forms.Label lblLineThickness;
        internal System.Windows.Forms.Label lblLineColor;
        internal System.Windows.Forms.CheckBox chkColLines;
        internal System.Windows.Forms.Panel pnlUpDnColor;
        internal System.Windows.Forms.Button btnDnColor;
        internal System.Windows.Forms.TextBox txtDnColor;
        internal System.Windows.Forms.Button btnUpColor;
        internal System.Windows.Forms.TextBox txtUpColor;
        internal System.Windows.Forms.Label lblDnColor;
        internal System.Windows.Forms.Label lblUpColor;
        internal System.Windows.Forms.Panel pnlBody;
        internal System.Windows.Forms.Button btnBodyFont;
        internal System.Windows.Forms.TextBox txtBodyFont;
        internal System.Windows.Forms.Label lblBodyFont;
        internal System.Windows.Forms.Label lblBodyProperties;
        internal System.Windows.Forms.Button btnBodyForeColor;
        internal System.Windows.Forms.Label lblBodyBackColor_Alt;
        internal System.Windows.Forms.Label lblBodyBackColor;
        internal System.Windows.Forms.Button btnBodyBackColor_Alt;
        internal System.Windows.Forms.Button btnBodyBackColor;
        internal System.Windows.Forms.TextBox txtBodyForeColor;
        internal System.Windows.Forms.TextBox txtBodyBackColor_Alt;
        internal System.Windows.Forms.Label lblBodyForeColor;
        internal System.Windows.Forms.TextBox txtBodyBackColor;
        internal System.Windows.Forms.Button btnApply;
        internal System.Windows.Forms.Button btnCancel;
        internal System.Windows.Forms.Button btnOk;
        internal System.Windows.Forms.Panel pnlResizng;
        internal System.Windows.Forms.ComboBox cmbResizing;
        internal System.Windows.Forms.Label lblRowResizing;
        internal System.Windows.Forms.Button btnReset;
        internal System.Windows.Forms.CheckBox chkPreview;
        private System.Windows.Forms.TabPage tbp_ReportProfile;
        internal DevExpress.XtraEditors.ComboBoxEdit cmbProfile;
        internal System.Windows.Forms.Label lblProfile;
        internal System.Windows.Forms.Button btnUpdateProfile;
        internal System.Windows.Forms.Button btnLoadProfile;
        internal System.Windows.Forms.CheckBox checkBox1;
        private System.ComponentModel.IContainer components = null;

        #endregion

        /// <summary>
        /// The designer wires this to btnSave's Click. It copies every control back into the
        /// settings object and then persists them in one call. Controls on the format tab are still
        /// read when that tab was removed at load; they keep the values Load put in them.
        /// </summary>
        private void btnRefreshPosn_Click(object sender, System.EventArgs e)
        {
            try
            {
                m_oclsReport.m_oReportSettings.AmountdivideFactor = ClassLibrary.mdlCommon.Conv2Int(this.numUd_AmtDivideFactor.Value);

                int iNegativeDisplayFormat = 0;

                // The mapping matches the combo's items: "-" gives 1 and "()" gives 0. Any other
                // text, such as something typed into the editable combo, also gives 0. Load maps 0
                // to index 0, which is "()", and any other value to index 1, which is "-".
                if (this.cmbNegFormat.Text == "-") iNegativeDisplayFormat = 1;
                else if (this.cmbNegFormat.Text == "()") iNegativeDisplayFormat = 0;
                m_oclsReport.m_oReportSettings.NegativeDisplayFormat = iNegativeDisplayFormat;
                // Load reads RefreshPosition 0 as At Top and any other value as At Last, so this
                // stores whatever the converter makes of the At Last radio's checked state.
                this.m_oclsReport.m_oReportSettings.RefreshPosition = ClassLibrary.mdlCommon.Conv2Int16(this.radRefreshPosnAtLast.Checked);
                this.m_oclsReport.m_oReportSettings.ShowDecimal = this.chkDecimal.Checked;
                // Incremental is stored as 1 and Overwrite as 0. This is the same encoding the
                // auto-save handler and Load use.
                this.m_oclsReport.m_oReportSettings.AutoSaveFileSaveOption = this.radAutoSaveFileSaveOption_Incremental.Checked ? 1 : 0;
                this.m_oclsReport.m_oReportSettings.Header_BackColor = this.txtHeaderBackColor.BackColor;
                // The fore colours are also read from the swatch's BackColor, because the
                // read-only text box only shows the chosen colour as its background.
                this.m_oclsReport.m_oReportSettings.Header_ForeColor = this.txtHeaderForeColor.BackColor;
                // The font is taken from the display box's Font, which is where ApplyFontSettings
                // and Load keep it.
                this.m_oclsReport.m_oReportSettings.Header_Font = this.txtHeaderFont.Font;
                // This is the opaque colour Load made with WithoutOpacity. For example, a stored
                // border of ARGB(128,200,0,0) is written back as (255,200,0,0).
                this.m_oclsReport.m_oReportSettings.Header_Border_Color = this.txtHdrLineColor.BackColor;

                this.m_oclsReport.m_oReportSettings.Content_BackColor = this.txtBodyBackColor.BackColor;
                this.m_oclsReport.m_oReportSettings.Content_ForeColor = this.txtBodyForeColor.BackColor;
                this.m_oclsReport.m_oReportSettings.Content_Font = this.txtBodyFont.Font;
                this.m_oclsReport.m_oReportSettings.AlterNate_BackColor = this.txtBodyBackColor_Alt.BackColor;
                this.m_oclsReport.m_oReportSettings.Content_Border_Color = this.txtLineColor.BackColor;

                this.m_oclsReport.m_oReportSettings.UpColor_BackColor = this.txtUpColor.BackColor;
                this.m_oclsReport.m_oReportSettings.DnColor_BackColor = this.txtDnColor.BackColor;

                this.m_oclsReport.m_oReportSettings.ShowColLine = this.chkColLines.Checked;
                this.m_oclsReport.m_oReportSettings.ShowRowLine = this.chkRowLines.Checked;


                // All the copies above must finish before this call, because it persists whatever
                // the settings object holds at that moment.
                this.m_oclsReport.SaveSettings();
                // On a modal form, setting DialogResult closes the dialog. This line is reached
                // only if SaveSettings did not throw; otherwise the form stays open and the error
                // is logged.
                this.DialogResult = DialogResult.OK;
            }
            catch (Exception ex)
            {
                MethodBase oMethodBase = MethodInfo.GetCurrentMethod();
                UTIL.mdlLog.ErrorLog_Common(ex, oMethodBase);
            }
        }

        /// <summary>
        /// Turns auto refresh on or off and saves at once. The button's own caption is the state:
        /// "Start" means it is off now.
        /// </summary>
        private void btnAutoRefreshTimeInterval_StartTimer_Click(object sender, System.EventArgs e)
        {
            try
            {
                this.m_oclsReport.m_oReportSettings.AutoRefresh_Interval = ClassLibrary.mdlCommon.Conv2Int(this.NumUPDN_AutoRefreshInterval.Value);
                // The caption has to be read before the next line flips it. For example, with the
                // caption "Start" the flag becomes true and the caption then becomes "Stop"; a
                // second click stores false and shows "Start".
                this.m_oclsReport.m_oReportSettings.AutoRefresh_StartStop = btnAutoRefreshTimer.Text.ToUpper() == "START";
                this.btnAutoRefreshTimer.Text = btnAutoRefreshTimer.Text.ToUpper() == "START" ? "Stop" : "Start";
                this.m_oclsReport.SaveSettings();
            }
            catch (Exception ex)
            {
                MethodBase oMethodBase = MethodInfo.GetCurrentMethod();
                UTIL.mdlLog.ErrorLog_Common(ex, oMethodBase);
            }
        }

        /// <summary>
        /// The designer wires this to btnAutoSaveTimer. It works like the auto-refresh toggle but
        /// also stores the file save option.
        /// </summary>
        private void btnStrtAutoSv_Click(object sender, System.EventArgs e)
        {
            try
            {
                this.m_oclsReport.m_oReportSettings.AutoSave_Interval = ClassLibrary.mdlCommon.Conv2Int(this.NumUPDN_AutoSaveInterval.Value);
                this.m_oclsReport.m_oReportSettings.AutoSave_StartStop = btnAutoSaveTimer.Text.ToUpper() == "START";
                // Overwrite checked stores 0 and anything else stores 1. This gives the same
                // result as the Save handler's test of the Incremental radio, since the two radios
                // share one group.
                this.m_oclsReport.m_oReportSettings.AutoSaveFileSaveOption = radAutoSaveFileSaveOption_OverWrite.Checked ? 0 : 1;
                this.btnAutoSaveTimer.Text = btnAutoSaveTimer.Text.ToUpper() == "START" ? "Stop" : "Start";
                this.m_oclsReport.SaveSettings();
            }
            catch (Exception ex)
            {
                MethodBase oMethodBase = MethodInfo.GetCurrentMethod();
                UTIL.mdlLog.ErrorLog_Common(ex, oMethodBase);
            }
        }

        private void btnClose_Click(object sender, System.EventArgs e)
        {
            Close();
        }

        /// <summary>
        /// The designer wires this to the form's Load event. It fills every control from the
        /// settings object.
        /// </summary>
        private void frmReportSettings_Load(object sender, System.EventArgs e)
        {
            try
            {
                if (this.m_bOnlyAutoRefresh)
                {
                    // Removing the page takes it off screen only; its controls still exist and are
                    // still read on save.
                    this.tbC_Settings.TabPages.Remove(this.tbp_ReportFormatSettings);
                    this.gbAutoSave.Visible = false;
                }

                // The spinner only accepts 1 to 1,000,000. A stored value outside that range
                // throws, and the catch then skips every line after this one, so the rest of the
                // form keeps its designer defaults.
                this.numUd_AmtDivideFactor.Value = m_oclsReport.m_oReportSettings.AmountdivideFactor;
                if (m_oclsReport.m_oReportSettings.NegativeDisplayFormat == 0) this.cmbNegFormat.SelectedIndex = 0;
                else this.cmbNegFormat.SelectedIndex = 1;

                if (m_oclsReport.m_oReportSettings.RefreshPosition == 0) this.radRefreshPosnAtTop.Checked = true;
                else this.radRefreshPosnAtLast.Checked = true;

                if (m_oclsReport.m_oReportSettings.AutoSaveFileSaveOption == 0) this.radAutoSaveFileSaveOption_OverWrite.Checked = true;
                else this.radAutoSaveFileSaveOption_Incremental.Checked = true;

                this.chkDecimal.Checked = m_oclsReport.m_oReportSettings.ShowDecimal;

                // The interval spinner's minimum is 1, and setting a Value below it would throw. A
                // stored 0 is therefore raised to 1 in the settings object itself, not just in the
                // control.
                if (m_oclsReport.m_oReportSettings.AutoRefresh_Interval == 0) m_oclsReport.m_oReportSettings.AutoRefresh_Interval = 1;

                this.NumUPDN_AutoRefreshInterval.Value = m_oclsReport.m_oReportSettings.AutoRefresh_Interval;

                // Only the running state needs a change; otherwise the designer caption "Start"
                // stays, and the toggle handler reads that caption.
                if (m_oclsReport.m_oReportSettings.AutoRefresh_StartStop)
                {
                    this.btnAutoRefreshTimer.Text = "Stop";
                }

                // A stored 0 is skipped for the same minimum-of-1 reason, and the spinner keeps
                // its designer value of 1.
                if (m_oclsReport.m_oReportSettings.AutoSave_Interval != 0)
                    this.NumUPDN_AutoSaveInterval.Value = m_oclsReport.m_oReportSettings.AutoSave_Interval;

                if (m_oclsReport.m_oReportSettings.AutoSave_StartStop)
                {
                    this.btnAutoSaveTimer.Text = "Stop";
                }

                this.txtHeaderBackColor.BackColor = m_oclsReport.m_oReportSettings.Header_BackColor;
                this.txtHeaderForeColor.BackColor = m_oclsReport.m_oReportSettings.Header_ForeColor;
                this.txtHeaderFont.Font = m_oclsReport.m_oReportSettings.Header_Font;
                // The box shows the font's name drawn in that same font.
                this.txtHeaderFont.Text = this.txtHeaderFont.Font.Name;
                this.txtHdrLineColor.BackColor = WithoutOpacity(m_oclsReport.m_oReportSettings.Header_Border_Color);

                this.txtBodyBackColor.BackColor = m_oclsReport.m_oReportSettings.Content_BackColor;
                this.txtBodyForeColor.BackColor = m_oclsReport.m_oReportSettings.Content_ForeColor;
                this.txtBodyFont.Font = m_oclsReport.m_oReportSettings.Content_Font;
                this.txtBodyFont.Text = this.txtBodyFont.Font.Name;
                this.txtBodyBackColor_Alt.BackColor = m_oclsReport.m_oReportSettings.AlterNate_BackColor;
                this.txtLineColor.BackColor = WithoutOpacity(m_oclsReport.m_oReportSettings.Content_Border_Color);

                this.txtUpColor.BackColor = m_oclsReport.m_oReportSettings.UpColor_BackColor;
                this.txtDnColor.BackColor = m_oclsReport.m_oReportSettings.DnColor_BackColor;

                this.chkColLines.Checked = m_oclsReport.m_oReportSettings.ShowColLine;
                this.chkRowLines.Checked = m_oclsReport.m_oReportSettings.ShowRowLine;
            }
            catch (Exception ex)
            {
                MethodBase oMethodBase = MethodInfo.GetCurrentMethod();
                UTIL.mdlLog.ErrorLog_Common(ex, oMethodBase);
            }
        }

        #region ---------- Color settings ----------

        /// <summary>
        /// Rebuilds the colour with alpha 255 and keeps its red, green and blue. If an error
        /// occurs, the original colour is returned unchanged.
        /// </summary>
        public System.Drawing.Color WithoutOpacity(System.Drawing.Color oldColor)
        {
            try
            {
                return Color.FromArgb(255, oldColor.R, oldColor.G, oldColor.B);
            }
            catch (Exception ex)
            {
                MethodBase oMethodBase = MethodInfo.GetCurrentMethod();
                UTIL.mdlLog.ErrorLog_Common(ex, oMethodBase);
            }
            return oldColor;
        }

        private void btnHeaderBackColor_Click(object sender, System.EventArgs e)
        {
            this.ApplyColorSettings(sender, e);
        }

        /// <summary>
        /// Opens a colour dialog preset to the current colour. Cancel returns the colour unchanged,
        /// which is how callers tell that nothing was picked.
        /// </summary>
        public System.Drawing.Color GetColor(System.Drawing.Color oldColor)
        {
            try
            {
                ColorDialog colorDialog = new ColorDialog();

                colorDialog.Color = oldColor;

                if (colorDialog.ShowDialog() == DialogResult.OK)
                    return colorDialog.Color;
                else
                {
                    return oldColor;
                }
            }
            catch (Exception ex)
            {
                MethodBase oMethodBase = MethodInfo.GetCurrentMethod();
                UTIL.mdlLog.ErrorLog_Common(ex, oMethodBase);
            }
            return oldColor;
        }

        /// <summary>
        /// The dialog hides colour and effects, so only face, size and style can change. Cancel
        /// returns the old font; an exception returns null.
        /// </summary>
        public System.Drawing.Font GetFont(System.Drawing.Font oldFont)
        {
            try
            {
                System.Windows.Forms.FontDialog fontDialog = new FontDialog();

                fontDialog.ShowColor = false;
                fontDialog.ShowEffects = false;
                fontDialog.Font = oldFont;

                if (fontDialog.ShowDialog() == DialogResult.OK)
                    return fontDialog.Font;
                else
                {
                    return oldFont;
                }
            }
            catch (Exception ex)
            {
                MethodBase oMethodBase = MethodInfo.GetCurrentMethod();
                UTIL.mdlLog.ErrorLog_Common(ex, oMethodBase);
            }
            return null;
        }

        /// <summary>
        /// Shared handler for every colour button. The sender is compared to each button in turn,
        /// and the matching swatch is the one the dialog edits and updates.
        /// </summary>
        private void ApplyColorSettings(object sender, System.EventArgs e)
        {
            try
            {
                System.Drawing.Color oColor;

                #region Colors
                if (sender.Equals(btnHeaderBackColor))
                {
                    oColor = GetColor(txtHeaderBackColor.BackColor);

                    // The swatch is updated and the form marked dirty only when the picked colour
                    // differs. Cancelling the dialog returns the same colour, so it changes
                    // nothing.
                    if (this.txtHeaderBackColor.BackColor != oColor)
                    {
                        this.m_bDirty = true;
                        this.txtHeaderBackColor.BackColor = oColor;
                    }
                }
                else if (sender.Equals(btnHeaderForeColor))
                {
                    oColor = GetColor(txtHeaderForeColor.BackColor);

                    if (this.txtHeaderForeColor.BackColor != oColor)
                    {
                        this.m_bDirty = true;
                        this.txtHeaderForeColor.BackColor = oColor;
                    }
                }
                else if (sender.Equals(btnBodyBackColor))
                {
                    oColor = GetColor(txtBodyBackColor.BackColor);

                    if (this.txtBodyBackColor.BackColor != oColor)
                    {
                        this.m_bDirty = true;
                        this.txtBodyBackColor.BackColor = oColor;
                    }
                }
                else if (sender.Equals(btnBodyForeColor))
                {
                    oColor = GetColor(txtBodyForeColor.BackColor);

                    if (this.txtBodyForeColor.BackColor != oColor)
                    {
                        this.m_bDirty = true;
                        this.txtBodyForeColor.BackColor = oColor;
                    }
                }
                else if (sender.Equals(btnUpColor))
                {
                    oColor = GetColor(txtUpColor.BackColor);

                    if (this.txtUpColor.BackColor != oColor)
                    {
                        this.m_bDirty = true;
                        this.txtUpColor.BackColor = oColor;
                    }
                }
                else if (sender.Equals(btnDnColor))
                {
                    oColor = GetColor(txtDnColor.BackColor);

                    if (this.txtDnColor.BackColor != oColor)
                    {
                        this.m_bDirty = true;
                        this.txtDnColor.BackColor = oColor;
                    }
                }
                else if (sender.Equals(btnLineColor))
                {
                    oColor = GetColor(txtLineColor.BackColor);

                    if (this.txtLineColor.BackColor != oColor)
                    {
                        this.m_bDirty = true;
                        this.txtLineColor.BackColor = oColor;
                    }
                }
                else if (sender.Equals(btnHdrLineColor))
                {
                    oColor = GetColor(txtHdrLineColor.BackColor);

                    if (this.txtHdrLineColor.BackColor != oColor)
                    {
                        this.m_bDirty = true;
                        this.txtHdrLineColor.BackColor = oColor;
                    }
                }
                else if (sender.Equals(btnBodyBackColor_Alt))
                {
                    oColor = GetColor(txtBodyBackColor_Alt.BackColor);

                    if (this.txtBodyBackColor_Alt.BackColor != oColor)
                    {
                        this.m_bDirty = true;
                        this.txtBodyBackColor_Alt.BackColor = oColor;
                    }
                }
                #endregion

                // Apply is enabled once any pick has changed something. Because m_bDirty is never
                // cleared here, it stays enabled after that.
                this.btnApply.Enabled = this.m_bDirty;
            }
            catch (Exception ex)
            {
                MethodBase oMethodBase = MethodInfo.GetCurrentMethod();
                UTIL.mdlLog.ErrorLog_Common(ex, oMethodBase);
            }
        }

        private void btnHeaderForeColor_Click(object sender, System.EventArgs e)
        {
            ApplyColorSettings(sender, e);
        }
        private void btnHdrLineColor_Click(object sender, System.EventArgs e)
        {
            ApplyColorSettings(sender, e);
        }

        private void btnBodyBackColor_Click(object sender, System.EventArgs e)
        {
            ApplyColorSettings(sender, e);
        }

        private void btnBodyForeColor_Click(object sender, System.EventArgs e)
        {
            ApplyColorSettings(sender, e);
        }

        private void btnBodyBackColor_Alt_Click(object sender, System.EventArgs e)
        {
            ApplyColorSettings(sender, e);
        }
        private void btnUpColor_Click(object sender, System.EventArgs e)
        {
            ApplyColorSettings(sender, e);
        }

        private void btnDnColor_Click(object sender, System.EventArgs e)
        {
            ApplyColorSettings(sender, e);
        }

        private void btnLineColor_Click(object sender, System.EventArgs e)
        {
            ApplyColorSettings(sender, e);
        }
        /// <summary>
        /// The header font button sits among the colour handlers but goes through the font handler.
        /// </summary>
        private void btnHeaderFont_Click(object sender, System.EventArgs e)
        {
            ApplyFontSettings(sender, e);
        }

        #endregion ---------- Color settings --------------

        #region ------------ Font settings -------------

        /// <summary>
        /// Shared handler for both font buttons. The chosen font is kept on the display text box's
        /// Font, which is what Save reads for both.
        /// </summary>
        private void ApplyFontSettings(object sender, System.EventArgs e)
        {
            try
            {
                System.Drawing.Font oFont = new Font("Arial", 9);

                // The display text boxes are also accepted as senders, but the designer only wires
                // the two font buttons to this handler.
                if (sender.Equals(btnHeaderFont) || sender.Equals(txtHeaderFont))
                {
                    oFont = GetFont(txtHeaderFont.Font);

                    // If GetFont failed and returned null, this call throws, and the outer catch
                    // logs it.
                    if (!oFont.Equals(txtHeaderFont.Font))
                    {
                        this.m_bDirty = true;
                        this.txtHeaderFont.Font = oFont;
                    }
                    // The header name is refreshed even when nothing changed. In the body branch
                    // the name is updated only together with a changed font.
                    this.txtHeaderFont.Text = txtHeaderFont.Font.Name;
                }
                else if (sender.Equals(btnBodyFont) || sender.Equals(txtBodyFont))
                {
                    oFont = GetFont(txtBodyFont.Font);

                    if (!oFont.Equals(txtBodyFont.Font))
                    {
                        this.m_bDirty = true;
                        this.txtBodyFont.Font = oFont;
                        this.txtBodyFont.Text = txtBodyFont.Font.Name;
                    }
                }
                // Unlike the colour handler, this enables Apply whether or not the font changed.
                this.btnApply.Enabled = true;
            }
            catch (Exception ex)
            {
                MethodBase oMethodBase = MethodInfo.GetCurrentMethod();
                UTIL.mdlLog.ErrorLog_Common(ex, oMethodBase);
            }
        }

        private void btnBodyFont_Click(object sender, System.EventArgs e)
        {
            ApplyFontSettings(sender, e);
        }

        #endregion ------------ Font settings -------------
        #region save profile
        private void btnUpdateProfile_Click(object sender, System.EventArgs e)
        {
            try
            {
            }
            catch (Exception ex)
            {
                MethodBase oMethodBase = MethodInfo.GetCurrentMethod();
                UTIL.mdlLog.ErrorLog_Common(ex, oMethodBase);
            }
        }
        #endregion
    
        #region Dispose and Initialize Components
        /// <summary>
        /// Only the designer components container is disposed here; the controls themselves are
        /// released by the base Form.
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
        /// Builds the controls and wires their events. Save goes to btnRefreshPosn_Click, the two
        /// Start buttons go to their toggles, and each colour or font button goes to its click
        /// handler. It also sets limits that Load depends on: the minimum of 1 on all three
        /// spinners and the maximum of 1,000,000 on the divide factor. Other defaults set here are
        /// At Last and Overwrite as the checked radios and "Start" as both timer captions. Several
        /// panels, along with the Apply, Cancel, Ok, Reset and Preview controls, are created
        /// hidden.
        /// </summary>
        private void InitializeComponent()
        {
            this.lblTmIntAutoSave = new System.Windows.Forms.Label();
            this.grpRefreshPosn = new System.Windows.Forms.GroupBox();
            this.radRefreshPosnAtLast = new System.Windows.Forms.RadioButton();
            this.radRefreshPosnAtTop = new System.Windows.Forms.RadioButton();
            this.btnAutoSaveTimer = new System.Windows.Forms.Button();
            this.GroupBox2 = new System.Windows.Forms.GroupBox();
            this.chkDecimal = new System.Windows.Forms.CheckBox();
            this.lblMinAutoSave = new System.Windows.Forms.Label();
            this.gbAutoRefresh = new System.Windows.Forms.GroupBox();
            this.btnAutoRefreshTimer = new System.Windows.Forms.Button();
            this.lblAutoRefreshInterval = new System.Windows.Forms.Label();
            this.xtbAutoRefreshTimeIntervalmin = new System.Windows.Forms.Label();
            this.btnClose = new System.Windows.Forms.Button();
            this.gbDivideFactor = new System.Windows.Forms.GroupBox();
            this.lblDivideBy = new System.Windows.Forms.Label();
            this.gbNegDispFormat = new System.Windows.Forms.GroupBox();
            this.cmbNegFormat = new System.Windows.Forms.ComboBox();
            this.lblNegFormat = new System.Windows.Forms.Label();
            this.gbAutoSave = new System.Windows.Forms.GroupBox();
            this.tbC_Settings = new System.Windows.Forms.TabControl();
            this.tbp_ReportFormatSettings = new System.Windows.Forms.TabPage();
            this.tbp_ReportOtherSettings = new System.Windows.Forms.TabPage();
            this.btnSave = new System.Windows.Forms.Button();
            this.grpFileNameFormat = new System.Windows.Forms.GroupBox();
            this.radAutoSaveFileSaveOption_OverWrite = new System.Windows.Forms.RadioButton();
            this.radAutoSaveFileSaveOption_Incremental = new System.Windows.Forms.RadioButton();
            this.tbp_ReportFontSettings = new System.Windows.Forms.TabPage();
            this.pnlHeader = new System.Windows.Forms.Panel();
            this.btnHeaderFont = new System.Windows.Forms.Button();
            this.nudHdrLineThickness = new System.Windows.Forms.NumericUpDown();
            this.btnHdrLineColor = new System.Windows.Forms.Button();
            this.txtHdrLineColor = new System.Windows.Forms.TextBox();
            this.lblHdrLineThickness = new System.Windows.Forms.Label();
            this.lblHdrLineColor = new System.Windows.Forms.Label();
            this.lblHeaderProperties = new System.Windows.Forms.Label();
            this.lblBackColor = new System.Windows.Forms.Label();
            this.lblHeaderForeColor = new System.Windows.Forms.Label();
            this.txtHeaderFont = new System.Windows.Forms.TextBox();
            this.lblHeaderFont = new System.Windows.Forms.Label();
            this.txtHeaderBackColor = new System.Windows.Forms.TextBox();
            this.txtHeaderForeColor = new System.Windows.Forms.TextBox();
            this.btnHeaderForeColor = new System.Windows.Forms.Button();
            this.btnHeaderBackColor = new System.Windows.Forms.Button();
            this.pnlGridLines = new System.Windows.Forms.Panel();
            this.nudLineThickness = new System.Windows.Forms.NumericUpDown();
            this.chkRowLines = new System.Windows.Forms.CheckBox();
            this.btnLineColor = new System.Windows.Forms.Button();
            this.txtLineColor = new System.Windows.Forms.TextBox();
            this.lblLineThickness = new System.Windows.Forms.Label();
            this.lblLineColor = new System.Windows.Forms.Label();
            this.chkColLines = new System.Windows.Forms.CheckBox();
            this.pnlUpDnColor = new System.Windows.Forms.Panel();
            this.btnDnColor = new System.Windows.Forms.Button();
            this.txtDnColor = new System.Windows.Forms.TextBox();
            this.btnUpColor = new System.Windows.Forms.Button();
            this.txtUpColor = new System.Windows.Forms.TextBox();
            this.lblDnColor = new System.Windows.Forms.Label();
            this.lblUpColor = new System.Windows.Forms.Label();
            this.pnlBody = new System.Windows.Forms.Panel();
            this.btnBodyFont = new System.Windows.Forms.Button();
            this.txtBodyFont = new System.Windows.Forms.TextBox();
            this.lblBodyFont = new System.Windows.Forms.Label();
            this.lblBodyProperties = new System.Windows.Forms.Label();
            this.btnBodyForeColor = new System.Windows.Forms.Button();
            this.lblBodyBackColor_Alt = new System.Windows.Forms.Label();
            this.lblBodyBackColor = new System.Windows.Forms.Label();
            this.btnBodyBackColor_Alt = new System.Windows.Forms.Button();
            this.btnBodyBackColor = new System.Windows.Forms.Button();
            this.txtBodyForeColor = new System.Windows.Forms.TextBox();
            this.txtBodyBackColor_Alt = new System.Windows.Forms.TextBox();
            this.lblBodyForeColor = new System.Windows.Forms.Label();
            this.txtBodyBackColor = new System.Windows.Forms.TextBox();
            this.btnApply = new System.Windows.Forms.Button();
            this.btnCancel = new System.Windows.Forms.Button();
            this.btnOk = new System.Windows.Forms.Button();
            this.pnlResizng = new System.Windows.Forms.Panel();
            this.cmbResizing = new System.Windows.Forms.ComboBox();
            this.lblRowResizing = new System.Windows.Forms.Label();
            this.btnReset = new System.Windows.Forms.Button();
            this.chkPreview = new System.Windows.Forms.CheckBox();
            this.tbp_ReportProfile = new System.Windows.Forms.TabPage();
            this.btnLoadProfile = new System.Windows.Forms.Button();
            this.btnUpdateProfile = new System.Windows.Forms.Button();
            this.cmbProfile = new DevExpress.XtraEditors.ComboBoxEdit();
            this.lblProfile = new System.Windows.Forms.Label();
            this.NumUPDN_AutoSaveInterval = new System.Windows.Forms.NumericUpDown();
            this.numUd_AmtDivideFactor = new System.Windows.Forms.NumericUpDown();
            this.NumUPDN_AutoRefreshInterval = new System.Windows.Forms.NumericUpDown();
            this.checkBox1 = new System.Windows.Forms.CheckBox();
            this.grpRefreshPosn.SuspendLayout();
            this.GroupBox2.SuspendLayout();
            this.gbAutoRefresh.SuspendLayout();
            ((System.ComponentModel.ISupportInitialize)(this.NumUPDN_AutoRefreshInterval)).BeginInit();
            this.gbDivideFactor.SuspendLayout();
            ((System.ComponentModel.ISupportInitialize)(this.numUd_AmtDivideFactor)).BeginInit();
            this.gbNegDispFormat.SuspendLayout();
            this.gbAutoSave.SuspendLayout();
            this.grpFileNameFormat.SuspendLayout();
            ((System.ComponentModel.ISupportInitialize)(this.NumUPDN_AutoSaveInterval)).BeginInit();
            this.tbC_Settings.SuspendLayout();
            this.tbp_ReportFormatSettings.SuspendLayout();
            this.tbp_ReportOtherSettings.SuspendLayout();
            this.tbp_ReportFontSettings.SuspendLayout();
            this.pnlHeader.SuspendLayout();
            ((System.ComponentModel.ISupportInitialize)(this.nudHdrLineThickness)).BeginInit();
            this.pnlGridLines.SuspendLayout();
            ((System.ComponentModel.ISupportInitialize)(this.nudLineThickness)).BeginInit();
            this.pnlUpDnColor.SuspendLayout();
            this.pnlBody.SuspendLayout();
            this.pnlResizng.SuspendLayout();
            this.tbp_ReportProfile.SuspendLayout();
            ((System.ComponentModel.ISupportInitialize)(this.cmbProfile.Properties)).BeginInit();
            this.SuspendLayout();
            // 
            // lblTmIntAutoSave
            // 
            this.lblTmIntAutoSave.AutoSize = true;
            this.lblTmIntAutoSave.Font = new System.Drawing.Font("Tahoma", 8.25F, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, ((byte)(0)));
            this.lblTmIntAutoSave.Location = new System.Drawing.Point(16, 26);
            this.lblTmIntAutoSave.Margin = new System.Windows.Forms.Padding(4, 0, 4, 0);
            this.lblTmIntAutoSave.Name = "lblTmIntAutoSave";
            this.lblTmIntAutoSave.Size = new System.Drawing.Size(72, 17);
            this.lblTmIntAutoSave.TabIndex = 0;
            this.lblTmIntAutoSave.Text = "Interval :";
            // 
            // grpRefreshPosn
            // 
            this.grpRefreshPosn.Controls.Add(this.radRefreshPosnAtLast);
            this.grpRefreshPosn.Controls.Add(this.radRefreshPosnAtTop);
            this.grpRefreshPosn.ForeColor = System.Drawing.Color.Cyan;
            this.grpRefreshPosn.Location = new System.Drawing.Point(8, 139);
            this.grpRefreshPosn.Margin = new System.Windows.Forms.Padding(4);
            this.grpRefreshPosn.Name = "grpRefreshPosn";
            this.grpRefreshPosn.Padding = new System.Windows.Forms.Padding(4);
            this.grpRefreshPosn.Size = new System.Drawing.Size(349, 63);
            this.grpRefreshPosn.TabIndex = 18;
            this.grpRefreshPosn.TabStop = false;
            this.grpRefreshPosn.Text = "Refresh Position";
            // 
            // radRefreshPosnAtLast
            // 
            this.radRefreshPosnAtLast.AutoSize = true;
            this.radRefreshPosnAtLast.Checked = true;
            this.radRefreshPosnAtLast.Font = new System.Drawing.Font("Tahoma", 8.25F, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, ((byte)(0)));
            this.radRefreshPosnAtLast.Location = new System.Drawing.Point(104, 25);
            this.radRefreshPosnAtLast.Margin = new System.Windows.Forms.Padding(4);
            this.radRefreshPosnAtLast.Name = "radRefreshPosnAtLast";
            this.radRefreshPosnAtLast.Size = new System.Drawing.Size(137, 21);
            this.radRefreshPosnAtLast.TabIndex = 4;
            this.radRefreshPosnAtLast.TabStop = true;
            this.radRefreshPosnAtLast.Text = "At Last Position";
            this.radRefreshPosnAtLast.UseVisualStyleBackColor = true;
            // 
            // radRefreshPosnAtTop
            // 
            this.radRefreshPosnAtTop.AutoSize = true;
            this.radRefreshPosnAtTop.Font = new System.Drawing.Font("Tahoma", 8.25F, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, ((byte)(0)));
            this.radRefreshPosnAtTop.Location = new System.Drawing.Point(12, 25);
            this.radRefreshPosnAtTop.Margin = new System.Windows.Forms.Padding(4);
            this.radRefreshPosnAtTop.Name = "radRefreshPosnAtTop";
            this.radRefreshPosnAtTop.Size = new System.Drawing.Size(76, 21);
            this.radRefreshPosnAtTop.TabIndex = 3;
            this.radRefreshPosnAtTop.Text = "At Top";
            this.radRefreshPosnAtTop.UseVisualStyleBackColor = true;
            // 
            // btnAutoSaveTimer
            // 
            this.btnAutoSaveTimer.BackColor = System.Drawing.Color.FromArgb(((int)(((byte)(120)))), ((int)(((byte)(180)))), ((int)(((byte)(255)))));
            this.btnAutoSaveTimer.ForeColor = System.Drawing.Color.White;
            this.btnAutoSaveTimer.Location = new System.Drawing.Point(255, 20);
            this.btnAutoSaveTimer.Margin = new System.Windows.Forms.Padding(4);
            this.btnAutoSaveTimer.Name = "btnAutoSaveTimer";
            this.btnAutoSaveTimer.Size = new System.Drawing.Size(81, 28);
            this.btnAutoSaveTimer.TabIndex = 3;
            this.btnAutoSaveTimer.Text = "Start";
            this.btnAutoSaveTimer.UseVisualStyleBackColor = false;
            this.btnAutoSaveTimer.Click += new System.EventHandler(this.btnStrtAutoSv_Click);
            // 
            // GroupBox2
            // 
            this.GroupBox2.Controls.Add(this.chkDecimal);
            this.GroupBox2.ForeColor = System.Drawing.Color.Cyan;
            this.GroupBox2.Location = new System.Drawing.Point(8, 208);
            this.GroupBox2.Margin = new System.Windows.Forms.Padding(4);
            this.GroupBox2.Name = "GroupBox2";
            this.GroupBox2.Padding = new System.Windows.Forms.Padding(4);
            this.GroupBox2.Size = new System.Drawing.Size(189, 62);
            this.GroupBox2.TabIndex = 21;
            this.GroupBox2.TabStop = false;
            this.GroupBox2.Text = "WithOut Decimal Display ";
            // 
            // chkDecimal
            // 
            this.chkDecimal.AutoSize = true;
            this.chkDecimal.CheckAlign = System.Drawing.ContentAlignment.MiddleRight;
            this.chkDecimal.Font = new System.Drawing.Font("Tahoma", 8.25F, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, ((byte)(0)));
            this.chkDecimal.Location = new System.Drawing.Point(12, 25);
            this.chkDecimal.Margin = new System.Windows.Forms.Padding(4);
            this.chkDecimal.Name = "chkDecimal";
            this.chkDecimal.Size = new System.Drawing.Size(142, 21);
            this.chkDecimal.TabIndex = 12;
            this.chkDecimal.Text = "Remove Decimal";
            this.chkDecimal.UseVisualStyleBackColor = true;
            // 
            // lblMinAutoSave
            // 
            this.lblMinAutoSave.AutoSize = true;
            this.lblMinAutoSave.Font = new System.Drawing.Font("Tahoma", 8.25F, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, ((byte)(0)));
            this.lblMinAutoSave.Location = new System.Drawing.Point(172, 26);
            this.lblMinAutoSave.Margin = new System.Windows.Forms.Padding(4, 0, 4, 0);
            this.lblMinAutoSave.Name = "lblMinAutoSave";
            this.lblMinAutoSave.Size = new System.Drawing.Size(67, 17);
            this.lblMinAutoSave.TabIndex = 2;
            this.lblMinAutoSave.Text = "minutes.";
            // 
            // gbAutoRefresh
            // 
            this.gbAutoRefresh.Controls.Add(this.NumUPDN_AutoRefreshInterval);
            this.gbAutoRefresh.Controls.Add(this.btnAutoRefreshTimer);
            this.gbAutoRefresh.Controls.Add(this.lblAutoRefreshInterval);
            this.gbAutoRefresh.Controls.Add(this.xtbAutoRefreshTimeIntervalmin);
            this.gbAutoRefresh.ForeColor = System.Drawing.Color.Cyan;
            this.gbAutoRefresh.Location = new System.Drawing.Point(8, 4);
            this.gbAutoRefresh.Margin = new System.Windows.Forms.Padding(4);
            this.gbAutoRefresh.Name = "gbAutoRefresh";
            this.gbAutoRefresh.Padding = new System.Windows.Forms.Padding(4);
            this.gbAutoRefresh.Size = new System.Drawing.Size(349, 63);
            this.gbAutoRefresh.TabIndex = 14;
            this.gbAutoRefresh.TabStop = false;
            this.gbAutoRefresh.Text = "Auto Refresh";
            // 
            // btnAutoRefreshTimer
            // 
            this.btnAutoRefreshTimer.BackColor = System.Drawing.Color.FromArgb(((int)(((byte)(120)))), ((int)(((byte)(180)))), ((int)(((byte)(255)))));
            this.btnAutoRefreshTimer.ForeColor = System.Drawing.Color.White;
            this.btnAutoRefreshTimer.Location = new System.Drawing.Point(255, 22);
            this.btnAutoRefreshTimer.Margin = new System.Windows.Forms.Padding(4);
            this.btnAutoRefreshTimer.Name = "btnAutoRefreshTimer";
            this.btnAutoRefreshTimer.Size = new System.Drawing.Size(81, 28);
            this.btnAutoRefreshTimer.TabIndex = 3;
            this.btnAutoRefreshTimer.Text = "Start";
            this.btnAutoRefreshTimer.UseVisualStyleBackColor = false;
            this.btnAutoRefreshTimer.Click += new System.EventHandler(this.btnAutoRefreshTimeInterval_StartTimer_Click);
            // 
            // lblAutoRefreshInterval
            // 
            this.lblAutoRefreshInterval.AutoSize = true;
            this.lblAutoRefreshInterval.Font = new System.Drawing.Font("Tahoma", 8.25F, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, ((byte)(0)));
            this.lblAutoRefreshInterval.Location = new System.Drawing.Point(11, 26);
            this.lblAutoRefreshInterval.Margin = new System.Windows.Forms.Padding(4, 0, 4, 0);
            this.lblAutoRefreshInterval.Name = "lblAutoRefreshInterval";
            this.lblAutoRefreshInterval.Size = new System.Drawing.Size(72, 17);
            this.lblAutoRefreshInterval.TabIndex = 0;
            this.lblAutoRefreshInterval.Text = "Interval :";
            // 
            // xtbAutoRefreshTimeIntervalmin
            // 
            this.xtbAutoRefreshTimeIntervalmin.AutoSize = true;
            this.xtbAutoRefreshTimeIntervalmin.Font = new System.Drawing.Font("Tahoma", 8.25F, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, ((byte)(0)));
            this.xtbAutoRefreshTimeIntervalmin.Location = new System.Drawing.Point(172, 26);
            this.xtbAutoRefreshTimeIntervalmin.Margin = new System.Windows.Forms.Padding(4, 0, 4, 0);
            this.xtbAutoRefreshTimeIntervalmin.Name = "xtbAutoRefreshTimeIntervalmin";
            this.xtbAutoRefreshTimeIntervalmin.Size = new System.Drawing.Size(67, 17);
            this.xtbAutoRefreshTimeIntervalmin.TabIndex = 2;
            this.xtbAutoRefreshTimeIntervalmin.Text = "minutes.";
            // 
            // btnClose
            // 
            this.btnClose.BackColor = System.Drawing.Color.FromArgb(((int)(((byte)(120)))), ((int)(((byte)(180)))), ((int)(((byte)(255)))));
            this.btnClose.ForeColor = System.Drawing.Color.Blue;
            this.btnClose.Location = new System.Drawing.Point(363, 582);
            this.btnClose.Margin = new System.Windows.Forms.Padding(4);
            this.btnClose.Name = "btnClose";
            this.btnClose.Size = new System.Drawing.Size(77, 28);
            this.btnClose.TabIndex = 13;
            this.btnClose.Text = "Close";
            this.btnClose.UseVisualStyleBackColor = false;
            this.btnClose.Click += new System.EventHandler(this.btnClose_Click);
            // 
            // gbDivideFactor
            // 
            this.gbDivideFactor.Controls.Add(this.numUd_AmtDivideFactor);
            this.gbDivideFactor.Controls.Add(this.lblDivideBy);
            this.gbDivideFactor.ForeColor = System.Drawing.Color.Cyan;
            this.gbDivideFactor.Location = new System.Drawing.Point(8, 7);
            this.gbDivideFactor.Margin = new System.Windows.Forms.Padding(4);
            this.gbDivideFactor.Name = "gbDivideFactor";
            this.gbDivideFactor.Padding = new System.Windows.Forms.Padding(4);
            this.gbDivideFactor.Size = new System.Drawing.Size(349, 59);
            this.gbDivideFactor.TabIndex = 16;
            this.gbDivideFactor.TabStop = false;
            this.gbDivideFactor.Text = "Amount Divide Factor";
            // 
            // lblDivideBy
            // 
            this.lblDivideBy.AutoSize = true;
            this.lblDivideBy.Font = new System.Drawing.Font("Tahoma", 8.25F, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, ((byte)(0)));
            this.lblDivideBy.Location = new System.Drawing.Point(8, 26);
            this.lblDivideBy.Margin = new System.Windows.Forms.Padding(4, 0, 4, 0);
            this.lblDivideBy.Name = "lblDivideBy";
            this.lblDivideBy.Size = new System.Drawing.Size(79, 17);
            this.lblDivideBy.TabIndex = 0;
            this.lblDivideBy.Text = "Divide by :";
            // 
            // gbNegDispFormat
            // 
            this.gbNegDispFormat.Controls.Add(this.cmbNegFormat);
            this.gbNegDispFormat.Controls.Add(this.lblNegFormat);
            this.gbNegDispFormat.ForeColor = System.Drawing.Color.Cyan;
            this.gbNegDispFormat.Location = new System.Drawing.Point(8, 74);
            this.gbNegDispFormat.Margin = new System.Windows.Forms.Padding(4);
            this.gbNegDispFormat.Name = "gbNegDispFormat";
            this.gbNegDispFormat.Padding = new System.Windows.Forms.Padding(4);
            this.gbNegDispFormat.Size = new System.Drawing.Size(349, 59);
            this.gbNegDispFormat.TabIndex = 17;
            this.gbNegDispFormat.TabStop = false;
            this.gbNegDispFormat.Text = "Negative Display Format";
            // 
            // cmbNegFormat
            // 
            this.cmbNegFormat.FormattingEnabled = true;
            this.cmbNegFormat.Items.AddRange(new object[] {
            "()",
            "-"});
            this.cmbNegFormat.Location = new System.Drawing.Point(159, 22);
            this.cmbNegFormat.Margin = new System.Windows.Forms.Padding(4);
            this.cmbNegFormat.Name = "cmbNegFormat";
            this.cmbNegFormat.Size = new System.Drawing.Size(76, 24);
            this.cmbNegFormat.TabIndex = 4;
            // 
            // lblNegFormat
            // 
            this.lblNegFormat.AutoSize = true;
            this.lblNegFormat.Font = new System.Drawing.Font("Tahoma", 8.25F, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, ((byte)(0)));
            this.lblNegFormat.Location = new System.Drawing.Point(8, 26);
            this.lblNegFormat.Margin = new System.Windows.Forms.Padding(4, 0, 4, 0);
            this.lblNegFormat.Name = "lblNegFormat";
            this.lblNegFormat.Size = new System.Drawing.Size(132, 17);
            this.lblNegFormat.TabIndex = 0;
            this.lblNegFormat.Text = "Negative Format :";
            // 
            // gbAutoSave
            // 
            this.gbAutoSave.Controls.Add(this.grpFileNameFormat);
            this.gbAutoSave.Controls.Add(this.NumUPDN_AutoSaveInterval);
            this.gbAutoSave.Controls.Add(this.btnAutoSaveTimer);
            this.gbAutoSave.Controls.Add(this.lblTmIntAutoSave);
            this.gbAutoSave.Controls.Add(this.lblMinAutoSave);
            this.gbAutoSave.ForeColor = System.Drawing.Color.Cyan;
            this.gbAutoSave.Location = new System.Drawing.Point(8, 74);
            this.gbAutoSave.Margin = new System.Windows.Forms.Padding(4);
            this.gbAutoSave.Name = "gbAutoSave";
            this.gbAutoSave.Padding = new System.Windows.Forms.Padding(4);
            this.gbAutoSave.Size = new System.Drawing.Size(349, 129);
            this.gbAutoSave.TabIndex = 15;
            this.gbAutoSave.TabStop = false;
            this.gbAutoSave.Text = "Auto Save";
            // 
            // tbC_Settings
            // 
            this.tbC_Settings.Controls.Add(this.tbp_ReportFormatSettings);
            this.tbC_Settings.Controls.Add(this.tbp_ReportOtherSettings);
            this.tbC_Settings.Controls.Add(this.tbp_ReportFontSettings);
            this.tbC_Settings.Controls.Add(this.tbp_ReportProfile);
            this.tbC_Settings.Location = new System.Drawing.Point(16, 15);
            this.tbC_Settings.Margin = new System.Windows.Forms.Padding(4);
            this.tbC_Settings.Name = "tbC_Settings";
            this.tbC_Settings.SelectedIndex = 0;
            this.tbC_Settings.Size = new System.Drawing.Size(424, 559);
            this.tbC_Settings.TabIndex = 22;
            // 
            // tbp_ReportFormatSettings
            // 
            this.tbp_ReportFormatSettings.BackColor = System.Drawing.Color.Black;
            this.tbp_ReportFormatSettings.Controls.Add(this.gbDivideFactor);
            this.tbp_ReportFormatSettings.Controls.Add(this.grpRefreshPosn);
            this.tbp_ReportFormatSettings.Controls.Add(this.gbNegDispFormat);
            this.tbp_ReportFormatSettings.Controls.Add(this.GroupBox2);
            this.tbp_ReportFormatSettings.Location = new System.Drawing.Point(4, 25);
            this.tbp_ReportFormatSettings.Margin = new System.Windows.Forms.Padding(4);
            this.tbp_ReportFormatSettings.Name = "tbp_ReportFormatSettings";
            this.tbp_ReportFormatSettings.Padding = new System.Windows.Forms.Padding(4);
            this.tbp_ReportFormatSettings.Size = new System.Drawing.Size(416, 530);
            this.tbp_ReportFormatSettings.TabIndex = 3;
            this.tbp_ReportFormatSettings.Text = "Report Format Settings";
            // 
            // tbp_ReportOtherSettings
            // 
            this.tbp_ReportOtherSettings.BackColor = System.Drawing.Color.Black;
            this.tbp_ReportOtherSettings.Controls.Add(this.gbAutoRefresh);
            this.tbp_ReportOtherSettings.Controls.Add(this.gbAutoSave);
            this.tbp_ReportOtherSettings.Location = new System.Drawing.Point(4, 25);
            this.tbp_ReportOtherSettings.Margin = new System.Windows.Forms.Padding(4);
            this.tbp_ReportOtherSettings.Name = "tbp_ReportOtherSettings";
            this.tbp_ReportOtherSettings.Padding = new System.Windows.Forms.Padding(4);
            this.tbp_ReportOtherSettings.Size = new System.Drawing.Size(416, 530);
            this.tbp_ReportOtherSettings.TabIndex = 4;
            this.tbp_ReportOtherSettings.Text = "Other";
            // 
            // btnSave
            // 
            this.btnSave.BackColor = System.Drawing.Color.FromArgb(((int)(((byte)(120)))), ((int)(((byte)(180)))), ((int)(((byte)(255)))));
            this.btnSave.ForeColor = System.Drawing.Color.White;
            this.btnSave.Location = new System.Drawing.Point(272, 582);
            this.btnSave.Margin = new System.Windows.Forms.Padding(4);
            this.btnSave.Name = "btnSave";
            this.btnSave.Size = new System.Drawing.Size(83, 28);
            this.btnSave.TabIndex = 5;
            this.btnSave.Text = "Save";
            this.btnSave.UseVisualStyleBackColor = false;
            this.btnSave.Click += new System.EventHandler(this.btnRefreshPosn_Click);
            // 
            // grpFileNameFormat
            // 
            this.grpFileNameFormat.Controls.Add(this.radAutoSaveFileSaveOption_OverWrite);
            this.grpFileNameFormat.Controls.Add(this.radAutoSaveFileSaveOption_Incremental);
            this.grpFileNameFormat.ForeColor = System.Drawing.Color.Cyan;
            this.grpFileNameFormat.Location = new System.Drawing.Point(19, 58);
            this.grpFileNameFormat.Margin = new System.Windows.Forms.Padding(4);
            this.grpFileNameFormat.Name = "grpFileNameFormat";
            this.grpFileNameFormat.Padding = new System.Windows.Forms.Padding(4);
            this.grpFileNameFormat.Size = new System.Drawing.Size(301, 63);
            this.grpFileNameFormat.TabIndex = 46;
            this.grpFileNameFormat.TabStop = false;
            this.grpFileNameFormat.Text = "File Save Option";
            // 
            // radAutoSaveFileSaveOption_OverWrite
            // 
            this.radAutoSaveFileSaveOption_OverWrite.AutoSize = true;
            this.radAutoSaveFileSaveOption_OverWrite.Checked = true;
            this.radAutoSaveFileSaveOption_OverWrite.Font = new System.Drawing.Font("Tahoma", 8.25F, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, ((byte)(0)));
            this.radAutoSaveFileSaveOption_OverWrite.Location = new System.Drawing.Point(18, 23);
            this.radAutoSaveFileSaveOption_OverWrite.Margin = new System.Windows.Forms.Padding(4);
            this.radAutoSaveFileSaveOption_OverWrite.Name = "radAutoSaveFileSaveOption_OverWrite";
            this.radAutoSaveFileSaveOption_OverWrite.Size = new System.Drawing.Size(97, 21);
            this.radAutoSaveFileSaveOption_OverWrite.TabIndex = 4;
            this.radAutoSaveFileSaveOption_OverWrite.TabStop = true;
            this.radAutoSaveFileSaveOption_OverWrite.Text = "Overwrite";
            this.radAutoSaveFileSaveOption_OverWrite.UseVisualStyleBackColor = true;
            // 
            // radAutoSaveFileSaveOption_Incremental
            // 
            this.radAutoSaveFileSaveOption_Incremental.AutoSize = true;
            this.radAutoSaveFileSaveOption_Incremental.Font = new System.Drawing.Font("Tahoma", 8.25F, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, ((byte)(0)));
            this.radAutoSaveFileSaveOption_Incremental.Location = new System.Drawing.Point(180, 23);
            this.radAutoSaveFileSaveOption_Incremental.Margin = new System.Windows.Forms.Padding(4);
            this.radAutoSaveFileSaveOption_Incremental.Name = "radAutoSaveFileSaveOption_Incremental";
            this.radAutoSaveFileSaveOption_Incremental.Size = new System.Drawing.Size(113, 21);
            this.radAutoSaveFileSaveOption_Incremental.TabIndex = 3;
            this.radAutoSaveFileSaveOption_Incremental.Text = "Incremental";
            this.radAutoSaveFileSaveOption_Incremental.UseVisualStyleBackColor = true;
            // 
            // tbp_ReportFontSettings
            // 
            this.tbp_ReportFontSettings.Controls.Add(this.pnlHeader);
            this.tbp_ReportFontSettings.Controls.Add(this.pnlGridLines);
            this.tbp_ReportFontSettings.Controls.Add(this.pnlUpDnColor);
            this.tbp_ReportFontSettings.Controls.Add(this.pnlBody);
            this.tbp_ReportFontSettings.Controls.Add(this.btnApply);
            this.tbp_ReportFontSettings.Controls.Add(this.btnCancel);
            this.tbp_ReportFontSettings.Controls.Add(this.btnOk);
            this.tbp_ReportFontSettings.Controls.Add(this.pnlResizng);
            this.tbp_ReportFontSettings.Controls.Add(this.btnReset);
            this.tbp_ReportFontSettings.Controls.Add(this.chkPreview);
            this.tbp_ReportFontSettings.Location = new System.Drawing.Point(4, 25);
            this.tbp_ReportFontSettings.Name = "tbp_ReportFontSettings";
            this.tbp_ReportFontSettings.Padding = new System.Windows.Forms.Padding(3);
            this.tbp_ReportFontSettings.Size = new System.Drawing.Size(416, 530);
            this.tbp_ReportFontSettings.TabIndex = 5;
            this.tbp_ReportFontSettings.Text = "Font and Color";
            this.tbp_ReportFontSettings.UseVisualStyleBackColor = true;
            // 
            // pnlHeader
            // 
            this.pnlHeader.Controls.Add(this.btnHeaderFont);
            this.pnlHeader.Controls.Add(this.nudHdrLineThickness);
            this.pnlHeader.Controls.Add(this.btnHdrLineColor);
            this.pnlHeader.Controls.Add(this.txtHdrLineColor);
            this.pnlHeader.Controls.Add(this.lblHdrLineThickness);
            this.pnlHeader.Controls.Add(this.lblHdrLineColor);
            this.pnlHeader.Controls.Add(this.lblHeaderProperties);
            this.pnlHeader.Controls.Add(this.lblBackColor);
            this.pnlHeader.Controls.Add(this.lblHeaderForeColor);
            this.pnlHeader.Controls.Add(this.txtHeaderFont);
            this.pnlHeader.Controls.Add(this.lblHeaderFont);
            this.pnlHeader.Controls.Add(this.txtHeaderBackColor);
            this.pnlHeader.Controls.Add(this.txtHeaderForeColor);
            this.pnlHeader.Controls.Add(this.btnHeaderForeColor);
            this.pnlHeader.Controls.Add(this.btnHeaderBackColor);
            this.pnlHeader.Location = new System.Drawing.Point(13, 19);
            this.pnlHeader.Margin = new System.Windows.Forms.Padding(0);
            this.pnlHeader.Name = "pnlHeader";
            this.pnlHeader.Size = new System.Drawing.Size(322, 124);
            this.pnlHeader.TabIndex = 31;
            // 
            // btnHeaderFont
            // 
            this.btnHeaderFont.BackColor = System.Drawing.Color.FromArgb(((int)(((byte)(120)))), ((int)(((byte)(180)))), ((int)(((byte)(255)))));
            this.btnHeaderFont.Font = new System.Drawing.Font("Arial Narrow", 8.25F, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, ((byte)(0)));
            this.btnHeaderFont.Location = new System.Drawing.Point(262, 60);
            this.btnHeaderFont.Margin = new System.Windows.Forms.Padding(0);
            this.btnHeaderFont.Name = "btnHeaderFont";
            this.btnHeaderFont.Size = new System.Drawing.Size(26, 20);
            this.btnHeaderFont.TabIndex = 8;
            this.btnHeaderFont.Text = "ab";
            this.btnHeaderFont.UseVisualStyleBackColor = false;
            this.btnHeaderFont.Click += new System.EventHandler(this.btnHeaderFont_Click);
            // 
            // nudHdrLineThickness
            // 
            this.nudHdrLineThickness.Location = new System.Drawing.Point(246, 87);
            this.nudHdrLineThickness.Name = "nudHdrLineThickness";
            this.nudHdrLineThickness.Size = new System.Drawing.Size(44, 22);
            this.nudHdrLineThickness.TabIndex = 13;
            this.nudHdrLineThickness.Value = new decimal(new int[] {
            20,
            0,
            0,
            0});
            // 
            // btnHdrLineColor
            // 
            this.btnHdrLineColor.BackColor = System.Drawing.Color.FromArgb(((int)(((byte)(120)))), ((int)(((byte)(180)))), ((int)(((byte)(255)))));
            this.btnHdrLineColor.Location = new System.Drawing.Point(138, 85);
            this.btnHdrLineColor.Margin = new System.Windows.Forms.Padding(0);
            this.btnHdrLineColor.Name = "btnHdrLineColor";
            this.btnHdrLineColor.Size = new System.Drawing.Size(26, 20);
            this.btnHdrLineColor.TabIndex = 11;
            this.btnHdrLineColor.Text = "...";
            this.btnHdrLineColor.UseVisualStyleBackColor = false;
            this.btnHdrLineColor.Click += new System.EventHandler(this.btnHdrLineColor_Click);
            // 
            // txtHdrLineColor
            // 
            this.txtHdrLineColor.BackColor = System.Drawing.Color.White;
            this.txtHdrLineColor.BorderStyle = System.Windows.Forms.BorderStyle.FixedSingle;
            this.txtHdrLineColor.Cursor = System.Windows.Forms.Cursors.Default;
            this.txtHdrLineColor.Location = new System.Drawing.Point(110, 87);
            this.txtHdrLineColor.Margin = new System.Windows.Forms.Padding(0);
            this.txtHdrLineColor.Multiline = true;
            this.txtHdrLineColor.Name = "txtHdrLineColor";
            this.txtHdrLineColor.ReadOnly = true;
            this.txtHdrLineColor.Size = new System.Drawing.Size(20, 17);
            this.txtHdrLineColor.TabIndex = 10;
            // 
            // lblHdrLineThickness
            // 
            this.lblHdrLineThickness.AutoSize = true;
            this.lblHdrLineThickness.Location = new System.Drawing.Point(163, 89);
            this.lblHdrLineThickness.Name = "lblHdrLineThickness";
            this.lblHdrLineThickness.Size = new System.Drawing.Size(72, 17);
            this.lblHdrLineThickness.TabIndex = 12;
            this.lblHdrLineThickness.Text = "Thickness";
            // 
            // lblHdrLineColor
            // 
            this.lblHdrLineColor.AutoSize = true;
            this.lblHdrLineColor.Location = new System.Drawing.Point(22, 89);
            this.lblHdrLineColor.Name = "lblHdrLineColor";
            this.lblHdrLineColor.Size = new System.Drawing.Size(72, 17);
            this.lblHdrLineColor.TabIndex = 9;
            this.lblHdrLineColor.Text = "Line Color";
            // 
            // lblHeaderProperties
            // 
            this.lblHeaderProperties.AutoSize = true;
            this.lblHeaderProperties.BackColor = System.Drawing.Color.Azure;
            this.lblHeaderProperties.Font = new System.Drawing.Font("Tahoma", 8.25F, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, ((byte)(0)));
            this.lblHeaderProperties.ForeColor = System.Drawing.Color.RoyalBlue;
            this.lblHeaderProperties.Location = new System.Drawing.Point(10, 0);
            this.lblHeaderProperties.Margin = new System.Windows.Forms.Padding(0);
            this.lblHeaderProperties.Name = "lblHeaderProperties";
            this.lblHeaderProperties.Size = new System.Drawing.Size(133, 17);
            this.lblHeaderProperties.TabIndex = 0;
            this.lblHeaderProperties.Text = "Header Properties";
            // 
            // lblBackColor
            // 
            this.lblBackColor.AutoSize = true;
            this.lblBackColor.Location = new System.Drawing.Point(22, 22);
            this.lblBackColor.Margin = new System.Windows.Forms.Padding(0);
            this.lblBackColor.Name = "lblBackColor";
            this.lblBackColor.Size = new System.Drawing.Size(76, 17);
            this.lblBackColor.TabIndex = 0;
            this.lblBackColor.Text = "Back Color";
            // 
            // lblHeaderForeColor
            // 
            this.lblHeaderForeColor.AutoSize = true;
            this.lblHeaderForeColor.Location = new System.Drawing.Point(22, 42);
            this.lblHeaderForeColor.Margin = new System.Windows.Forms.Padding(0);
            this.lblHeaderForeColor.Name = "lblHeaderForeColor";
            this.lblHeaderForeColor.Size = new System.Drawing.Size(74, 17);
            this.lblHeaderForeColor.TabIndex = 3;
            this.lblHeaderForeColor.Text = "Fore Color";
            // 
            // txtHeaderFont
            // 
            this.txtHeaderFont.BackColor = System.Drawing.Color.Azure;
            this.txtHeaderFont.Enabled = false;
            this.txtHeaderFont.Font = new System.Drawing.Font("Tahoma", 8.25F, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, ((byte)(0)));
            this.txtHeaderFont.ForeColor = System.Drawing.SystemColors.WindowText;
            this.txtHeaderFont.HideSelection = false;
            this.txtHeaderFont.Location = new System.Drawing.Point(155, 61);
            this.txtHeaderFont.Margin = new System.Windows.Forms.Padding(0);
            this.txtHeaderFont.Name = "txtHeaderFont";
            this.txtHeaderFont.ReadOnly = true;
            this.txtHeaderFont.Size = new System.Drawing.Size(95, 24);
            this.txtHeaderFont.TabIndex = 7;
            // 
            // lblHeaderFont
            // 
            this.lblHeaderFont.AutoSize = true;
            this.lblHeaderFont.Location = new System.Drawing.Point(22, 64);
            this.lblHeaderFont.Margin = new System.Windows.Forms.Padding(0);
            this.lblHeaderFont.Name = "lblHeaderFont";
            this.lblHeaderFont.Size = new System.Drawing.Size(36, 17);
            this.lblHeaderFont.TabIndex = 6;
            this.lblHeaderFont.Text = "Font";
            // 
            // txtHeaderBackColor
            // 
            this.txtHeaderBackColor.BackColor = System.Drawing.Color.Brown;
            this.txtHeaderBackColor.BorderStyle = System.Windows.Forms.BorderStyle.FixedSingle;
            this.txtHeaderBackColor.Cursor = System.Windows.Forms.Cursors.Arrow;
            this.txtHeaderBackColor.Location = new System.Drawing.Point(155, 20);
            this.txtHeaderBackColor.Margin = new System.Windows.Forms.Padding(0);
            this.txtHeaderBackColor.Multiline = true;
            this.txtHeaderBackColor.Name = "txtHeaderBackColor";
            this.txtHeaderBackColor.ReadOnly = true;
            this.txtHeaderBackColor.Size = new System.Drawing.Size(95, 17);
            this.txtHeaderBackColor.TabIndex = 1;
            // 
            // txtHeaderForeColor
            // 
            this.txtHeaderForeColor.BackColor = System.Drawing.Color.White;
            this.txtHeaderForeColor.BorderStyle = System.Windows.Forms.BorderStyle.FixedSingle;
            this.txtHeaderForeColor.Cursor = System.Windows.Forms.Cursors.Arrow;
            this.txtHeaderForeColor.Location = new System.Drawing.Point(155, 40);
            this.txtHeaderForeColor.Margin = new System.Windows.Forms.Padding(0);
            this.txtHeaderForeColor.Multiline = true;
            this.txtHeaderForeColor.Name = "txtHeaderForeColor";
            this.txtHeaderForeColor.ReadOnly = true;
            this.txtHeaderForeColor.Size = new System.Drawing.Size(95, 17);
            this.txtHeaderForeColor.TabIndex = 4;
            // 
            // btnHeaderForeColor
            // 
            this.btnHeaderForeColor.BackColor = System.Drawing.Color.FromArgb(((int)(((byte)(120)))), ((int)(((byte)(180)))), ((int)(((byte)(255)))));
            this.btnHeaderForeColor.Location = new System.Drawing.Point(262, 38);
            this.btnHeaderForeColor.Margin = new System.Windows.Forms.Padding(0);
            this.btnHeaderForeColor.Name = "btnHeaderForeColor";
            this.btnHeaderForeColor.Size = new System.Drawing.Size(26, 20);
            this.btnHeaderForeColor.TabIndex = 5;
            this.btnHeaderForeColor.UseVisualStyleBackColor = false;
            this.btnHeaderForeColor.Click += new System.EventHandler(this.btnHeaderForeColor_Click);
            // 
            // btnHeaderBackColor
            // 
            this.btnHeaderBackColor.BackColor = System.Drawing.Color.FromArgb(((int)(((byte)(120)))), ((int)(((byte)(180)))), ((int)(((byte)(255)))));
            this.btnHeaderBackColor.Location = new System.Drawing.Point(262, 18);
            this.btnHeaderBackColor.Margin = new System.Windows.Forms.Padding(0);
            this.btnHeaderBackColor.Name = "btnHeaderBackColor";
            this.btnHeaderBackColor.Size = new System.Drawing.Size(26, 20);
            this.btnHeaderBackColor.TabIndex = 2;
            this.btnHeaderBackColor.Text = "...";
            this.btnHeaderBackColor.UseVisualStyleBackColor = false;
            this.btnHeaderBackColor.Click += new System.EventHandler(this.btnHeaderBackColor_Click);
            // 
            // pnlGridLines
            // 
            this.pnlGridLines.Controls.Add(this.nudLineThickness);
            this.pnlGridLines.Controls.Add(this.chkRowLines);
            this.pnlGridLines.Controls.Add(this.btnLineColor);
            this.pnlGridLines.Controls.Add(this.txtLineColor);
            this.pnlGridLines.Controls.Add(this.lblLineThickness);
            this.pnlGridLines.Controls.Add(this.lblLineColor);
            this.pnlGridLines.Controls.Add(this.chkColLines);
            this.pnlGridLines.Location = new System.Drawing.Point(11, 335);
            this.pnlGridLines.Margin = new System.Windows.Forms.Padding(0);
            this.pnlGridLines.Name = "pnlGridLines";
            this.pnlGridLines.Size = new System.Drawing.Size(324, 44);
            this.pnlGridLines.TabIndex = 33;
            this.pnlGridLines.Visible = false;
            // 
            // nudLineThickness
            // 
            this.nudLineThickness.Location = new System.Drawing.Point(181, 20);
            this.nudLineThickness.Name = "nudLineThickness";
            this.nudLineThickness.Size = new System.Drawing.Size(44, 22);
            this.nudLineThickness.TabIndex = 0;
            this.nudLineThickness.Value = new decimal(new int[] {
            20,
            0,
            0,
            0});
            // 
            // chkRowLines
            // 
            this.chkRowLines.AutoSize = true;
            this.chkRowLines.Location = new System.Drawing.Point(128, 3);
            this.chkRowLines.Name = "chkRowLines";
            this.chkRowLines.Size = new System.Drawing.Size(133, 21);
            this.chkRowLines.TabIndex = 2;
            this.chkRowLines.Text = "Show Row Lines";
            this.chkRowLines.UseVisualStyleBackColor = true;
            // 
            // btnLineColor
            // 
            this.btnLineColor.BackColor = System.Drawing.Color.FromArgb(((int)(((byte)(120)))), ((int)(((byte)(180)))), ((int)(((byte)(255)))));
            this.btnLineColor.Location = new System.Drawing.Point(77, 21);
            this.btnLineColor.Margin = new System.Windows.Forms.Padding(0);
            this.btnLineColor.Name = "btnLineColor";
            this.btnLineColor.Size = new System.Drawing.Size(26, 20);
            this.btnLineColor.TabIndex = 5;
            this.btnLineColor.Text = "...";
            this.btnLineColor.UseVisualStyleBackColor = false;
            this.btnLineColor.Click += new System.EventHandler(this.btnLineColor_Click);
            // 
            // txtLineColor
            // 
            this.txtLineColor.BackColor = System.Drawing.Color.White;
            this.txtLineColor.BorderStyle = System.Windows.Forms.BorderStyle.FixedSingle;
            this.txtLineColor.Cursor = System.Windows.Forms.Cursors.Default;
            this.txtLineColor.Location = new System.Drawing.Point(56, 23);
            this.txtLineColor.Margin = new System.Windows.Forms.Padding(0);
            this.txtLineColor.Multiline = true;
            this.txtLineColor.Name = "txtLineColor";
            this.txtLineColor.ReadOnly = true;
            this.txtLineColor.Size = new System.Drawing.Size(20, 17);
            this.txtLineColor.TabIndex = 4;
            // 
            // lblLineThickness
            // 
            this.lblLineThickness.AutoSize = true;
            this.lblLineThickness.Location = new System.Drawing.Point(123, 25);
            this.lblLineThickness.Name = "lblLineThickness";
            this.lblLineThickness.Size = new System.Drawing.Size(72, 17);
            this.lblLineThickness.TabIndex = 6;
            this.lblLineThickness.Text = "Thickness";
            // 
            // lblLineColor
            // 
            this.lblLineColor.AutoSize = true;
            this.lblLineColor.Location = new System.Drawing.Point(3, 25);
            this.lblLineColor.Name = "lblLineColor";
            this.lblLineColor.Size = new System.Drawing.Size(72, 17);
            this.lblLineColor.TabIndex = 3;
            this.lblLineColor.Text = "Line Color";
            // 
            // chkColLines
            // 
            this.chkColLines.AutoSize = true;
            this.chkColLines.Location = new System.Drawing.Point(5, 3);
            this.chkColLines.Name = "chkColLines";
            this.chkColLines.Size = new System.Drawing.Size(153, 21);
            this.chkColLines.TabIndex = 1;
            this.chkColLines.Text = "Show Column Lines";
            this.chkColLines.UseVisualStyleBackColor = true;
            // 
            // pnlUpDnColor
            // 
            this.pnlUpDnColor.Controls.Add(this.btnDnColor);
            this.pnlUpDnColor.Controls.Add(this.txtDnColor);
            this.pnlUpDnColor.Controls.Add(this.btnUpColor);
            this.pnlUpDnColor.Controls.Add(this.txtUpColor);
            this.pnlUpDnColor.Controls.Add(this.lblDnColor);
            this.pnlUpDnColor.Controls.Add(this.lblUpColor);
            this.pnlUpDnColor.Location = new System.Drawing.Point(13, 297);
            this.pnlUpDnColor.Name = "pnlUpDnColor";
            this.pnlUpDnColor.Size = new System.Drawing.Size(322, 28);
            this.pnlUpDnColor.TabIndex = 40;
            this.pnlUpDnColor.Visible = false;
            // 
            // btnDnColor
            // 
            this.btnDnColor.BackColor = System.Drawing.Color.FromArgb(((int)(((byte)(120)))), ((int)(((byte)(180)))), ((int)(((byte)(255)))));
            this.btnDnColor.Location = new System.Drawing.Point(195, 4);
            this.btnDnColor.Margin = new System.Windows.Forms.Padding(0);
            this.btnDnColor.Name = "btnDnColor";
            this.btnDnColor.Size = new System.Drawing.Size(26, 20);
            this.btnDnColor.TabIndex = 35;
            this.btnDnColor.Text = "...";
            this.btnDnColor.UseVisualStyleBackColor = false;
            this.btnDnColor.Click += new System.EventHandler(this.btnDnColor_Click);
            // 
            // txtDnColor
            // 
            this.txtDnColor.BackColor = System.Drawing.Color.Red;
            this.txtDnColor.BorderStyle = System.Windows.Forms.BorderStyle.None;
            this.txtDnColor.Cursor = System.Windows.Forms.Cursors.Arrow;
            this.txtDnColor.Location = new System.Drawing.Point(170, 6);
            this.txtDnColor.Margin = new System.Windows.Forms.Padding(0);
            this.txtDnColor.Multiline = true;
            this.txtDnColor.Name = "txtDnColor";
            this.txtDnColor.Size = new System.Drawing.Size(20, 17);
            this.txtDnColor.TabIndex = 34;
            // 
            // btnUpColor
            // 
            this.btnUpColor.BackColor = System.Drawing.Color.FromArgb(((int)(((byte)(120)))), ((int)(((byte)(180)))), ((int)(((byte)(255)))));
            this.btnUpColor.Location = new System.Drawing.Point(76, 4);
            this.btnUpColor.Margin = new System.Windows.Forms.Padding(0);
            this.btnUpColor.Name = "btnUpColor";
            this.btnUpColor.Size = new System.Drawing.Size(26, 20);
            this.btnUpColor.TabIndex = 33;
            this.btnUpColor.Text = "...";
            this.btnUpColor.UseVisualStyleBackColor = false;
            this.btnUpColor.Click += new System.EventHandler(this.btnUpColor_Click);
            // 
            // txtUpColor
            // 
            this.txtUpColor.BackColor = System.Drawing.Color.Green;
            this.txtUpColor.BorderStyle = System.Windows.Forms.BorderStyle.None;
            this.txtUpColor.Cursor = System.Windows.Forms.Cursors.Arrow;
            this.txtUpColor.Location = new System.Drawing.Point(51, 6);
            this.txtUpColor.Margin = new System.Windows.Forms.Padding(0);
            this.txtUpColor.Multiline = true;
            this.txtUpColor.Name = "txtUpColor";
            this.txtUpColor.Size = new System.Drawing.Size(20, 17);
            this.txtUpColor.TabIndex = 21;
            // 
            // lblDnColor
            // 
            this.lblDnColor.AutoSize = true;
            this.lblDnColor.Location = new System.Drawing.Point(111, 8);
            this.lblDnColor.Name = "lblDnColor";
            this.lblDnColor.Size = new System.Drawing.Size(80, 17);
            this.lblDnColor.TabIndex = 31;
            this.lblDnColor.Text = "Down Color";
            // 
            // lblUpColor
            // 
            this.lblUpColor.AutoSize = true;
            this.lblUpColor.Font = new System.Drawing.Font("Tahoma", 7.25F, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, ((byte)(0)));
            this.lblUpColor.Location = new System.Drawing.Point(3, 8);
            this.lblUpColor.Name = "lblUpColor";
            this.lblUpColor.Size = new System.Drawing.Size(57, 16);
            this.lblUpColor.TabIndex = 32;
            this.lblUpColor.Text = "Up Color";
            // 
            // pnlBody
            // 
            this.pnlBody.Controls.Add(this.btnBodyFont);
            this.pnlBody.Controls.Add(this.txtBodyFont);
            this.pnlBody.Controls.Add(this.lblBodyFont);
            this.pnlBody.Controls.Add(this.lblBodyProperties);
            this.pnlBody.Controls.Add(this.btnBodyForeColor);
            this.pnlBody.Controls.Add(this.lblBodyBackColor_Alt);
            this.pnlBody.Controls.Add(this.lblBodyBackColor);
            this.pnlBody.Controls.Add(this.btnBodyBackColor_Alt);
            this.pnlBody.Controls.Add(this.btnBodyBackColor);
            this.pnlBody.Controls.Add(this.txtBodyForeColor);
            this.pnlBody.Controls.Add(this.txtBodyBackColor_Alt);
            this.pnlBody.Controls.Add(this.lblBodyForeColor);
            this.pnlBody.Controls.Add(this.txtBodyBackColor);
            this.pnlBody.Location = new System.Drawing.Point(13, 160);
            this.pnlBody.Margin = new System.Windows.Forms.Padding(0);
            this.pnlBody.Name = "pnlBody";
            this.pnlBody.Size = new System.Drawing.Size(322, 106);
            this.pnlBody.TabIndex = 32;
            // 
            // btnBodyFont
            // 
            this.btnBodyFont.BackColor = System.Drawing.Color.FromArgb(((int)(((byte)(120)))), ((int)(((byte)(180)))), ((int)(((byte)(255)))));
            this.btnBodyFont.Font = new System.Drawing.Font("Arial Narrow", 8.25F, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, ((byte)(0)));
            this.btnBodyFont.Location = new System.Drawing.Point(254, 60);
            this.btnBodyFont.Margin = new System.Windows.Forms.Padding(0);
            this.btnBodyFont.Name = "btnBodyFont";
            this.btnBodyFont.Size = new System.Drawing.Size(26, 20);
            this.btnBodyFont.TabIndex = 9;
            this.btnBodyFont.Text = "ab";
            this.btnBodyFont.UseVisualStyleBackColor = false;
            this.btnBodyFont.Click += new System.EventHandler(this.btnBodyFont_Click);
            // 
            // txtBodyFont
            // 
            this.txtBodyFont.BackColor = System.Drawing.Color.Azure;
            this.txtBodyFont.Enabled = false;
            this.txtBodyFont.Font = new System.Drawing.Font("Tahoma", 8.25F, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, ((byte)(0)));
            this.txtBodyFont.Location = new System.Drawing.Point(129, 61);
            this.txtBodyFont.Margin = new System.Windows.Forms.Padding(0);
            this.txtBodyFont.Multiline = true;
            this.txtBodyFont.Name = "txtBodyFont";
            this.txtBodyFont.ReadOnly = true;
            this.txtBodyFont.Size = new System.Drawing.Size(95, 20);
            this.txtBodyFont.TabIndex = 8;
            // 
            // lblBodyFont
            // 
            this.lblBodyFont.AutoSize = true;
            this.lblBodyFont.Location = new System.Drawing.Point(11, 64);
            this.lblBodyFont.Margin = new System.Windows.Forms.Padding(0);
            this.lblBodyFont.Name = "lblBodyFont";
            this.lblBodyFont.Size = new System.Drawing.Size(36, 17);
            this.lblBodyFont.TabIndex = 7;
            this.lblBodyFont.Text = "Font";
            // 
            // lblBodyProperties
            // 
            this.lblBodyProperties.AutoSize = true;
            this.lblBodyProperties.BackColor = System.Drawing.Color.Azure;
            this.lblBodyProperties.Font = new System.Drawing.Font("Tahoma", 8.25F, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, ((byte)(0)));
            this.lblBodyProperties.ForeColor = System.Drawing.Color.RoyalBlue;
            this.lblBodyProperties.Location = new System.Drawing.Point(3, 0);
            this.lblBodyProperties.Margin = new System.Windows.Forms.Padding(0);
            this.lblBodyProperties.Name = "lblBodyProperties";
            this.lblBodyProperties.Size = new System.Drawing.Size(140, 17);
            this.lblBodyProperties.TabIndex = 0;
            this.lblBodyProperties.Text = "Content Properties";
            // 
            // btnBodyForeColor
            // 
            this.btnBodyForeColor.BackColor = System.Drawing.Color.FromArgb(((int)(((byte)(120)))), ((int)(((byte)(180)))), ((int)(((byte)(255)))));
            this.btnBodyForeColor.Location = new System.Drawing.Point(254, 39);
            this.btnBodyForeColor.Margin = new System.Windows.Forms.Padding(0);
            this.btnBodyForeColor.Name = "btnBodyForeColor";
            this.btnBodyForeColor.Size = new System.Drawing.Size(26, 20);
            this.btnBodyForeColor.TabIndex = 6;
            this.btnBodyForeColor.UseVisualStyleBackColor = false;
            this.btnBodyForeColor.Click += new System.EventHandler(this.btnBodyForeColor_Click);
            // 
            // lblBodyBackColor_Alt
            // 
            this.lblBodyBackColor_Alt.AutoSize = true;
            this.lblBodyBackColor_Alt.Location = new System.Drawing.Point(11, 84);
            this.lblBodyBackColor_Alt.Margin = new System.Windows.Forms.Padding(0);
            this.lblBodyBackColor_Alt.Name = "lblBodyBackColor_Alt";
            this.lblBodyBackColor_Alt.Size = new System.Drawing.Size(96, 17);
            this.lblBodyBackColor_Alt.TabIndex = 1;
            this.lblBodyBackColor_Alt.Text = "Alt Back Color";
            // 
            // lblBodyBackColor
            // 
            this.lblBodyBackColor.AutoSize = true;
            this.lblBodyBackColor.Location = new System.Drawing.Point(11, 22);
            this.lblBodyBackColor.Margin = new System.Windows.Forms.Padding(0);
            this.lblBodyBackColor.Name = "lblBodyBackColor";
            this.lblBodyBackColor.Size = new System.Drawing.Size(76, 17);
            this.lblBodyBackColor.TabIndex = 1;
            this.lblBodyBackColor.Text = "Back Color";
            // 
            // btnBodyBackColor_Alt
            // 
            this.btnBodyBackColor_Alt.BackColor = System.Drawing.Color.FromArgb(((int)(((byte)(120)))), ((int)(((byte)(180)))), ((int)(((byte)(255)))));
            this.btnBodyBackColor_Alt.Location = new System.Drawing.Point(254, 80);
            this.btnBodyBackColor_Alt.Margin = new System.Windows.Forms.Padding(0);
            this.btnBodyBackColor_Alt.Name = "btnBodyBackColor_Alt";
            this.btnBodyBackColor_Alt.Size = new System.Drawing.Size(26, 20);
            this.btnBodyBackColor_Alt.TabIndex = 3;
            this.btnBodyBackColor_Alt.UseVisualStyleBackColor = false;
            this.btnBodyBackColor_Alt.Click += new System.EventHandler(this.btnBodyBackColor_Alt_Click);
            // 
            // btnBodyBackColor
            // 
            this.btnBodyBackColor.BackColor = System.Drawing.Color.FromArgb(((int)(((byte)(120)))), ((int)(((byte)(180)))), ((int)(((byte)(255)))));
            this.btnBodyBackColor.Location = new System.Drawing.Point(254, 18);
            this.btnBodyBackColor.Margin = new System.Windows.Forms.Padding(0);
            this.btnBodyBackColor.Name = "btnBodyBackColor";
            this.btnBodyBackColor.Size = new System.Drawing.Size(26, 20);
            this.btnBodyBackColor.TabIndex = 3;
            this.btnBodyBackColor.UseVisualStyleBackColor = false;
            this.btnBodyBackColor.Click += new System.EventHandler(this.btnBodyBackColor_Click);
            // 
            // txtBodyForeColor
            // 
            this.txtBodyForeColor.BackColor = System.Drawing.Color.White;
            this.txtBodyForeColor.BorderStyle = System.Windows.Forms.BorderStyle.FixedSingle;
            this.txtBodyForeColor.Cursor = System.Windows.Forms.Cursors.Arrow;
            this.txtBodyForeColor.Location = new System.Drawing.Point(129, 41);
            this.txtBodyForeColor.Margin = new System.Windows.Forms.Padding(0);
            this.txtBodyForeColor.Multiline = true;
            this.txtBodyForeColor.Name = "txtBodyForeColor";
            this.txtBodyForeColor.ReadOnly = true;
            this.txtBodyForeColor.Size = new System.Drawing.Size(95, 17);
            this.txtBodyForeColor.TabIndex = 5;
            // 
            // txtBodyBackColor_Alt
            // 
            this.txtBodyBackColor_Alt.BackColor = System.Drawing.Color.Black;
            this.txtBodyBackColor_Alt.BorderStyle = System.Windows.Forms.BorderStyle.FixedSingle;
            this.txtBodyBackColor_Alt.Cursor = System.Windows.Forms.Cursors.Arrow;
            this.txtBodyBackColor_Alt.Location = new System.Drawing.Point(129, 82);
            this.txtBodyBackColor_Alt.Margin = new System.Windows.Forms.Padding(0);
            this.txtBodyBackColor_Alt.Multiline = true;
            this.txtBodyBackColor_Alt.Name = "txtBodyBackColor_Alt";
            this.txtBodyBackColor_Alt.ReadOnly = true;
            this.txtBodyBackColor_Alt.Size = new System.Drawing.Size(95, 17);
            this.txtBodyBackColor_Alt.TabIndex = 2;
            // 
            // lblBodyForeColor
            // 
            this.lblBodyForeColor.AutoSize = true;
            this.lblBodyForeColor.Location = new System.Drawing.Point(11, 43);
            this.lblBodyForeColor.Margin = new System.Windows.Forms.Padding(0);
            this.lblBodyForeColor.Name = "lblBodyForeColor";
            this.lblBodyForeColor.Size = new System.Drawing.Size(74, 17);
            this.lblBodyForeColor.TabIndex = 4;
            this.lblBodyForeColor.Text = "Fore Color";
            // 
            // txtBodyBackColor
            // 
            this.txtBodyBackColor.BackColor = System.Drawing.Color.Black;
            this.txtBodyBackColor.BorderStyle = System.Windows.Forms.BorderStyle.FixedSingle;
            this.txtBodyBackColor.Cursor = System.Windows.Forms.Cursors.Arrow;
            this.txtBodyBackColor.Location = new System.Drawing.Point(129, 20);
            this.txtBodyBackColor.Margin = new System.Windows.Forms.Padding(0);
            this.txtBodyBackColor.Multiline = true;
            this.txtBodyBackColor.Name = "txtBodyBackColor";
            this.txtBodyBackColor.ReadOnly = true;
            this.txtBodyBackColor.Size = new System.Drawing.Size(95, 17);
            this.txtBodyBackColor.TabIndex = 2;
            // 
            // btnApply
            // 
            this.btnApply.BackColor = System.Drawing.Color.FromArgb(((int)(((byte)(120)))), ((int)(((byte)(180)))), ((int)(((byte)(255)))));
            this.btnApply.Enabled = false;
            this.btnApply.Location = new System.Drawing.Point(208, 460);
            this.btnApply.Margin = new System.Windows.Forms.Padding(0);
            this.btnApply.Name = "btnApply";
            this.btnApply.Size = new System.Drawing.Size(72, 28);
            this.btnApply.TabIndex = 39;
            this.btnApply.Text = "Apply";
            this.btnApply.UseVisualStyleBackColor = false;
            this.btnApply.Visible = false;
            // 
            // btnCancel
            // 
            this.btnCancel.BackColor = System.Drawing.Color.FromArgb(((int)(((byte)(120)))), ((int)(((byte)(180)))), ((int)(((byte)(255)))));
            this.btnCancel.DialogResult = System.Windows.Forms.DialogResult.Cancel;
            this.btnCancel.Location = new System.Drawing.Point(119, 460);
            this.btnCancel.Margin = new System.Windows.Forms.Padding(0);
            this.btnCancel.Name = "btnCancel";
            this.btnCancel.Size = new System.Drawing.Size(72, 28);
            this.btnCancel.TabIndex = 38;
            this.btnCancel.Text = "Cancel";
            this.btnCancel.UseVisualStyleBackColor = false;
            this.btnCancel.Visible = false;
            // 
            // btnOk
            // 
            this.btnOk.BackColor = System.Drawing.Color.FromArgb(((int)(((byte)(120)))), ((int)(((byte)(180)))), ((int)(((byte)(255)))));
            this.btnOk.DialogResult = System.Windows.Forms.DialogResult.Cancel;
            this.btnOk.Location = new System.Drawing.Point(30, 460);
            this.btnOk.Margin = new System.Windows.Forms.Padding(0);
            this.btnOk.Name = "btnOk";
            this.btnOk.Size = new System.Drawing.Size(72, 28);
            this.btnOk.TabIndex = 37;
            this.btnOk.Text = "Ok";
            this.btnOk.UseVisualStyleBackColor = false;
            this.btnOk.Visible = false;
            // 
            // pnlResizng
            // 
            this.pnlResizng.Controls.Add(this.cmbResizing);
            this.pnlResizng.Controls.Add(this.lblRowResizing);
            this.pnlResizng.Location = new System.Drawing.Point(13, 394);
            this.pnlResizng.Margin = new System.Windows.Forms.Padding(0);
            this.pnlResizng.Name = "pnlResizng";
            this.pnlResizng.Size = new System.Drawing.Size(225, 28);
            this.pnlResizng.TabIndex = 34;
            this.pnlResizng.Visible = false;
            // 
            // cmbResizing
            // 
            this.cmbResizing.DropDownStyle = System.Windows.Forms.ComboBoxStyle.DropDownList;
            this.cmbResizing.FormattingEnabled = true;
            this.cmbResizing.Items.AddRange(new object[] {
            "None",
            "Columns",
            "Rows",
            "Both"});
            this.cmbResizing.Location = new System.Drawing.Point(96, 3);
            this.cmbResizing.Margin = new System.Windows.Forms.Padding(0);
            this.cmbResizing.Name = "cmbResizing";
            this.cmbResizing.Size = new System.Drawing.Size(129, 24);
            this.cmbResizing.TabIndex = 1;
            this.cmbResizing.Tag = "";
            // 
            // lblRowResizing
            // 
            this.lblRowResizing.AutoSize = true;
            this.lblRowResizing.Location = new System.Drawing.Point(2, 6);
            this.lblRowResizing.Margin = new System.Windows.Forms.Padding(0);
            this.lblRowResizing.Name = "lblRowResizing";
            this.lblRowResizing.Size = new System.Drawing.Size(98, 17);
            this.lblRowResizing.TabIndex = 0;
            this.lblRowResizing.Text = "Allow Resizing";
            // 
            // btnReset
            // 
            this.btnReset.BackColor = System.Drawing.Color.FromArgb(((int)(((byte)(120)))), ((int)(((byte)(180)))), ((int)(((byte)(255)))));
            this.btnReset.DialogResult = System.Windows.Forms.DialogResult.Cancel;
            this.btnReset.Location = new System.Drawing.Point(208, 433);
            this.btnReset.Margin = new System.Windows.Forms.Padding(0);
            this.btnReset.Name = "btnReset";
            this.btnReset.Size = new System.Drawing.Size(72, 27);
            this.btnReset.TabIndex = 36;
            this.btnReset.Text = "Reset";
            this.btnReset.UseVisualStyleBackColor = false;
            this.btnReset.Visible = false;
            // 
            // chkPreview
            // 
            this.chkPreview.AutoSize = true;
            this.chkPreview.Checked = true;
            this.chkPreview.CheckState = System.Windows.Forms.CheckState.Checked;
            this.chkPreview.Location = new System.Drawing.Point(16, 434);
            this.chkPreview.Margin = new System.Windows.Forms.Padding(0);
            this.chkPreview.Name = "chkPreview";
            this.chkPreview.Size = new System.Drawing.Size(79, 21);
            this.chkPreview.TabIndex = 35;
            this.chkPreview.Text = "Preview";
            this.chkPreview.UseVisualStyleBackColor = true;
            this.chkPreview.Visible = false;
            // 
            // tbp_ReportProfile
            // 
            this.tbp_ReportProfile.Controls.Add(this.checkBox1);
            this.tbp_ReportProfile.Controls.Add(this.btnLoadProfile);
            this.tbp_ReportProfile.Controls.Add(this.btnUpdateProfile);
            this.tbp_ReportProfile.Controls.Add(this.cmbProfile);
            this.tbp_ReportProfile.Controls.Add(this.lblProfile);
            this.tbp_ReportProfile.Location = new System.Drawing.Point(4, 25);
            this.tbp_ReportProfile.Name = "tbp_ReportProfile";
            this.tbp_ReportProfile.Padding = new System.Windows.Forms.Padding(3);
            this.tbp_ReportProfile.Size = new System.Drawing.Size(416, 530);
            this.tbp_ReportProfile.TabIndex = 6;
            this.tbp_ReportProfile.Text = "Report Profile";
            this.tbp_ReportProfile.UseVisualStyleBackColor = true;
            // 
            // btnLoadProfile
            // 
            this.btnLoadProfile.BackColor = System.Drawing.Color.FromArgb(((int)(((byte)(120)))), ((int)(((byte)(180)))), ((int)(((byte)(255)))));
            this.btnLoadProfile.ForeColor = System.Drawing.Color.White;
            this.btnLoadProfile.Location = new System.Drawing.Point(99, 72);
            this.btnLoadProfile.Margin = new System.Windows.Forms.Padding(4);
            this.btnLoadProfile.Name = "btnLoadProfile";
            this.btnLoadProfile.Size = new System.Drawing.Size(119, 28);
            this.btnLoadProfile.TabIndex = 48;
            this.btnLoadProfile.Text = "Load Profile";
            this.btnLoadProfile.UseVisualStyleBackColor = false;
            // 
            // btnUpdateProfile
            // 
            this.btnUpdateProfile.BackColor = System.Drawing.Color.FromArgb(((int)(((byte)(120)))), ((int)(((byte)(180)))), ((int)(((byte)(255)))));
            this.btnUpdateProfile.ForeColor = System.Drawing.Color.White;
            this.btnUpdateProfile.Location = new System.Drawing.Point(237, 72);
            this.btnUpdateProfile.Margin = new System.Windows.Forms.Padding(4);
            this.btnUpdateProfile.Name = "btnUpdateProfile";
            this.btnUpdateProfile.Size = new System.Drawing.Size(137, 28);
            this.btnUpdateProfile.TabIndex = 47;
            this.btnUpdateProfile.Text = "Save Profile";
            this.btnUpdateProfile.UseVisualStyleBackColor = false;
            this.btnUpdateProfile.Click += new System.EventHandler(this.btnUpdateProfile_Click);
            // 
            // cmbProfile
            // 
            this.cmbProfile.Location = new System.Drawing.Point(99, 25);
            this.cmbProfile.Margin = new System.Windows.Forms.Padding(3, 4, 3, 4);
            this.cmbProfile.Name = "cmbProfile";
            this.cmbProfile.Properties.Buttons.AddRange(new DevExpress.XtraEditors.Controls.EditorButton[] {
            new DevExpress.XtraEditors.Controls.EditorButton(DevExpress.XtraEditors.Controls.ButtonPredefines.Combo)});
            this.cmbProfile.Properties.Items.AddRange(new object[] {
            "YES",
            "NO"});
            this.cmbProfile.Size = new System.Drawing.Size(131, 22);
            this.cmbProfile.TabIndex = 46;
            // 
            // lblProfile
            // 
            this.lblProfile.AutoSize = true;
            this.lblProfile.Location = new System.Drawing.Point(22, 28);
            this.lblProfile.Margin = new System.Windows.Forms.Padding(4, 0, 4, 0);
            this.lblProfile.Name = "lblProfile";
            this.lblProfile.Size = new System.Drawing.Size(48, 17);
            this.lblProfile.TabIndex = 45;
            this.lblProfile.Text = "Profile";
            // 
            // NumUPDN_AutoSaveInterval
            // 
            this.NumUPDN_AutoSaveInterval.Location = new System.Drawing.Point(104, 23);
            this.NumUPDN_AutoSaveInterval.Margin = new System.Windows.Forms.Padding(4);
            this.NumUPDN_AutoSaveInterval.Minimum = new decimal(new int[] {
            1,
            0,
            0,
            0});
            this.NumUPDN_AutoSaveInterval.Name = "NumUPDN_AutoSaveInterval";
            this.NumUPDN_AutoSaveInterval.Size = new System.Drawing.Size(60, 22);
            this.NumUPDN_AutoSaveInterval.TabIndex = 45;
            this.NumUPDN_AutoSaveInterval.Value = new decimal(new int[] {
            1,
            0,
            0,
            0});
            // 
            // numUd_AmtDivideFactor
            // 
            this.numUd_AmtDivideFactor.Location = new System.Drawing.Point(104, 20);
            this.numUd_AmtDivideFactor.Margin = new System.Windows.Forms.Padding(4);
            this.numUd_AmtDivideFactor.Maximum = new decimal(new int[] {
            1000000,
            0,
            0,
            0});
            this.numUd_AmtDivideFactor.Minimum = new decimal(new int[] {
            1,
            0,
            0,
            0});
            this.numUd_AmtDivideFactor.Name = "numUd_AmtDivideFactor";
            this.numUd_AmtDivideFactor.Size = new System.Drawing.Size(177, 22);
            this.numUd_AmtDivideFactor.TabIndex = 45;
            this.numUd_AmtDivideFactor.Value = new decimal(new int[] {
            1,
            0,
            0,
            0});
            // 
            // NumUPDN_AutoRefreshInterval
            // 
            this.NumUPDN_AutoRefreshInterval.Location = new System.Drawing.Point(101, 22);
            this.NumUPDN_AutoRefreshInterval.Margin = new System.Windows.Forms.Padding(4);
            this.NumUPDN_AutoRefreshInterval.Minimum = new decimal(new int[] {
            1,
            0,
            0,
            0});
            this.NumUPDN_AutoRefreshInterval.Name = "NumUPDN_AutoRefreshInterval";
            this.NumUPDN_AutoRefreshInterval.Size = new System.Drawing.Size(60, 22);
            this.NumUPDN_AutoRefreshInterval.TabIndex = 44;
            this.NumUPDN_AutoRefreshInterval.Value = new decimal(new int[] {
            1,
            0,
            0,
            0});
            // 
            // checkBox1
            // 
            this.checkBox1.AutoSize = true;
            this.checkBox1.Font = new System.Drawing.Font("Tahoma", 8.25F, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, ((byte)(0)));
            this.checkBox1.Location = new System.Drawing.Point(252, 28);
            this.checkBox1.Margin = new System.Windows.Forms.Padding(4);
            this.checkBox1.Name = "checkBox1";
            this.checkBox1.Size = new System.Drawing.Size(79, 21);
            this.checkBox1.TabIndex = 49;
            this.checkBox1.Text = "Default";
            this.checkBox1.TextAlign = System.Drawing.ContentAlignment.MiddleRight;
            this.checkBox1.UseVisualStyleBackColor = true;
            // 
            // frmReportSettings
            // 
            this.AutoScaleDimensions = new System.Drawing.SizeF(8F, 16F);
            this.AutoScaleMode = System.Windows.Forms.AutoScaleMode.Font;
            this.BackColor = System.Drawing.Color.Black;
            this.ClientSize = new System.Drawing.Size(454, 623);
            this.Controls.Add(this.btnSave);
            this.Controls.Add(this.tbC_Settings);
            this.Controls.Add(this.btnClose);
            this.Margin = new System.Windows.Forms.Padding(4);
            this.Name = "frmReportSettings";
            this.Text = "Report Settings";
            this.Load += new System.EventHandler(this.frmReportSettings_Load);
            this.grpRefreshPosn.ResumeLayout(false);
            this.grpRefreshPosn.PerformLayout();
            this.GroupBox2.ResumeLayout(false);
            this.GroupBox2.PerformLayout();
            this.gbAutoRefresh.ResumeLayout(false);
            this.gbAutoRefresh.PerformLayout();
            ((System.ComponentModel.ISupportInitialize)(this.NumUPDN_AutoRefreshInterval)).EndInit();
            this.gbDivideFactor.ResumeLayout(false);
            this.gbDivideFactor.PerformLayout();
            ((System.ComponentModel.ISupportInitialize)(this.numUd_AmtDivideFactor)).EndInit();
            this.gbNegDispFormat.ResumeLayout(false);
            this.gbNegDispFormat.PerformLayout();
            this.gbAutoSave.ResumeLayout(false);
            this.gbAutoSave.PerformLayout();
            this.grpFileNameFormat.ResumeLayout(false);
            this.grpFileNameFormat.PerformLayout();
            ((System.ComponentModel.ISupportInitialize)(this.NumUPDN_AutoSaveInterval)).EndInit();
            this.tbC_Settings.ResumeLayout(false);
            this.tbp_ReportFormatSettings.ResumeLayout(false);
            this.tbp_ReportOtherSettings.ResumeLayout(false);
            this.tbp_ReportFontSettings.ResumeLayout(false);
            this.tbp_ReportFontSettings.PerformLayout();
            this.pnlHeader.ResumeLayout(false);
            this.pnlHeader.PerformLayout();
            ((System.ComponentModel.ISupportInitialize)(this.nudHdrLineThickness)).EndInit();
            this.pnlGridLines.ResumeLayout(false);
            this.pnlGridLines.PerformLayout();
            ((System.ComponentModel.ISupportInitialize)(this.nudLineThickness)).EndInit();
            this.pnlUpDnColor.ResumeLayout(false);
            this.pnlUpDnColor.PerformLayout();
            this.pnlBody.ResumeLayout(false);
            this.pnlBody.PerformLayout();
            this.pnlResizng.ResumeLayout(false);
            this.pnlResizng.PerformLayout();
            this.tbp_ReportProfile.ResumeLayout(false);
            this.tbp_ReportProfile.PerformLayout();
            ((System.ComponentModel.ISupportInitialize)(this.cmbProfile.Properties)).EndInit();
            this.ResumeLayout(false);

        }
        #endregion
    }
}
