/*
 * Turns a one-line description into a row of WinForms controls on a panel, and later reads those
 * controls back into a "name|value~name|value" string. ConvStr2ControlStruct parses each
 * "<<TYPE|Name|Caption|Enabled|Visible|Value|Options>>" token into an stControl. CreateControls
 * splits the description, calls that parser for every piece and adds the controls left to right
 * along one row. Every control name is a three-letter type prefix plus the field name; getQry and
 * setQry rely on this and strip the first three characters to get the field back. Radio buttons
 * bypass WinForms' automatic grouping and are checked by radioClick, and button clicks go out
 * through the ButtonClick event.
 */
using System;
using System.Data;
using System.Windows.Forms;
using System.Text.RegularExpressions;
using UTIL;
using ClassLibrary;
using mdlCommon = ClassLibrary.mdlCommon;
using DevExpress.XtraEditors;
using DevExpress.XtraGrid.Views.Grid;
using System.Reflection;
using xHawkEyeStructures;


namespace xHawkeyeClientUtil
{
    public class clsUtil
    {
        /// <summary>
        /// Positions of the fields inside a "&lt;&lt;...&gt;&gt;" token after it is split on '|',
        /// e.g. "&lt;&lt;COMBOBOX|Kind|Kind|Y|Y|B|All^A,Both^B&gt;&gt;" gives type COMBOBOX, name
        /// Kind, value B and two options.
        /// </summary>
        public enum eControlPosninStr
        {
            ControlType = 0,
            ControlName,
            ControlCaption,
            ControlEnabled,
            ControlVisible,
            ControlValue,
            LST
        }
        /// <summary>
        /// Parsed form of one token or plain text piece; CreateControls builds a control only when
        /// ControlLoaded is true, which is set as the last step of a successful parse.
        /// </summary>
        public struct stControl
        {
            public bool ControlLoaded;
            public string ControlType;
            public string ControlName;
            public string FieldName;
            public string ControlCaption;
            public bool ControlEnabled;
            public bool ControlVisible;
            public bool ControlCHECKED;
            public string ControlValue;
            /// <summary>
            /// Set only when the value field contains brackets; a label then shows it and keeps it
            /// in Tag, so getQry reports it.
            /// </summary>
            public string FieldValue;
            public string LST;
            /// <summary>
            /// Holds clsValDescPair items for "text^value" options and plain strings otherwise, in
            /// option order.
            /// </summary>
            public object[] lstData;
            /// <summary>
            /// Defaults to 0 in a new struct, so the first option is chosen when nothing matches.
            /// </summary>
            public int selectedIndex;
            public bool ControlAutoSize;
        }


        /// <summary>
        /// Raised with the clicked Button as sender, so a subscriber can tell buttons apart by
        /// Name.
        /// </summary>
        public event dgButtonClick ButtonClick;

        /// <summary>
        /// Lays the controls out at the same Top as the given combo box, with no data row, so only
        /// values written in the description are used.
        /// </summary>
        public void CreateControls(Panel pnl, string filt, ComboBoxEdit cmb1)
        {
            try
            {
                CreateControls(pnl, filt, cmb1.Top, null);
            }
            catch (Exception exc)
            {
                MethodBase mb = System.Reflection.MethodBase.GetCurrentMethod();
                UTIL.mdlLog.ErrorLog_Common(exc, mb);
            }
        }

        /// <summary>
        /// Returns a struct with ControlLoaded false for an empty string or when parsing throws;
        /// e.g. "&lt;&lt;TEXTBOX&gt;&gt;" splits to one field, reading the name throws, the error
        /// is logged and no control is made for it.
        /// </summary>
        public stControl ConvStr2ControlStruct(string scontrolStr, DataRow dr)
        {
            stControl x = new stControl();
            try
            {
                if (scontrolStr.StartsWith("<<"))
                {
                    string sNamePrefix = "";
                    // Removing every "<<" and ">>" before splitting means these markers cannot
                    // appear inside captions, values or options.
                    string[] d = scontrolStr.Replace("<<", "").Replace(">>", "").Split('|');
                    if (d != null && d.Length > 0)
                    {
                        x.ControlType = d[(int)eControlPosninStr.ControlType].ToUpper();

                        // The three-letter prefix must stay exactly three characters long, because
                        // getQry and setQry cut the field name back out with Substring(3); unknown
                        // types get "lbl" and are built as labels.
                        if (x.ControlType == "TEXTBOX")
                            sNamePrefix = "txt";
                        else if (x.ControlType == "CHECKBOX")
                            sNamePrefix = "chk";
                        else if (x.ControlType == "COMBOBOX")
                            sNamePrefix = "cbo";
                        else if (x.ControlType == "RADIO")
                            sNamePrefix = "rad";
                        else if (x.ControlType == "BUTTON")
                            sNamePrefix = "btn";
                        else if (x.ControlType == "LABEL")
                            sNamePrefix = "lbl";
                        else
                            sNamePrefix = "lbl";


                        // FieldName is the bare name, upper-cased, used to look the value up in
                        // the row; ControlName keeps the original case plus the prefix.
                        x.FieldName = d[(int)eControlPosninStr.ControlName].ToUpper();
                        x.ControlName = sNamePrefix + d[(int)eControlPosninStr.ControlName];
                        x.ControlCaption = d[(int)eControlPosninStr.ControlCaption];
                        x.ControlAutoSize = true;
                        x.ControlEnabled = true;
                        x.ControlVisible = true;

                        // Without a sixth field ControlValue stays null, which still matches no
                        // option below, since null differs from "" but equals no option text.
                        if (d.Length > 5)
                        {
                            string ctlData = d[(int)eControlPosninStr.ControlValue];

                            // A value such as "[X]" becomes a FieldValue passed through unchanged;
                            // anything else is the control's initial value, and "Y" ticks a check
                            // box.
                            if (ctlData.IndexOf("[") >= 0 && ctlData.IndexOf("]") > 0)
                            {
                                x.FieldValue = ctlData;
                            }
                            else
                            {
                                x.ControlValue = ctlData;
                                if (x.ControlValue != "")
                                    x.ControlCHECKED = (x.ControlValue == "Y");
                            }
                        }

                        // A row column named exactly like the control, prefix included, overrides
                        // the value from the description, and a check box's tick with it. This
                        // happens before the options below are matched.
                        if (dr != null)
                            if (dr.Table.Columns.Contains(x.ControlName))
                            {
                                x.ControlValue = dr[x.ControlName].ToString();
                                x.ControlCHECKED = (x.ControlValue == "Y");
                            }

                        // Enabled and Visible default to true; a non-empty field turns them off
                        // unless it is exactly "Y", so "y" or "N" both disable.
                        if (d.Length > 3)
                            if (d[(int)eControlPosninStr.ControlEnabled] != "")
                                x.ControlEnabled = (d[(int)eControlPosninStr.ControlEnabled] == "Y") ? true : false;
                        if (d.Length > 4)
                            if (d[(int)eControlPosninStr.ControlVisible] != "")
                                x.ControlVisible = (d[(int)eControlPosninStr.ControlVisible] == "Y") ? true : false;

                        // Options are comma separated; each may be "text^value", and the part
                        // after '^' is what ControlValue is compared with.
                        if (d.Length > 6)
                        {
                            string[] ss = d[(int)eControlPosninStr.LST].Split(',');
                            object[] lst = new object[ss.Length];
                            // Every option is listed; an empty ControlValue matches none, so
                            // selectedIndex stays 0.
                            {
                                string sOptionValue;
                                int j = 0;
                                for (j = 0; j <= ss.GetUpperBound(0); j++)
                                {
                                    // Only the first two '^' parts are used; "A^1^x" is read as
                                    // text A and value 1.
                                    string[] sss = ss[j].Split('^');
                                    if (sss.GetUpperBound(0) >= 1)
                                    {
                                        lst[j] = new clsValDescPair(sss[1], sss[0]);
                                        sOptionValue = sss[1];
                                    }
                                    else
                                    {
                                        lst[j] = ss[j];
                                        sOptionValue = ss[j];
                                    }

                                    // There is no break, so with duplicate values the last
                                    // matching option wins, e.g. options "A^1,B^1" with value 1
                                    // give selectedIndex 1.
                                    if (x.ControlValue != "" && sOptionValue == x.ControlValue)
                                    {
                                        x.selectedIndex = j;
                                    }
                                }
                            }
                            if (x.selectedIndex == -1) x.selectedIndex = 0;
                            x.lstData = lst;
                        }

                        x.ControlLoaded = true;
                    }
                }
                else if (scontrolStr != "")
                {
                    // Text outside the tokens becomes a label whose name and text are that text,
                    // so the caption pieces between inputs show up in order.
                    x.ControlName = "lbl" + scontrolStr;
                    x.ControlValue = scontrolStr;
                    x.ControlEnabled = true;
                    x.ControlVisible = true;
                    x.ControlAutoSize = true;
                    x.ControlLoaded = true;
                }
                
            }
            catch (Exception exc)
            {
                // Errors are logged and swallowed; the partly filled struct is still returned with
                // ControlLoaded false unless the failure came after it was set.
                MethodBase mb = System.Reflection.MethodBase.GetCurrentMethod();
                UTIL.mdlLog.ErrorLog_Common(exc, mb);
            }
            return x;
        }

        /// <summary>
        /// Everything goes on one row at iTop; iLeft is not reset between '~' segments, so those
        /// segments continue the same row rather than starting new lines.
        /// </summary>
        public void CreateControls(Panel pnl, string filt, int iTop, DataRow dr)
        {
            try
            {
                string[] sstrs = filt.Split('~');

                int iLeft = 10;
                foreach (string a in sstrs)
                {
                    // The capturing group makes Regex.Split keep the tokens, e.g. "From
                    // <<TEXTBOX|Dt>> to" gives "From ", the token and " to"; a token at the very
                    // start yields a leading empty string, which the parser skips.
                    string[] ssuns = Regex.Split(a, @"(<<.*?>>)");

                    if (ssuns != null && ssuns.Length > 0)
                    {
                        foreach (string c in ssuns)
                        {
                            stControl x = ConvStr2ControlStruct(c, dr);

                            if (x.ControlLoaded)
                            {
                                if (x.ControlType == "TEXTBOX")
                                {
                                    TextBox ctl = new TextBox();
                                    ctl.Name = x.ControlName;
                                    // A row column matching the bare field name case-insensitively
                                    // wins; the description or prefixed-column value is used only
                                    // when that lookup gives an empty string.
                                    string sval = getValue(dr, x.FieldName);
                                    if (sval == "")
                                        sval = x.ControlValue;
                                    ctl.Text = sval;
                                    ctl.Visible = x.ControlVisible;
                                    ctl.Enabled = x.ControlEnabled;
                                    pnl.Controls.Add(ctl);
                                    ctl.Left = iLeft;
                                    ctl.Top = iTop;
                                    ctl.Anchor = AnchorStyles.Top | AnchorStyles.Bottom | AnchorStyles.Left;
                                    iLeft += ctl.Width + 2; //Incrementing panel Left for each control that is added.
                                }
                                else if (x.ControlType == "CHECKBOX")
                                {
                                    CheckBox ctl = new CheckBox();
                                    ctl.Name = x.ControlName;
                                    ctl.Text = x.ControlCaption;
                                    ctl.Visible = x.ControlVisible;
                                    ctl.Enabled = x.ControlEnabled;
                                    pnl.Controls.Add(ctl);
                                    ctl.Left = iLeft;
                                    ctl.Top = iTop;
                                    // iLeft is advanced before AutoSize is switched on, so spacing
                                    // uses the default width, not the fitted width.
                                    iLeft += ctl.Width + 2;
                                    ctl.Anchor = AnchorStyles.Top | AnchorStyles.Bottom | AnchorStyles.Left;
                                    ctl.AutoSize = x.ControlAutoSize;
                                    ctl.Checked = x.ControlCHECKED;

                                }
                                else if (x.ControlType == "COMBOBOX")
                                {
                                    ComboBox ctl = new ComboBox();
                                    ctl.Name = x.ControlName;
                                    // Setting Text first keeps a typed value visible in a combo
                                    // without options; SelectedIndex below replaces it when
                                    // options exist.
                                    ctl.Text = x.ControlValue;
                                    ctl.Visible = x.ControlVisible;
                                    ctl.Enabled = x.ControlEnabled;
                                    if (x.lstData != null) ctl.Items.AddRange(x.lstData);
                                    // This must run after AddRange: setting SelectedIndex on an
                                    // empty list throws for any index except -1. A combo without
                                    // options keeps the typed value as its text.
                                    if (x.lstData != null) ctl.SelectedIndex = x.selectedIndex;
                                    pnl.Controls.Add(ctl);
                                    ctl.Left = iLeft;
                                    ctl.Top = iTop;
                                    ctl.Anchor = AnchorStyles.Top | AnchorStyles.Bottom | AnchorStyles.Left;
                                    iLeft += ctl.Width + 2;
                                    ctl.AutoSize = true;
                                }
                                else if (x.ControlType == "BUTTON")
                                {
                                    Button ctl = new Button();
                                    ctl.Name = x.ControlName; ;
                                    ctl.Text = x.ControlCaption;
                                    ctl.Visible = x.ControlVisible;
                                    ctl.Enabled = x.ControlEnabled;
                                    ctl.Anchor = AnchorStyles.Top | AnchorStyles.Bottom | AnchorStyles.Left;
                                    // Every generated button goes to the same handler, which
                                    // forwards to ButtonClick.
                                    ctl.Click += new EventHandler(btnClick);
                                    pnl.Controls.Add(ctl);
                                    ctl.Left = iLeft;
                                    ctl.Top = iTop;
                                    iLeft += ctl.Width + 2;
                                    ctl.AutoSize = true;
                                }
                                else if (x.ControlType == "RADIO")
                                {
                                    // Each option gets its own RadioButton, and they all share one
                                    // name. A click checks only among the buttons of that name, so
                                    // other radio fields on the panel keep their choice, and getQry
                                    // adds only the checked one of each.
                                    for (int i = 0; x.lstData != null && i <= x.lstData.GetUpperBound(0); i++)
                                    {
                                        RadioButton ctl = new RadioButton();
                                        if (x.lstData[i] is clsValDescPair)
                                        {
                                            clsValDescPair pair = (clsValDescPair)x.lstData[i];
                                            ctl.Name = x.ControlName;
                                            ctl.Text = pair.Description;
                                            // The Tag holds the option value that getQry sends,
                                            // while Text shows the description.
                                            ctl.Tag = (string)pair.Value;
                                        }
                                        else
                                        {
                                            ctl.Name = x.ControlName;
                                            ctl.Text = (string)x.lstData[i];
                                            ctl.Tag = (string)x.lstData[i];
                                        }
                                        ctl.Visible = x.ControlVisible;
                                        ctl.Enabled = x.ControlEnabled;
                                        // AutoCheck is off so WinForms does not uncheck every
                                        // radio in the panel on a click; radioClick does the
                                        // checking by name instead.
                                        ctl.AutoCheck = false;
                                        ctl.Click += new EventHandler(radioClick);
                                        if (i == x.selectedIndex)
                                            ctl.Checked = true;
                                        pnl.Controls.Add(ctl);
                                        ctl.Left = iLeft;
                                        ctl.Top = iTop;
                                        iLeft += ctl.Width + 2;
                                        ctl.AutoSize = true;
                                    }
                                }
                                else
                                {
                                    // Labels show the value field, not the caption, so plain-text
                                    // pieces show their own text.
                                    Label ctl = new Label();
                                    ctl.Name = x.ControlName;
                                    ctl.Text = x.ControlValue;
                                    ctl.Visible = x.ControlVisible;
                                    ctl.Enabled = x.ControlEnabled;
                                    // A bracketed value replaces the label text and is put into
                                    // Tag, which is how getQry picks it up.
                                    if (x.FieldValue != null)
                                    {
                                        ctl.Tag = x.FieldValue;
                                        ctl.Text = x.FieldValue;
                                    }
                                    ctl.Left = iLeft;
                                    ctl.Top = iTop;
                                    ctl.Anchor = AnchorStyles.Top | AnchorStyles.Bottom | AnchorStyles.Left;
                                    pnl.Controls.Add(ctl);
                                    iLeft += ctl.Width + 2; //Incrementing panel Left for each control that is added.
                                }
                            }
                        }
                    }
                }
            }
            catch (Exception exc)
            {
                MethodBase mb = System.Reflection.MethodBase.GetCurrentMethod();
                UTIL.mdlLog.ErrorLog_Common(exc, mb);
            }
        }

        /// <summary>
        /// Forwards the click unchanged; the event has to have a subscriber before any generated
        /// button is clicked.
        /// </summary>
        private void btnClick(object sender, EventArgs e)
        {
            ButtonClick(sender, e);
        }

        /// <summary>
        /// Checks the clicked radio and unchecks every radio with the same name in the same parent,
        /// leaving radios of other fields as they were.
        /// </summary>
        private void radioClick(object sender, EventArgs e)
        {
            RadioButton rb = (RadioButton)sender;
            foreach (Control ctl in rb.Parent.Controls)
                if (ctl is RadioButton && ctl.Name == rb.Name)
                    ((RadioButton)ctl).Checked = ctl == rb;
        }

        /// <summary>
        /// Returns "" for a null row, a missing column or an error, so callers treat "" as no
        /// value.
        /// </summary>
        public string getValue(DataRow dr, string name)
        {
            string sval = "";
            try
            {
                if (dr != null)
                {
                    // A column found at position 0 fails the > 0 test; the loop below still finds
                    // it by comparing upper-cased names, e.g. name "id" matches column "ID".
                    if (dr.Table.Columns.IndexOf(name.ToLower()) > 0)
                    {
                        sval = dr[name].ToString();
                    }
                    else
                    {
                        for (int j = 0; j <= dr.Table.Columns.Count - 1; j++)
                        {
                            if (dr.Table.Columns[j].ToString().ToUpper() == name.ToUpper())
                            {
                                sval = dr[name].ToString();
                                break;
                            }
                        }
                    }
                }
            }
            catch (Exception exc)
            {
                MethodBase mb = System.Reflection.MethodBase.GetCurrentMethod();
                UTIL.mdlLog.ErrorLog_Common(exc, mb);
            }
            return sval;
        }

        /// <summary>
        /// Walks the panel's controls in collection order and writes "field|value~" for each
        /// visible one, e.g. txtFrom holding 1 and an unticked chkAll give "From|1~All|N".
        /// </summary>
        public string getQry(Panel pnl)
        {
            string qry = "";
            try
            {
                foreach (Control ctl in pnl.Controls)
                {
                    // The type test compares the exact class name, so subclasses and other control
                    // libraries' controls are left out, as are buttons.
                    if (ctl.Visible && ctl.GetType().Name.ToUpper() == "TEXTBOX")
                    {
                        qry += ctl.Name.Substring(3) + "|" + ctl.Text + "~";
                    }
                    else if (ctl.Visible && ctl.GetType().Name.ToUpper() == "COMBOBOX")
                    {
                        ComboBox cb = (ComboBox)ctl;
                        // A chosen option contributes its Value; a typed entry or plain-string
                        // option contributes the text.
                        if (cb.SelectedItem is clsValDescPair)
                        {
                            clsValDescPair pair = (clsValDescPair)cb.SelectedItem;
                            qry += ctl.Name.Substring(3) + "|" + pair.Value + "~";
                        }
                        else
                            qry += ctl.Name.Substring(3) + "|" + ctl.Text + "~";
                    }
                    else if (ctl.Visible && ctl.GetType().Name.ToUpper() == "RADIOBUTTON")
                    {
                        RadioButton rb = (RadioButton)ctl;
                        if (rb.Checked)
                        {
                            // Only the checked radio of each group is written, so a radio field
                            // adds at most one entry.
                            if (rb.Tag != null)
                                qry += ctl.Name.Substring(3) + "|" + (string)rb.Tag + "~";
                            else
                                qry += ctl.Name.Substring(3) + "|" + ctl.Text + "~";
                        }
                    }
                    else if (ctl.Visible && ctl.GetType().Name.ToUpper() == "CHECKBOX")
                    {
                        string sval = "Y";
                        CheckBox cb = (CheckBox)ctl;
                        if (!cb.Checked)
                            sval = "N";

                        qry += ctl.Name.Substring(3) + "|" + sval + "~";
                    }
                    else if (ctl.Visible && ctl.GetType().Name.ToUpper() == "LABEL")
                    {
                        Label lb = (Label)ctl;
                        // Labels take part only when their Tag is set, i.e. those created from a
                        // bracketed value; caption labels are left out.
                        if (mdlCommon.Conv2Str(lb.Tag) != "")
                            qry += ctl.Name.Substring(3) + "|" + lb.Tag + "~";
                    }
                }
                // Drops the trailing '~'; an empty panel returns "".
                if (qry.Length > 2)
                    qry = qry.Substring(0, qry.Length - 1);
            }
            catch (Exception exc)
            {
                MethodBase mb = System.Reflection.MethodBase.GetCurrentMethod();
                UTIL.mdlLog.ErrorLog_Common(exc, mb);
            }
            return qry;
        }

        /// <summary>
        /// Joins the second column of every row, each with a leading comma, e.g. rows A and B give
        /// ",A,B"; an empty table gives "".
        /// </summary>
        public string getQry(DataTable dt)
        {
            string qry = "";
            try
            {
                for (int i = 0; i < dt.Rows.Count; i++)
                {
                    qry += "," + mdlCommon.Conv2Str(dt.Rows[i][1]);
                }                
            }
            catch (Exception exc)
            {
                MethodBase mb = System.Reflection.MethodBase.GetCurrentMethod();
                UTIL.mdlLog.ErrorLog_Common(exc, mb);
            }
            return qry;
        }

        /// <summary>
        /// Writes "Column|value~" for every column in table order and keeps the trailing '~',
        /// unlike the panel version.
        /// </summary>
        public string getQry(DataRow dr)
        {
            string qry = "";
            try
            {
                for (int i = 0; i < dr.Table.Columns.Count; i++)
                {
                    qry += dr.Table.Columns[i].ColumnName + "|" + mdlCommon.Conv2Str(dr[i]) + "~";
                }
            }
            catch (Exception exc)
            {
                MethodBase mb = System.Reflection.MethodBase.GetCurrentMethod();
                UTIL.mdlLog.ErrorLog_Common(exc, mb);
            }
            return qry;
        }

        /// <summary>
        /// Sends data back to the control whose name, minus its three-letter prefix, equals the
        /// table name regardless of case.
        /// </summary>
        public void setQry(Panel pnl, DataTable dt, Form frm)
        {
            try
            {
                foreach (Control ctl in pnl.Controls)
                {
                    // A control name shorter than three characters throws here, and the catch then
                    // stops handling the remaining controls.
                    if (ctl.Name.Substring(3, ctl.Name.Length - 3).ToUpper() == dt.TableName.ToUpper())
                    {
                        if (ctl.Visible && ctl.GetType().Name.ToUpper() == "TEXTBOX")
                        {
                            // Text boxes and labels read row 0's "Msg" column, so an empty table
                            // throws and is logged.
                            ctl.Text = mdlCommon.Conv2Str(dt.Rows[0]["Msg"]);
                        }
                        else if (ctl.Visible && ctl.GetType().Name.ToUpper() == "COMBOBOX")
                        {
                            ComboBox cb = (ComboBox)ctl;
                            for (int i = 0; i < dt.Rows.Count; i++)
                            {
                                // Items are appended, not replaced, so calling this twice for a
                                // combo lists its options twice; column 1 and column 2 text of
                                // each row form each pair.
                                cb.Items.Add(new clsValDescPair(dt.Rows[i][1], mdlCommon.Conv2Str(dt.Rows[i][2])));
                            }
                        }
                        else if (ctl.Visible && ctl.GetType().Name.ToUpper() == "LABEL")
                        {
                            Label lb = (Label)ctl;
                            ctl.Text = mdlCommon.Conv2Str(dt.Rows[0]["Msg"]);
                            lb.AutoSize = true;
                            // After AutoSize changes the label's width, it is placed 5 pixels
                            // after the preceding control in tab order, and movecontrol then
                            // shifts the ones that follow.
                            Control nextCtl = pnl.GetNextControl(ctl, false);
                            if (nextCtl != null)
                            {   
                                ctl.Left = nextCtl.Left + nextCtl.Width + 5;
                            }
                            movecontrol(ctl, pnl);
                        }
                    }
                }
            }
            catch (Exception exc)
            {
                MethodBase mb = System.Reflection.MethodBase.GetCurrentMethod();
                UTIL.mdlLog.ErrorLog_Common(exc, mb);
            }
        }

        /// <summary>
        /// Walks forward in tab order from ctl and places each next control 5 pixels to the right
        /// of the one before, recursing until there is no next control.
        /// </summary>
        private void movecontrol(Control ctl, Panel pnl)
        {
            try
            {
                Control nextCtl = pnl.GetNextControl(ctl, true);
                if (nextCtl != null)
                {
                    // Recursion depth grows with the number of controls after ctl, one call per
                    // control.
                    nextCtl.Left = ctl.Left + ctl.Width + 5;
                    movecontrol(nextCtl, pnl);
                }
            }
            catch (Exception exc)
            {
                MethodBase mb = System.Reflection.MethodBase.GetCurrentMethod();
                UTIL.mdlLog.ErrorLog_Common(exc, mb);
            }
        }
    }
}
