// Stand-in for the enum C1.Win.C1FlexGrid.AllowMergingEnum (ComponentOne FlexGrid).
namespace C1.Win.C1FlexGrid
{
    public enum AllowMergingEnum { None, Free, RestrictRows, RestrictCols, RestrictAll, FixedOnly, Spill, Nodes, Custom }
}
