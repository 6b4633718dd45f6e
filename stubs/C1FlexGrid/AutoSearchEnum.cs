// Stand-in for the enum C1.Win.C1FlexGrid.AutoSearchEnum (ComponentOne FlexGrid).
namespace C1.Win.C1FlexGrid
{
    public enum AutoSearchEnum { None, FromTop, FromCursor }
}
