// Stand-in for the enum DevExpress.XtraGrid.Views.Grid.GridMultiSelectMode.
namespace DevExpress.XtraGrid.Views.Grid
{
    public enum GridMultiSelectMode { RowSelect, CellSelect, CheckBoxRowSelect }
}
