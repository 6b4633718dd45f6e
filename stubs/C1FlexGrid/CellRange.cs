// Stand-in for C1.Win.C1FlexGrid.CellRange: a block of cells (r1,c1)-(r2,c2) of a grid; reads and writes their
// data and style.
using System;
using System.Text;

namespace C1.Win.C1FlexGrid
{
    public partial struct CellRange
    {
        internal C1FlexGrid Grid;
        public int r1, c1, r2, c2;

        internal CellRange(C1FlexGrid grid, int row1, int col1, int row2, int col2) { Grid = grid; r1 = row1; c1 = col1; r2 = row2; c2 = col2; }

        public int TopRow => Math.Min(r1, r2);
        public int BottomRow => Math.Max(r1, r2);
        public int LeftCol => Math.Min(c1, c2);
        public int RightCol => Math.Max(c1, c2);
        public bool IsSingleCell => r1 == r2 && c1 == c2;
        public bool IsValid => Grid != null && r1 >= 0 && c1 >= 0 && BottomRow < Grid.Rows.Count && RightCol < Grid.Cols.Count;
        public bool Contains(int row, int col) => row >= TopRow && row <= BottomRow && col >= LeftCol && col <= RightCol;
        public void Normalize() { int a = TopRow, b = BottomRow, c = LeftCol, d = RightCol; r1 = a; r2 = b; c1 = c; c2 = d; }

        public object Data
        {
            get => Grid?.GetData(r1, c1);
            set { for (int r = TopRow; r <= BottomRow; r++) for (int c = LeftCol; c <= RightCol; c++) Grid.SetData(r, c, value); }
        }

        public string DataDisplay => Grid?.GetDataDisplay(r1, c1) ?? "";

        public object UserData { get => Grid?.GetUserData(r1, c1); set { for (int r = TopRow; r <= BottomRow; r++) for (int c = LeftCol; c <= RightCol; c++) Grid.SetUserData(r, c, value); } }

        /// <summary>The style of the top-left cell, or Nothing; setting it sets every cell's style.</summary>
        public CellStyle Style
        {
            get => Grid?.GetCellStyle(r1, c1);
            set { for (int r = TopRow; r <= BottomRow; r++) for (int c = LeftCol; c <= RightCol; c++) Grid.SetCellStyle(r, c, value); }
        }

        /// <summary>The cells' own style (one new style for the range if the top-left cell has none).</summary>
        public CellStyle StyleNew
        {
            get
            {
                var s = Grid.GetCellStyle(r1, c1);
                if (s == null || s.Name.Length > 0) { var n = Grid.Styles.NewUnnamed(s); Style = n; s = n; }
                return s;
            }
        }

        /// <summary>The cells' display text, tab between columns and CR between rows.</summary>
        public string Clip
        {
            get
            {
                var sb = new StringBuilder();
                for (int r = TopRow; r <= BottomRow; r++)
                {
                    if (r > TopRow) sb.Append('\r');
                    for (int c = LeftCol; c <= RightCol; c++) { if (c > LeftCol) sb.Append('\t'); sb.Append(Grid.GetDataDisplay(r, c)); }
                }
                return sb.ToString();
            }
            set
            {
                var lines = (value ?? "").Replace("\r\n", "\r").Split('\r');
                for (int i = 0; i < lines.Length && TopRow + i <= BottomRow; i++)
                {
                    var f = lines[i].Split('\t');
                    for (int j = 0; j < f.Length && LeftCol + j <= RightCol; j++) Grid.SetData(TopRow + i, LeftCol + j, f[j]);
                }
            }
        }

        public void Clear(ClearFlags flags)
        {
            for (int r = TopRow; r <= BottomRow; r++)
                for (int c = LeftCol; c <= RightCol; c++)
                {
                    if ((flags & ClearFlags.Content) != 0) Grid.SetData(r, c, null);
                    if ((flags & ClearFlags.Style) != 0) Grid.SetCellStyle(r, c, (CellStyle)null);
                    if ((flags & ClearFlags.UserData) != 0) Grid.SetUserData(r, c, null);
                }
        }
    }
}
