// Stand-in for the enum C1.Win.C1FlexGrid.AllowResizingEnum (ComponentOne FlexGrid).
namespace C1.Win.C1FlexGrid
{
    public enum AllowResizingEnum { None, Columns, Rows, Both, ColumnsUniform, RowsUniform, BothUniform }
}
