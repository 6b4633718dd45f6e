// Part of the C1.Win.C1FlexGrid.C1FlexGrid stand-in: data binding (DataSource: DataTable, DataView, DataSet or a
// list; one column per field, one row per item, edits written back), the designer's ColumnInfo string, and saving
// to real files (SaveGrid: comma/tab text; SaveExcel: an Excel XML spreadsheet).
using System;
using System.Collections;
using System.ComponentModel;
using System.Data;
using System.Globalization;
using System.IO;
using System.Security;
using System.Text;

namespace C1.Win.C1FlexGrid
{
    public partial class C1FlexGrid
    {
        private object _dataSource;
        private IBindingList _boundList;

        public string DataMember { get; set; } = "";

        public object DataSource
        {
            get => _dataSource;
            set { _dataSource = value; Rebind(true); }
        }

        private IList BoundList()
        {
            object ds = _dataSource;
            if (ds is DataSet set) ds = DataMember.Length > 0 && set.Tables.Contains(DataMember) ? set.Tables[DataMember] : set.Tables.Count > 0 ? set.Tables[0] : null;
            if (ds is IListSource ls) ds = ls.GetList();
            return ds as IList;
        }

        private void Rebind(bool columns)
        {
            if (_boundList != null) _boundList.ListChanged -= OnListChanged;
            _boundList = null;
            var list = BoundList();
            if (list == null)
            {
                foreach (var r in RowList) r.DataSource = null;
                foreach (var c in ColList) c.DataMember = "";
                Invalidate();
                return;
            }
            _boundList = list as IBindingList;
            if (_boundList != null) _boundList.ListChanged += OnListChanged;
            bool old = _redraw; _redraw = false;
            if (columns)
            {
                var props = list is ITypedList tl ? tl.GetItemProperties(null) : list.Count > 0 ? TypeDescriptor.GetProperties(list[0]) : new PropertyDescriptorCollection(null);
                ColList.RemoveRange(Math.Min(Cols.Fixed, ColList.Count), ColList.Count - Math.Min(Cols.Fixed, ColList.Count));
                foreach (PropertyDescriptor pd in props)
                {
                    var c = new Column { Grid = this, Name = pd.Name, DataMember = pd.Name };
                    c.DataType = Nullable.GetUnderlyingType(pd.PropertyType) ?? pd.PropertyType;
                    ColList.Add(c);
                    if (Rows.Fixed > 0 && RowList.Count > 0) RowList[0].Cells[c] = pd.DisplayName;
                    else c.Caption = pd.DisplayName;
                }
            }
            FillRows(list);
            _redraw = old;
            if (_row >= RowList.Count || _row < Rows.Fixed) { _row = _rowSel = RowList.Count > Rows.Fixed ? Rows.Fixed : -1; }
            if (_col >= ColList.Count || _col < Cols.Fixed) { _col = _colSel = ColList.Count > Cols.Fixed ? Cols.Fixed : -1; }
            LayoutChanged();
            RaiseAfterDataRefresh();
        }

        private void FillRows(IList list)
        {
            int fixedRows = Math.Min(Rows.Fixed, RowList.Count);
            RowList.RemoveRange(fixedRows, RowList.Count - fixedRows);
            while (RowList.Count < Rows.Fixed) RowList.Add(new Row { Grid = this });
            foreach (object item in list) RowList.Add(new Row { Grid = this, DataSource = item });
        }

        private void OnListChanged(object sender, ListChangedEventArgs e)
        {
            if (e.ListChangedType == ListChangedType.ItemChanged) { Invalidate(); return; }
            bool cols = e.ListChangedType == ListChangedType.PropertyDescriptorAdded || e.ListChangedType == ListChangedType.PropertyDescriptorDeleted
                || e.ListChangedType == ListChangedType.PropertyDescriptorChanged;
            Rebind(cols);
        }

        private static object BoundValue(object item, string field)
        {
            if (item is DataRowView drv) return drv.Row.RowState == DataRowState.Detached || drv.Row.Table.Columns.Contains(field) ? drv[field] : null;
            return TypeDescriptor.GetProperties(item).Find(field, true)?.GetValue(item);
        }

        private static void SetBoundValue(object item, string field, object value)
        {
            if (item is DataRowView drv) { drv.BeginEdit(); drv[field] = value ?? DBNull.Value; drv.EndEdit(); }
            else TypeDescriptor.GetProperties(item).Find(field, true)?.SetValue(item, value);
        }

        /// <summary>The designer's column list: "count,fixed,...,Columns:i{Name:"x";Caption:"y";Width:n;Visible:False;...}" (tab separated).</summary>
        public string ColumnInfo
        {
            get
            {
                var sb = new StringBuilder().Append(Cols.Count).Append(',').Append(Cols.Fixed).Append(",0,0,0,").Append(Cols.DefaultSize).Append(",Columns:");
                for (int i = 0; i < ColList.Count; i++)
                {
                    var c = ColList[i];
                    sb.Append(i).Append('{');
                    if (c.Width >= 0) sb.Append("Width:").Append(c.Width).Append(';');
                    if (c.Name.Length > 0) sb.Append("Name:\"").Append(c.Name).Append("\";");
                    if (c.Caption.Length > 0) sb.Append("Caption:\"").Append(c.Caption).Append("\";");
                    if (!c.Visible) sb.Append("Visible:False;");
                    if (!c.AllowEditing) sb.Append("AllowEditing:False;");
                    if (c.DataType != null) sb.Append("DataType:").Append(c.DataType.FullName).Append(';');
                    sb.Append("}\t");
                }
                return sb.ToString();
            }
            set
            {
                if (string.IsNullOrEmpty(value)) return;
                int k = value.IndexOf("Columns:", StringComparison.Ordinal);
                string[] head = (k >= 0 ? value.Substring(0, k) : value).Split(',');
                if (head.Length > 0 && int.TryParse(head[0], out int count)) Cols.Count = count;
                if (head.Length > 1 && int.TryParse(head[1], out int fixedCols)) Cols.Fixed = fixedCols;
                if (k < 0) return;
                foreach (string entry in value.Substring(k + 8).Split('\t'))
                {
                    int b = entry.IndexOf('{');
                    if (b <= 0 || !int.TryParse(entry.Substring(0, b), out int idx) || idx >= ColList.Count) continue;
                    var c = ColList[idx];
                    foreach (string pair in entry.Substring(b + 1).TrimEnd('}').Split(';'))
                    {
                        int p = pair.IndexOf(':');
                        if (p <= 0) continue;
                        string key = pair.Substring(0, p).Trim(), v = pair.Substring(p + 1).Trim().Trim('"');
                        switch (key)
                        {
                            case "Width": if (int.TryParse(v, out int w)) c.Width = w; break;
                            case "Name": c.Name = v; break;
                            case "Caption": c.Caption = v; break;
                            case "Visible": c.Visible = !string.Equals(v, "False", StringComparison.OrdinalIgnoreCase); break;
                            case "AllowEditing": c.AllowEditing = !string.Equals(v, "False", StringComparison.OrdinalIgnoreCase); break;
                            case "AllowSorting": c.AllowSorting = !string.Equals(v, "False", StringComparison.OrdinalIgnoreCase); break;
                            case "DataType": c.DataType = Type.GetType(v); break;
                            case "Format": c.Format = v; break;
                            case "TextAlign": if (Enum.TryParse(v, out TextAlignEnum ta)) c.TextAlign = ta; break;
                        }
                    }
                }
            }
        }

        // --- saving ------------------------------------------------------------------------------
        private bool RowSaved(int r, FileFlags flags)
        {
            if (r < Rows.Fixed) return (flags & FileFlags.IncludeFixedCells) != 0;
            if ((flags & FileFlags.VisibleOnly) != 0 && !RowList[r].Visible) return false;
            if ((flags & FileFlags.SelectedRowsOnly) != 0 && _row >= 0) { var s = Selection; return r >= s.TopRow && r <= s.BottomRow; }
            return true;
        }

        private bool ColSaved(int c, FileFlags flags)
        {
            if (c < Cols.Fixed && (flags & FileFlags.IncludeFixedCells) == 0) return false;
            return (flags & FileFlags.VisibleOnly) == 0 || ColList[c].Visible;
        }

        private string CellText(int r, int c, FileFlags flags) => (flags & FileFlags.AsDisplayed) != 0 || r < Rows.Fixed ? GetDataDisplay(r, c) : Convert.ToString(GetData(r, c), CultureInfo.InvariantCulture) ?? "";

        /// <summary>Writes the grid as delimited text (TextComma: CSV, TextTab: tab separated).</summary>
        public void SaveGrid(string fileName, FileFormatEnum format, FileFlags flags) => SaveGrid(fileName, format, flags, Encoding.UTF8);

        public void SaveGrid(string fileName, FileFormatEnum format, FileFlags flags, Encoding encoding)
        {
            if (format == FileFormatEnum.Excel) { SaveExcel(fileName, "Sheet1", flags); return; }
            string sep = format == FileFormatEnum.TextTab ? "\t" : ",";
            var sb = new StringBuilder();
            for (int r = 0; r < RowList.Count; r++)
            {
                if (!RowSaved(r, flags)) continue;
                var line = new StringBuilder();
                for (int c = 0; c < ColList.Count; c++)
                {
                    if (!ColSaved(c, flags)) continue;
                    if (line.Length > 0 || c > FirstSavedCol(flags)) line.Append(sep);
                    string t = CellText(r, c, flags);
                    if (sep == "," && (t.Contains(",") || t.Contains("\"") || t.Contains("\n"))) t = "\"" + t.Replace("\"", "\"\"") + "\"";
                    line.Append(t);
                }
                sb.Append(line).Append("\r\n");
            }
            File.WriteAllText(fileName, sb.ToString(), encoding);
        }

        private int FirstSavedCol(FileFlags flags) { for (int c = 0; c < ColList.Count; c++) if (ColSaved(c, flags)) return c; return 0; }

        /// <summary>Writes the grid as an Excel (XML spreadsheet) workbook with one sheet.</summary>
        public void SaveExcel(string fileName, FileFlags flags) => SaveExcel(fileName, "Sheet1", flags);

        public void SaveExcel(string fileName, string sheetName, FileFlags flags)
        {
            var sb = new StringBuilder("<?xml version=\"1.0\"?>\n<?mso-application progid=\"Excel.Sheet\"?>\n");
            sb.Append("<Workbook xmlns=\"urn:schemas-microsoft-com:office:spreadsheet\" xmlns:ss=\"urn:schemas-microsoft-com:office:spreadsheet\">\n");
            sb.Append("<Worksheet ss:Name=\"").Append(SecurityElement.Escape(string.IsNullOrEmpty(sheetName) ? "Sheet1" : sheetName)).Append("\"><Table>\n");
            for (int r = 0; r < RowList.Count; r++)
            {
                if (!RowSaved(r, flags)) continue;
                sb.Append("<Row>");
                for (int c = 0; c < ColList.Count; c++)
                {
                    if (!ColSaved(c, flags)) continue;
                    object v = r < Rows.Fixed ? null : GetData(r, c);
                    bool num = v is int || v is long || v is short || v is decimal || v is double || v is float || v is byte;
                    sb.Append("<Cell><Data ss:Type=\"").Append(num ? "Number" : "String").Append("\">")
                      .Append(num ? Convert.ToString(v, CultureInfo.InvariantCulture) : SecurityElement.Escape(GetDataDisplay(r, c)))
                      .Append("</Data></Cell>");
                }
                sb.Append("</Row>\n");
            }
            sb.Append("</Table></Worksheet></Workbook>\n");
            File.WriteAllText(fileName, sb.ToString());
        }
    }
}
