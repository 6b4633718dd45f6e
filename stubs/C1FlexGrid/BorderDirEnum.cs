// Stand-in for the enum C1.Win.C1FlexGrid.BorderDirEnum (ComponentOne FlexGrid).
namespace C1.Win.C1FlexGrid
{
    public enum BorderDirEnum { Both, Horizontal, Vertical }
}
