// Stand-in for C1.Win.C1FlexGrid.Row: one grid row; row(col) reads and writes its cells (by index or column name).
// In a bound grid the row's DataSource is the data item (e.g. a DataRowView) whose fields the cells show.
using System.Collections.Generic;

namespace C1.Win.C1FlexGrid
{
    public partial class Row : RowCol
    {
        internal readonly Dictionary<Column, object> Cells = new Dictionary<Column, object>();
        private int _height = -1;

        public override int Index => Grid == null ? -1 : Grid.RowList.IndexOf(this);
        public object DataSource { get; internal set; }
        public int Height { get => _height; set { _height = value; Grid?.LayoutChanged(); } }
        public int HeightDisplay => _height >= 0 ? _height : Grid?.Rows.DefaultSize ?? 18;
        public string Caption { get => System.Convert.ToString(this[0]); set => this[0] = value; }
        public bool IsNew => false;

        public object this[int col] { get => Grid.GetData(Index, col); set => Grid.SetData(Index, col, value); }
        public object this[string colName] { get => Grid.GetData(Index, Grid.Cols.IndexOf(colName)); set => Grid.SetData(Index, Grid.Cols.IndexOf(colName), value); }

        public void Clear() { Cells.Clear(); Grid?.Invalidate(); }
        /// <summary>Clears the row's contents, styles (the row's own and its cells') and/or user data.</summary>
        public void Clear(ClearFlags flags)
        {
            if ((flags & ClearFlags.Style) != 0) Style = null;
            if ((flags & ClearFlags.UserData) != 0) UserData = null;
            if (Grid != null && Grid.Cols.Count > 0) Grid.GetCellRange(Index, 0, Index, Grid.Cols.Count - 1).Clear(flags);
        }
    }
}
