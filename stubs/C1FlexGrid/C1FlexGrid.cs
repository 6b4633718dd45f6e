// Stand-in for C1.Win.C1FlexGrid.C1FlexGrid (ComponentOne FlexGrid for WinForms): a grid of rows and columns with
// fixed (header) rows/columns, cell data, named cell styles, selection, in-cell editing, sorting by header click,
// column resizing, data binding (DataSource) and export (SaveGrid, SaveExcel). This file: data, cells and the API;
// C1FlexGrid.View.cs draws it and handles mouse/keys/editing; C1FlexGrid.Data.cs binds and saves.
// C1FlexGrid.MouseRow.cs holds MouseRow.
using System;
using System.Collections.Generic;
using System.ComponentModel;
using System.Drawing;
using System.Windows.Forms;

namespace C1.Win.C1FlexGrid
{
    public partial class C1FlexGrid : ScrollableControl, ISupportInitialize
    {
        internal readonly List<Row> RowList = new List<Row>();
        internal readonly List<Column> ColList = new List<Column>();
        private readonly Dictionary<(Row, Column), CellStyle> _cellStyles = new Dictionary<(Row, Column), CellStyle>();
        private readonly Dictionary<(Row, Column), object> _cellUserData = new Dictionary<(Row, Column), object>();
        private CellStyleCollection _styles;
        private bool _redraw = true;
        private int _row = -1, _col = -1, _rowSel = -1, _colSel = -1;

        public event RowColEventHandler BeforeEdit;
        public event RowColEventHandler StartEdit;
        public event RowColEventHandler AfterEdit;
        public event ValidateEditEventHandler ValidateEdit;
        public event RowColEventHandler CellButtonClick;
        public event RowColEventHandler AfterResizeColumn;
        public event SortColEventHandler BeforeSort;
        public event SortColEventHandler AfterSort;
        public event EventHandler RowColChange;
        public event EventHandler SelChange;
        public event EventHandler AfterDataRefresh;

        public C1FlexGrid()
        {
            SetStyle(ControlStyles.AllPaintingInWmPaint | ControlStyles.OptimizedDoubleBuffer | ControlStyles.UserPaint | ControlStyles.ResizeRedraw | ControlStyles.Selectable, true);
            Rows = new RowCollection(this);
            Cols = new ColumnCollection(this);
            Styles = new CellStyleCollection();
            AutoScroll = true;
            BackColor = SystemColors.Window;
            Rows.Count = 50;
            Cols.Count = 10;
            if (Rows.Count > 1) { _row = _rowSel = 1; }
            if (Cols.Count > 1) { _col = _colSel = 1; }
        }

        public RowCollection Rows { get; }
        public ColumnCollection Cols { get; }

        public CellStyleCollection Styles
        {
            get => _styles;
            set { _styles = value ?? new CellStyleCollection(); _styles.ChangedEvent += (s, e) => Invalidate(); Invalidate(); }
        }

        // --- grid settings -------------------------------------------------------------------
        public bool AllowEditing { get; set; } = true;
        public bool AllowAddNew { get; set; }
        public bool AllowDelete { get; set; }
        public AllowResizingEnum AllowResizing { get; set; } = AllowResizingEnum.Columns;
        public AllowDraggingEnum AllowDragging { get; set; } = AllowDraggingEnum.Columns;
        public AllowSortingEnum AllowSorting { get; set; } = AllowSortingEnum.SingleColumn;
        public AllowMergingEnum AllowMerging { get; set; }
        public AutoSearchEnum AutoSearch { get; set; }
        public int AutoSearchDelay { get; set; } = 2;
        public bool AutoClipboard { get; set; }
        public bool ExtendLastCol { get; set; }
        public FocusRectEnum FocusRect { get; set; } = FocusRectEnum.Light;
        public HighLightEnum HighLight { get; set; } = HighLightEnum.Always;
        public SelectionModeEnum SelectionMode { get; set; }
        public ShowButtonsEnum ShowButtons { get; set; }
        public bool ShowCellLabels { get; set; }
        public KeyActionEnum KeyActionEnter { get; set; } = KeyActionEnum.MoveDown;
        public KeyActionEnum KeyActionTab { get; set; } = KeyActionEnum.None;
        public ScrollBars ScrollBars { get; set; } = ScrollBars.Both;
        public Util.BaseControls.BorderStyleEnum BorderStyle { get; set; } = Util.BaseControls.BorderStyleEnum.Fixed3D;

        /// <summary>False stops painting while many changes are made; True paints again.</summary>
        public bool Redraw { get => _redraw; set { _redraw = value; if (value) LayoutChanged(); } }

        public void BeginInit() { }
        public void EndInit() => LayoutChanged();

        // --- cursor and selection ---------------------------------------------------------------
        public int Row { get => _row; set => Select(value, _col < 0 ? Cols.Fixed : _col); }
        public int Col { get => _col; set => Select(_row < 0 ? Rows.Fixed : _row, value); }
        public int RowSel { get => _rowSel; set { _rowSel = value; Invalidate(); SelChange?.Invoke(this, EventArgs.Empty); } }
        public int ColSel { get => _colSel; set { _colSel = value; Invalidate(); SelChange?.Invoke(this, EventArgs.Empty); } }

        public CellRange Selection
        {
            get
            {
                if (_row < 0) return new CellRange(this, -1, -1, -1, -1);
                bool rows = SelectionMode == SelectionModeEnum.Row || SelectionMode == SelectionModeEnum.RowRange || SelectionMode == SelectionModeEnum.ListBox;
                var r = rows ? new CellRange(this, _row, Cols.Fixed, _rowSel, Cols.Count - 1) : new CellRange(this, _row, _col, _rowSel, _colSel);
                r.Normalize();
                return r;
            }
        }

        public new void Select(int row, int col) => Select(row, col, row, col, true);
        public void Select(int row, int col, bool show) => Select(row, col, row, col, show);
        public void Select(int row1, int col1, int row2, int col2) => Select(row1, col1, row2, col2, true);
        public void Select(CellRange rg, bool show) => Select(rg.r1, rg.c1, rg.r2, rg.c2, show);
        public void Select(CellRange rg) => Select(rg.r1, rg.c1, rg.r2, rg.c2, true);

        public void Select(int row1, int col1, int row2, int col2, bool show)
        {
            FinishEditing();
            bool moved = row1 != _row || col1 != _col;
            _row = row1; _col = col1; _rowSel = row2; _colSel = col2;
            if (show && row1 >= 0 && col1 >= 0) ShowCell(row1, col1);
            Invalidate();
            if (moved) RowColChange?.Invoke(this, EventArgs.Empty);
            SelChange?.Invoke(this, EventArgs.Empty);
        }

        internal bool IsSelected(RowCol rc)
        {
            var s = Selection;
            return rc is Row r ? r.Index >= s.TopRow && r.Index <= s.BottomRow : rc.Index >= s.LeftCol && rc.Index <= s.RightCol;
        }

        // --- cells ------------------------------------------------------------------------------
        public object this[int row, int col] { get => GetData(row, col); set => SetData(row, col, value); }
        public object this[int row, string colName] { get => GetData(row, Cols.IndexOf(colName)); set => SetData(row, Cols.IndexOf(colName), value); }

        public object GetData(int row, int col)
        {
            if (!Valid(row, col)) return null;
            var r = RowList[row]; var c = ColList[col];
            if (r.DataSource != null && c.DataMember.Length > 0) return BoundValue(r.DataSource, c.DataMember);
            if (r.Cells.TryGetValue(c, out var v)) return v;
            if (row == 0 && Rows.Fixed > 0 && c.StoredCaption.Length > 0) return c.StoredCaption;
            return null;
        }

        public bool SetData(int row, int col, object value) => SetData(row, col, value, true);

        public bool SetData(int row, int col, object value, bool coerce)
        {
            if (!Valid(row, col)) return false;
            var r = RowList[row]; var c = ColList[col];
            if (coerce && value != null && !(value is DBNull) && c.DataType != null && row >= Rows.Fixed && value.GetType() != c.DataType)
            {
                try { value = Convert.ChangeType(value, Nullable.GetUnderlyingType(c.DataType) ?? c.DataType); }
                catch (Exception) { if (value is string s && s.Length == 0) value = null; else return false; }
            }
            if (r.DataSource != null && c.DataMember.Length > 0) SetBoundValue(r.DataSource, c.DataMember, value);
            else r.Cells[c] = value;
            if (_redraw) Invalidate();
            return true;
        }

        /// <summary>The cell's text as shown: formatted by the column's or cell style's Format.</summary>
        public string GetDataDisplay(int row, int col)
        {
            object v = GetData(row, col);
            if (v == null || v is DBNull) return "";
            string f = null;
            if (row >= Rows.Fixed)
            {
                var cs = GetCellStyle(row, col);
                f = cs != null && cs.Format.Length > 0 ? cs.Format : ColList[col].Format;
            }
            if (!string.IsNullOrEmpty(f) && v is IFormattable fm)
            {
                try { return fm.ToString(f, null); } catch (FormatException) { }
            }
            if (v is bool b) return b ? "True" : "False";
            return Convert.ToString(v);
        }

        public object GetUserData(int row, int col) => Valid(row, col) && _cellUserData.TryGetValue((RowList[row], ColList[col]), out var v) ? v : null;
        public void SetUserData(int row, int col, object value) { if (Valid(row, col)) _cellUserData[(RowList[row], ColList[col])] = value; }

        public CellStyle GetCellStyle(int row, int col) => Valid(row, col) && _cellStyles.TryGetValue((RowList[row], ColList[col]), out var s) ? s : null;

        public void SetCellStyle(int row, int col, CellStyle style)
        {
            if (!Valid(row, col)) return;
            if (style == null) _cellStyles.Remove((RowList[row], ColList[col])); else _cellStyles[(RowList[row], ColList[col])] = style;
            if (_redraw) Invalidate();
        }

        public void SetCellStyle(int row, int col, string styleName) => SetCellStyle(row, col, Styles[styleName]);

        public CellRange GetCellRange(int row, int col) => new CellRange(this, row, col, row, col);
        public CellRange GetCellRange(int row1, int col1, int row2, int col2) => new CellRange(this, row1, col1, row2, col2);

        internal bool Valid(int row, int col) => row >= 0 && col >= 0 && row < RowList.Count && col < ColList.Count;

        /// <summary>The first row (from rowStart) whose cell in col shows the text; -1 if none.</summary>
        public int FindRow(string text, int rowStart, int col, bool caseSensitive, bool fullMatch, bool wrap)
        {
            var cmp = caseSensitive ? StringComparison.Ordinal : StringComparison.OrdinalIgnoreCase;
            int n = Rows.Count;
            for (int i = 0; i < n; i++)
            {
                int r = rowStart + i;
                if (r >= n) { if (!wrap) break; r -= n - Rows.Fixed; }
                if (r < Rows.Fixed || r >= n) continue;
                string s = GetDataDisplay(r, col);
                if (fullMatch ? string.Equals(s, text, cmp) : s.StartsWith(text ?? "", cmp)) return r;
            }
            return -1;
        }

        public int FindRow(object data, int rowStart, int col, bool wrap) => FindRow(Convert.ToString(data), rowStart, col, false, true, wrap);

        /// <summary>Sorts the scrollable rows by a column's values (numbers and dates by value, else by text).</summary>
        public void Sort(SortFlags order, int col) => Sort(order, col, col);

        public void Sort(SortFlags order, int col1, int col2)
        {
            if (col1 < 0 || col1 >= Cols.Count) return;
            int fixedRows = Math.Min(Rows.Fixed, RowList.Count);
            var body = RowList.GetRange(fixedRows, RowList.Count - fixedRows);
            bool desc = (order & SortFlags.Descending) != 0;
            var keyed = new List<(Row row, int pos)>();
            for (int i = 0; i < body.Count; i++) keyed.Add((body[i], i));
            keyed.Sort((a, b) =>
            {
                for (int c = Math.Min(col1, col2); c <= Math.Max(col1, col2); c++)
                {
                    int r = CompareValues(GetData(a.row.Index, c), GetData(b.row.Index, c), (order & SortFlags.IgnoreCase) != 0);
                    if (r != 0) return desc ? -r : r;
                }
                return a.pos.CompareTo(b.pos);
            });
            RowList.RemoveRange(fixedRows, body.Count);
            foreach (var k in keyed) RowList.Add(k.row);
            Invalidate();
        }

        private static int CompareValues(object a, object b, bool ignoreCase)
        {
            bool na = a == null || a is DBNull, nb = b == null || b is DBNull;
            if (na || nb) return na == nb ? 0 : na ? -1 : 1;
            if (a is IComparable ca && a.GetType() == b.GetType()) return ca.CompareTo(b);
            if (double.TryParse(Convert.ToString(a), out double x) && double.TryParse(Convert.ToString(b), out double y)) return x.CompareTo(y);
            return string.Compare(Convert.ToString(a), Convert.ToString(b), ignoreCase ? StringComparison.OrdinalIgnoreCase : StringComparison.Ordinal);
        }

        internal void RaiseSort(int col)
        {
            var cur = col == _sortCol ? (_sortOrder == SortFlags.Ascending ? SortFlags.Descending : SortFlags.Ascending) : SortFlags.Ascending;
            var e = new SortColEventArgs(col, cur);
            BeforeSort?.Invoke(this, e);
            if (e.Cancel) return;
            if (!e.Handled) Sort(e.Order, col);
            _sortCol = col; _sortOrder = e.Order;
            Invalidate();
            AfterSort?.Invoke(this, e);
        }
        private int _sortCol = -1;
        private SortFlags _sortOrder;
        /// <summary>The column the user last sorted by a header click, or Nothing.</summary>
        public Column SortColumn => _sortCol >= 0 && _sortCol < Cols.Count ? Cols[_sortCol] : null;
        /// <summary>Whether the sorted column's header shows the sort direction.</summary>
        public bool ShowSort { get; set; } = true;
        /// <summary>Whether the row header of the cursor row shows a marker.</summary>
        public bool ShowCursor { get; set; }

        internal void RaiseCellButtonClick(int row, int col) => CellButtonClick?.Invoke(this, new RowColEventArgs(row, col));
        internal void RaiseAfterResizeColumn(int col) => AfterResizeColumn?.Invoke(this, new RowColEventArgs(-1, col));
        internal bool RaiseBeforeEdit(int row, int col) { var e = new RowColEventArgs(row, col); BeforeEdit?.Invoke(this, e); if (!e.Cancel) StartEdit?.Invoke(this, e); return !e.Cancel; }
        internal bool RaiseValidateEdit(int row, int col, object value) { var e = new ValidateEditEventArgs(row, col, value); ValidateEdit?.Invoke(this, e); return !e.Cancel; }
        internal void RaiseAfterEdit(int row, int col) => AfterEdit?.Invoke(this, new RowColEventArgs(row, col));
        internal void RaiseAfterDataRefresh() => AfterDataRefresh?.Invoke(this, EventArgs.Empty);

        /// <summary>Widens a column to fit its widest cell text.</summary>
        public void AutoSizeCol(int col)
        {
            if (col < 0 || col >= Cols.Count) return;
            int w = 20;
            using (var g = CreateGraphics())
                for (int r = 0; r < Rows.Count; r++)
                {
                    if (!RowList[r].Visible) continue;
                    var st = StyleFor(r, col);
                    w = Math.Max(w, (int)Math.Ceiling(g.MeasureString(GetDataDisplay(r, col), st.Font).Width) + 8);
                }
            ColList[col].Width = w;
        }

        public void AutoSizeCols() { for (int c = 0; c < Cols.Count; c++) AutoSizeCol(c); }
        public void AutoSizeCols(int col1, int col2, int extraSpace) { for (int c = col1; c <= col2; c++) AutoSizeCol(c); }

        public void Clear() { foreach (var r in RowList) r.Cells.Clear(); _cellStyles.Clear(); _cellUserData.Clear(); Invalidate(); }
        public void Clear(ClearFlags flags) => GetCellRange(0, 0, Rows.Count - 1, Cols.Count - 1).Clear(flags);
    }
}
