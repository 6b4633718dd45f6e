// Stand-in for DevExpress.XtraGrid.Views.Grid.GridOptionsBehavior: a group of GridView option switches.
namespace DevExpress.XtraGrid.Views.Grid
{
    public partial class GridOptionsBehavior
    {
        public bool Editable { get; set; } = true;
        public bool ReadOnly { get; set; }
        public bool AllowPartialRedrawOnScrolling { get; set; } = true;
        public bool CopyToClipboardWithColumnHeaders { get; set; } = true;
        public DevExpress.Utils.EditorShowMode EditorShowMode { get; set; }
        public bool AutoPopulateColumns { get; set; } = true;
    }
}
