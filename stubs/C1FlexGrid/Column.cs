// Stand-in for C1.Win.C1FlexGrid.Column: one grid column (name, caption = its cell in the first fixed row, width,
// data type, format, alignment, editing, combo list).
namespace C1.Win.C1FlexGrid
{
    public partial class Column : RowCol
    {
        private int _width = -1;
        private string _caption = "";
        private TextAlignEnum? _alignFixed;

        public override int Index => Grid == null ? -1 : Grid.ColList.IndexOf(this);
        public string Name { get; set; } = "";
        public int Width { get => _width; set { _width = value; Grid?.LayoutChanged(); } }
        public int WidthDisplay => _width >= 0 ? _width : Grid?.Cols.DefaultSize ?? 75;
        public int Position => Index;
        public string ComboList { get; set; } = "";
        public string EditMask { get; set; } = "";
        public bool AllowSorting { get; set; } = true;
        public bool AllowResizing { get; set; } = true;
        public bool AllowDragging { get; set; } = true;
        public bool AllowMerging { get; set; }
        public string DataMember { get; internal set; } = "";
        public TextAlignEnum TextAlignFixed { get => _alignFixed ?? TextAlign; set { _alignFixed = value; Grid?.Invalidate(); } }

        /// <summary>The column's header text: the cell of the first fixed row (kept here while the grid has none).</summary>
        public string Caption
        {
            get => Grid != null && Grid.Rows.Fixed > 0 ? System.Convert.ToString(Grid.GetData(0, Index)) : _caption;
            set { _caption = value ?? ""; if (Grid != null && Grid.Rows.Fixed > 0) Grid.SetData(0, Index, _caption); }
        }

        internal string StoredCaption => _caption;
    }
}
