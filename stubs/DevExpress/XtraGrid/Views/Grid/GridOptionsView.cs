// Stand-in for DevExpress.XtraGrid.Views.Grid.GridOptionsView: a group of GridView option switches.
namespace DevExpress.XtraGrid.Views.Grid
{
    public partial class GridOptionsView
    {
        public int BestFitMaxRowCount { get; set; } = -1;
        public bool ColumnAutoWidth { get; set; } = true;
        public bool EnableAppearanceEvenRow { get; set; }
        public bool EnableAppearanceOddRow { get; set; }
        public DevExpress.XtraEditors.Controls.FilterButtonShowMode HeaderFilterButtonShowMode { get; set; }
        public bool RowAutoHeight { get; set; }
        public bool ShowAutoFilterRow { get; set; }
        public bool ShowFooter { get; set; }
        public bool ShowGroupPanel { get; set; } = true;
        public bool ShowIndicator { get; set; } = true;
    }
}
