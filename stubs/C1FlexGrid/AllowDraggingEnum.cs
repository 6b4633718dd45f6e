// Stand-in for the enum C1.Win.C1FlexGrid.AllowDraggingEnum (ComponentOne FlexGrid).
namespace C1.Win.C1FlexGrid
{
    public enum AllowDraggingEnum { None, Columns, Rows, Both }
}
