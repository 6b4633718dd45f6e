// Stand-in for DevExpress.XtraGrid.Views.Grid.GridView: shows its GridControl's DataSource (DataTable, DataView or
// list) as rows and columns in the GridControl's WinForms DataGridView. Columns come from Columns (or from the data
// when none are defined), in VisibleIndex order with their captions, widths and display formats; a click on a
// header sorts; a row is focused/selected by click or keys; cell values are read by row handle (the displayed row
// index); footer totals, conditional formats and exports (text, xls, xlsx) work on the displayed rows.
using System;
using System.Collections;
using System.ComponentModel;
using System.Data;
using System.Drawing;
using System.Linq;
using System.Windows.Forms;
using DevExpress.Data;
using DevExpress.Utils;
using DevExpress.XtraEditors.Repository;
using DevExpress.XtraGrid.Columns;
using DevExpress.XtraGrid.Views.Base;

namespace DevExpress.XtraGrid.Views.Grid
{
    public partial class GridView : BaseView
    {
        private bool _building;
        private DataGridView _hooked;

        public GridView() { Columns = new GridColumnCollection(this); }
        public GridView(GridControl grid) : this() { GridControl = grid; }

        public GridColumnCollection Columns { get; }
        public GridViewAppearances Appearance { get; } = new GridViewAppearances();
        public GridOptionsBehavior OptionsBehavior { get; } = new GridOptionsBehavior();
        public GridOptionsCustomization OptionsCustomization { get; } = new GridOptionsCustomization();
        public GridOptionsFilter OptionsFilter { get; } = new GridOptionsFilter();
        public GridOptionsNavigation OptionsNavigation { get; } = new GridOptionsNavigation();
        public GridOptionsPrint OptionsPrint { get; } = new GridOptionsPrint();
        public GridOptionsSelection OptionsSelection { get; } = new GridOptionsSelection();
        public GridOptionsView OptionsView { get; } = new GridOptionsView();
        public StyleFormatConditionCollection FormatConditions { get; } = new StyleFormatConditionCollection();
        public GridGroupSummaryItemCollection GroupSummary { get; } = new GridGroupSummaryItemCollection();
        public ScrollVisibility HorzScrollVisibility { get; set; } = ScrollVisibility.Auto;
        public ScrollVisibility VertScrollVisibility { get; set; } = ScrollVisibility.Auto;
        public GroupFooterShowMode GroupFooterShowMode { get; set; }
        public ShowButtonModeEnum ShowButtonMode { get; set; }
        public int IndicatorWidth { get; set; } = -1;
        public string PaintStyleName { get; set; } = "";
        public bool ActiveFilterEnabled { get; set; } = true;

        public event FocusedRowChangedEventHandler FocusedRowChanged;
        /// <summary>Raised as each row is drawn: the handler sets the row's colours and font in e.Appearance.</summary>
        public event RowStyleEventHandler RowStyle;
        public event EventHandler Click;
        public event EventHandler DoubleClick;
        public event MouseEventHandler MouseDown;
        public event MouseEventHandler MouseUp;
        public event MouseEventHandler MouseMove;
        public event EventHandler MouseLeave;

        internal DataGridView Dgv => GridControl?.Grid;

        // --- binding ---------------------------------------------------------------------
        protected internal override void OnGridControlChanged()
        {
            var g = Dgv;
            if (g != null && g != _hooked)
            {
                _hooked = g;
                int prev = GridControl.InvalidRowHandle;
                g.CurrentCellChanged += (s, e) =>
                {
                    int now = FocusedRowHandle;
                    if (now != prev) { int p = prev; prev = now; FocusedRowChanged?.Invoke(this, new FocusedRowChangedEventArgs(p, now)); }
                };
                g.CellFormatting += OnCellFormatting;
                g.CellContentClick += OnCellContentClick;
                g.Click += (s, e) => Click?.Invoke(this, e);
                g.DoubleClick += (s, e) => DoubleClick?.Invoke(this, e);
                g.MouseDown += (s, e) => MouseDown?.Invoke(this, e);
                g.MouseUp += (s, e) => MouseUp?.Invoke(this, e);
                g.MouseMove += (s, e) => MouseMove?.Invoke(this, e);
                g.MouseLeave += (s, e) => MouseLeave?.Invoke(this, e);
                g.Sorted += (s, e) => GridControl.Footer.Invalidate();
                g.Scroll += (s, e) => GridControl.Footer.Invalidate();
                g.ColumnWidthChanged += (s, e) => { if (!_building && e.Column.Tag is GridColumn c) c.Width = e.Column.Width; GridControl.Footer.Invalidate(); };
                GridControl.Footer.Paint += PaintFooter;
                g.Paint += (s, e) => { if (OptionsView.ShowFooter) GridControl.Footer.Invalidate(); };
            }
            Bind();
        }

        protected internal override void OnDataSourceChanged() => Bind();
        public override void RefreshData() => Bind();
        /// <summary>Restores the whole layout saved by SaveLayoutToXml.</summary>
        public void RestoreLayoutFromXml(string xmlFile) => RestoreLayoutFromXml(xmlFile, OptionsLayoutBase.FullLayout);
        public override void EndInit() => Bind();

        internal void OnColumnsChanged() { if (!_building) BuildColumns(); }

        private void Bind()
        {
            var g = Dgv;
            if (g == null || GridControl.MainView != this) return;
            if (Columns.Count == 0 && DataSource != null && OptionsBehavior.AutoPopulateColumns) PopulateColumns();
            g.AutoGenerateColumns = false;
            UpdateFieldTypes();
            BuildColumns();
            var source = DataSource;
            if (!ReferenceEquals(g.DataSource, source)) g.DataSource = source;
            else if (source != null) (g.BindingContext?[source] as CurrencyManager)?.Refresh();
            ApplyAppearance();
            UpdateFooter();
        }

        private void BuildColumns()
        {
            var g = Dgv;
            if (g == null) return;
            ApplyUnboundColumns();
            _building = true;
            try
            {
                g.Columns.Clear();
                foreach (var c in Columns.Where(x => x.Visible).OrderBy(x => x.VisibleIndex))
                {
                    DataGridViewColumn dc = c.ColumnEdit is RepositoryItemCheckEdit ? new DataGridViewCheckBoxColumn()
                        : c.ColumnEdit is RepositoryItemButtonEdit ? new DataGridViewButtonColumn { FlatStyle = FlatStyle.Popup }
                        : (DataGridViewColumn)new DataGridViewTextBoxColumn();
                    dc.Name = string.IsNullOrEmpty(c.Name) ? c.FieldName : c.Name;
                    dc.DataPropertyName = c.FieldName;
                    dc.HeaderText = c.Caption;
                    dc.Width = Math.Max(c.Width, 5);
                    dc.Tag = c;
                    dc.SortMode = OptionsCustomization.AllowSort && c.OptionsColumn.AllowSort ? DataGridViewColumnSortMode.Automatic : DataGridViewColumnSortMode.NotSortable;
                    dc.ReadOnly = !OptionsBehavior.Editable || OptionsBehavior.ReadOnly || !c.OptionsColumn.AllowEdit || c.OptionsColumn.ReadOnly;
                    dc.Frozen = c.Fixed == FixedStyle.Left;
                    string f = c.DisplayFormat.FormatString ?? "";
                    if (f.StartsWith("{0:") && f.EndsWith("}")) f = f.Substring(3, f.Length - 4);
                    if (f.Length > 0 && c.DisplayFormat.FormatType != FormatType.None) dc.DefaultCellStyle.Format = f;
                    if (IsNumeric(c.ColumnType) && c.AppearanceCell.TextOptions.HAlignment == HorzAlignment.Default)
                        dc.DefaultCellStyle.Alignment = DataGridViewContentAlignment.MiddleRight;
                    if (c.AppearanceCell.Options.UseTextOptions || c.AppearanceCell.TextOptions.HAlignment == HorzAlignment.Far)
                        dc.DefaultCellStyle.Alignment = c.AppearanceCell.TextOptions.HAlignment == HorzAlignment.Far ? DataGridViewContentAlignment.MiddleRight
                            : c.AppearanceCell.TextOptions.HAlignment == HorzAlignment.Center ? DataGridViewContentAlignment.MiddleCenter : DataGridViewContentAlignment.MiddleLeft;
                    g.Columns.Add(dc);
                }
                g.ReadOnly = !OptionsBehavior.Editable || OptionsBehavior.ReadOnly;
                g.MultiSelect = OptionsSelection.MultiSelect;
                g.AllowUserToResizeColumns = OptionsCustomization.AllowColumnResizing;
                g.AllowUserToOrderColumns = OptionsCustomization.AllowColumnMoving;
                g.RowHeadersVisible = OptionsView.ShowIndicator;
                g.ScrollBars = HorzScrollVisibility == ScrollVisibility.Never ? (VertScrollVisibility == ScrollVisibility.Never ? ScrollBars.None : ScrollBars.Vertical)
                    : VertScrollVisibility == ScrollVisibility.Never ? ScrollBars.Horizontal : ScrollBars.Both;
            }
            finally { _building = false; }
            GridControl.Footer.Visible = OptionsView.ShowFooter;
        }

        /// <summary>Makes one column per field of the data source (DataTable columns or the list items' properties).</summary>
        public void PopulateColumns() => PopulateColumns(DataSource);

        /// <summary>Makes one column per field of the given data source (none for an object without fields).</summary>
        public void PopulateColumns(object dataSource)
        {
            _building = true;
            try
            {
                Columns.Clear();
                int i = 0;
                foreach (PropertyDescriptor pd in FieldDescriptors(dataSource))
                {
                    var c = new GridColumn { FieldName = pd.Name, Name = "col" + pd.Name, ColumnType = pd.PropertyType };
                    Columns.Add(c);
                    c.VisibleIndex = i++;
                }
            }
            finally { _building = false; }
            BuildColumns();
        }

        private static bool IsNumeric(Type t)
        {
            t = Nullable.GetUnderlyingType(t) ?? t;
            return t == typeof(int) || t == typeof(long) || t == typeof(short) || t == typeof(decimal) || t == typeof(double) || t == typeof(float) || t == typeof(byte);
        }

        private PropertyDescriptorCollection FieldDescriptors() => FieldDescriptors(DataSource);

        private static PropertyDescriptorCollection FieldDescriptors(object ds)
        {
            if (ds is DataSet set && set.Tables.Count > 0) ds = set.Tables[0];
            if (ds is IListSource ls) ds = ls.GetList();
            if (ds is ITypedList tl) return tl.GetItemProperties(null);
            if (ds is IList list) return list.Count > 0 && list[0] != null ? TypeDescriptor.GetProperties(list[0]) : new PropertyDescriptorCollection(null);
            if (ds != null) return TypeDescriptor.GetProperties(ds);
            return new PropertyDescriptorCollection(null);
        }

        private void UpdateFieldTypes()
        {
            foreach (PropertyDescriptor pd in FieldDescriptors())
            {
                var c = Columns.ColumnByFieldName(pd.Name);
                if (c != null) c.ColumnType = pd.PropertyType;
            }
        }

        // --- rows and cells ------------------------------------------------------------------
        public int RowCount => Dgv?.Rows.Count ?? 0;

        public bool IsValidRowHandle(int rowHandle) => rowHandle >= 0 && rowHandle < RowCount;

        public int FocusedRowHandle
        {
            get { var g = Dgv; return g?.CurrentCell != null ? g.CurrentCell.RowIndex : GridControl.InvalidRowHandle; }
            set
            {
                var g = Dgv;
                if (g == null || !IsValidRowHandle(value)) return;
                int col = g.CurrentCell?.ColumnIndex ?? g.Columns.Cast<DataGridViewColumn>().FirstOrDefault(c => c.Visible)?.Index ?? -1;
                if (col < 0) return;
                g.CurrentCell = g.Rows[value].Cells[col];
                g.ClearSelection();
                g.Rows[value].Selected = true;
            }
        }

        public GridColumn FocusedColumn
        {
            get => Dgv?.CurrentCell?.OwningColumn?.Tag as GridColumn;
            set
            {
                var g = Dgv;
                if (g == null || value == null || g.CurrentCell == null) return;
                var dc = g.Columns.Cast<DataGridViewColumn>().FirstOrDefault(c => c.Tag == value);
                if (dc != null) g.CurrentCell = g.Rows[g.CurrentCell.RowIndex].Cells[dc.Index];
            }
        }

        public object GetRow(int rowHandle) => IsValidRowHandle(rowHandle) ? Dgv.Rows[rowHandle].DataBoundItem : null;
        public DataRow GetDataRow(int rowHandle) => (GetRow(rowHandle) as DataRowView)?.Row;
        public object GetFocusedRow() => GetRow(FocusedRowHandle);
        public DataRow GetFocusedDataRow() => GetDataRow(FocusedRowHandle);

        public int[] GetSelectedRows() =>
            Dgv == null ? new int[0] : Dgv.SelectedRows.Cast<DataGridViewRow>().Select(r => r.Index)
                .Union(Dgv.SelectedCells.Cast<DataGridViewCell>().Select(c => c.RowIndex)).Distinct().OrderBy(i => i).ToArray();

        public object GetRowCellValue(int rowHandle, GridColumn column) => column == null ? null : GetRowCellValue(rowHandle, column.FieldName);

        public object GetRowCellValue(int rowHandle, string fieldName)
        {
            object item = GetRow(rowHandle);
            if (item == null) return null;
            if (item is DataRowView drv) return drv.Row.Table.Columns.Contains(fieldName) ? drv[fieldName] : null;
            return TypeDescriptor.GetProperties(item).Find(fieldName, true)?.GetValue(item);
        }

        public void SetRowCellValue(int rowHandle, GridColumn column, object value) => SetRowCellValue(rowHandle, column?.FieldName, value);

        public void SetRowCellValue(int rowHandle, string fieldName, object value)
        {
            object item = GetRow(rowHandle);
            if (item is DataRowView drv) drv[fieldName] = value ?? DBNull.Value;
            else if (item != null) TypeDescriptor.GetProperties(item).Find(fieldName, true)?.SetValue(item, value);
            Dgv?.InvalidateRow(rowHandle);
        }

        public string GetRowCellDisplayText(int rowHandle, GridColumn column) =>
            column == null ? "" : column.DisplayFormat.GetDisplayText(GetRowCellValue(rowHandle, column.FieldName));

        public string GetRowCellDisplayText(int rowHandle, string fieldName) =>
            GetRowCellDisplayText(rowHandle, Columns.ColumnByFieldName(fieldName) ?? new GridColumn { FieldName = fieldName });

        public void BestFitColumns()
        {
            Dgv?.AutoResizeColumns(DataGridViewAutoSizeColumnsMode.AllCells);
            if (Dgv != null) foreach (DataGridViewColumn dc in Dgv.Columns) if (dc.Tag is GridColumn c) c.Width = dc.Width;
        }

        public void SelectRow(int rowHandle) { if (IsValidRowHandle(rowHandle)) Dgv.Rows[rowHandle].Selected = true; }
        public void ClearSelection() => Dgv?.ClearSelection();
        public void MoveFirst() => FocusedRowHandle = 0;
        public void MoveLast() => FocusedRowHandle = RowCount - 1;

        /// <summary>The columns shown, in display order.</summary>
        public GridColumn[] VisibleColumnsInOrder() =>
            Dgv == null ? Columns.Where(c => c.Visible).OrderBy(c => c.VisibleIndex).ToArray()
                : Dgv.Columns.Cast<DataGridViewColumn>().Where(c => c.Visible).OrderBy(c => c.DisplayIndex).Select(c => c.Tag as GridColumn).Where(c => c != null).ToArray();

        // --- appearance, conditional formats, footer ------------------------------------------------
        private static void Copy(AppearanceObject a, DataGridViewCellStyle s)
        {
            if (a.Options.UseBackColor && !a.BackColor.IsEmpty) s.BackColor = Color.FromArgb(255, a.BackColor);
            if (a.Options.UseForeColor && !a.ForeColor.IsEmpty) s.ForeColor = a.ForeColor;
            if (a.Options.UseFont && a.Font != null) s.Font = a.Font;
        }

        private void ApplyAppearance()
        {
            var g = Dgv;
            g.EnableHeadersVisualStyles = false;
            Copy(Appearance.HeaderPanel, g.ColumnHeadersDefaultCellStyle);
            Copy(Appearance.Row, g.DefaultCellStyle);
            if (OptionsView.EnableAppearanceOddRow) Copy(Appearance.OddRow, g.RowsDefaultCellStyle);
            if (OptionsView.EnableAppearanceEvenRow) Copy(Appearance.EvenRow, g.AlternatingRowsDefaultCellStyle);
            var sel = Appearance.FocusedRow.Options.UseBackColor ? Appearance.FocusedRow : Appearance.SelectedRow;
            if (sel.Options.UseBackColor && !sel.BackColor.IsEmpty) g.DefaultCellStyle.SelectionBackColor = Color.FromArgb(255, sel.BackColor);
            if (sel.Options.UseForeColor && !sel.ForeColor.IsEmpty) g.DefaultCellStyle.SelectionForeColor = sel.ForeColor;
            if (Appearance.Empty.Options.UseBackColor && !Appearance.Empty.BackColor.IsEmpty) g.BackgroundColor = Color.FromArgb(255, Appearance.Empty.BackColor);
            if (Appearance.FooterPanel.Options.UseBackColor) GridControl.Footer.BackColor = Color.FromArgb(255, Appearance.FooterPanel.BackColor);
            if (Appearance.FooterPanel.Options.UseForeColor) GridControl.Footer.ForeColor = Appearance.FooterPanel.ForeColor;
        }

        /// <summary>
        /// Columns with an UnboundExpression (e.g. "[Qty] * [Rate]") that the data table lacks become computed columns of
        /// the table (DataColumn.Expression, of the column's UnboundType), so every row shows its result.
        /// </summary>
        private void ApplyUnboundColumns()
        {
            object ds = DataSource;
            var table = ds as DataTable ?? (ds as DataView)?.Table ?? ((ds as DataSet)?.Tables.Count > 0 ? ((DataSet)ds).Tables[0] : null);
            if (table == null) return;
            foreach (var c in Columns)
            {
                if (c.UnboundType == UnboundColumnType.Bound || string.IsNullOrEmpty(c.FieldName)) continue;
                var dcol = table.Columns[c.FieldName];
                if (dcol != null && string.IsNullOrEmpty(dcol.Expression)) continue;   // a real data column
                if (string.IsNullOrEmpty(c.UnboundExpression)) { if (dcol != null) table.Columns.Remove(dcol); continue; }
                try
                {
                    if (dcol == null) table.Columns.Add(c.FieldName, UnboundClrType(c.UnboundType), c.UnboundExpression);
                    else if (dcol.Expression != c.UnboundExpression) dcol.Expression = c.UnboundExpression;
                }
                catch (Exception ex) when (ex is EvaluateException || ex is SyntaxErrorException || ex is InvalidCastException || ex is ArgumentException)
                {
                    MessageBox.Show(c.Caption + ": " + ex.Message, "Expression", MessageBoxButtons.OK, MessageBoxIcon.Warning);
                }
            }
        }

        private static Type UnboundClrType(UnboundColumnType t)
        {
            switch (t)
            {
                case UnboundColumnType.Integer: return typeof(int);
                case UnboundColumnType.Decimal: return typeof(decimal);
                case UnboundColumnType.DateTime: return typeof(DateTime);
                case UnboundColumnType.Boolean: return typeof(bool);
                case UnboundColumnType.String: return typeof(string);
                default: return typeof(object);
            }
        }

        /// <summary>A click on a button cell focuses its row and raises the column's button editor Click (sender: a ButtonEdit
        /// holding the cell's text).</summary>
        private void OnCellContentClick(object sender, DataGridViewCellEventArgs e)
        {
            if (e.RowIndex < 0 || e.ColumnIndex < 0) return;
            if (!(Dgv.Columns[e.ColumnIndex].Tag is GridColumn col) || !(col.ColumnEdit is RepositoryItemButtonEdit rb)) return;
            Dgv.CurrentCell = Dgv.Rows[e.RowIndex].Cells[e.ColumnIndex];
            var editor = new DevExpress.XtraEditors.ButtonEdit { Name = "" };
            editor.Text = Convert.ToString(Dgv.Rows[e.RowIndex].Cells[e.ColumnIndex].FormattedValue);
            rb.RaiseClick(editor);
        }

        private void OnCellFormatting(object sender, DataGridViewCellFormattingEventArgs e)
        {
            if (e.RowIndex < 0 || e.ColumnIndex < 0) return;
            if (RowStyle != null)
            {
                var rs = new RowStyleEventArgs(e.RowIndex);
                RowStyle(this, rs);
                if (rs.Appearance.Options.UseBackColor) e.CellStyle.BackColor = Color.FromArgb(255, rs.Appearance.BackColor);
                if (rs.Appearance.Options.UseForeColor) e.CellStyle.ForeColor = rs.Appearance.ForeColor;
                if (rs.Appearance.Options.UseFont) e.CellStyle.Font = rs.Appearance.Font;
            }
            if (FormatConditions.Count == 0) return;
            var col = Dgv.Columns[e.ColumnIndex].Tag as GridColumn;
            foreach (var fc in FormatConditions)
            {
                if (fc.Column == null || !(fc.ApplyToRow || fc.Column == col)) continue;
                if (!fc.Meets(GetRowCellValue(e.RowIndex, fc.Column.FieldName))) continue;
                if (fc.Appearance.Options.UseBackColor) e.CellStyle.BackColor = Color.FromArgb(255, fc.Appearance.BackColor);
                if (fc.Appearance.Options.UseForeColor) e.CellStyle.ForeColor = fc.Appearance.ForeColor;
                if (fc.Appearance.Options.UseFont) e.CellStyle.Font = fc.Appearance.Font;
            }
        }

        /// <summary>Recomputes every column's footer total over the rows shown.</summary>
        public void UpdateFooter()
        {
            ComputeSummaries();
            GridControl?.Footer.Invalidate();
        }

        private void ComputeSummaries()
        {
            foreach (var c in Columns)
            {
                var si = c.SummaryItem;
                if (si.SummaryType == SummaryItemType.None) { si.SummaryValue = null; continue; }
                var values = Enumerable.Range(0, RowCount).Select(r => GetRowCellValue(r, string.IsNullOrEmpty(si.FieldName) ? c.FieldName : si.FieldName))
                    .Where(v => v != null && !(v is DBNull)).ToList();
                var nums = values.Select(v => { decimal d; return decimal.TryParse(Convert.ToString(v), out d) ? (decimal?)d : null; }).Where(d => d.HasValue).Select(d => d.Value).ToList();
                switch (si.SummaryType)
                {
                    case SummaryItemType.Count: si.SummaryValue = values.Count; break;
                    case SummaryItemType.Sum: si.SummaryValue = nums.Sum(); break;
                    case SummaryItemType.Min: si.SummaryValue = nums.Count > 0 ? (object)nums.Min() : null; break;
                    case SummaryItemType.Max: si.SummaryValue = nums.Count > 0 ? (object)nums.Max() : null; break;
                    case SummaryItemType.Average: si.SummaryValue = nums.Count > 0 ? (object)nums.Average() : null; break;
                }
            }
        }

        private void PaintFooter(object sender, PaintEventArgs e)
        {
            var g = Dgv;
            if (g == null || GridControl.MainView != this) return;
            ComputeSummaries();
            foreach (DataGridViewColumn dc in g.Columns)
            {
                if (!(dc.Tag is GridColumn c) || !dc.Visible) continue;
                string text = c.SummaryItem.GetDisplayText();
                if (text.Length == 0) continue;
                var r = g.GetColumnDisplayRectangle(dc.Index, true);
                if (r.Width <= 0) continue;
                TextRenderer.DrawText(e.Graphics, text, g.Font, new Rectangle(r.X, 2, r.Width - 2, GridControl.Footer.Height - 4),
                    GridControl.Footer.ForeColor, TextFormatFlags.Right | TextFormatFlags.VerticalCenter | TextFormatFlags.EndEllipsis);
            }
        }


        // --- export ------------------------------------------------------------------------
        public void ExportToText(string filePath) => GridExport.WriteText(this, filePath, "\t");
        public void ExportToCsv(string filePath) => GridExport.WriteText(this, filePath, ",");
        public void ExportToXls(string filePath) => GridExport.WriteXls(this, filePath);
        public void ExportToXlsx(string filePath) => GridExport.WriteXlsx(this, filePath);
    }
}
