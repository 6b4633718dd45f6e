// Stand-in for the enum C1.Win.C1FlexGrid.SelectionModeEnum (ComponentOne FlexGrid).
namespace C1.Win.C1FlexGrid
{
    public enum SelectionModeEnum { Default, Cell, CellRange, Row, RowRange, Column, ColumnRange, ListBox, MultiRange }
}
