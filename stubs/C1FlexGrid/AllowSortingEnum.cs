// Stand-in for the enum C1.Win.C1FlexGrid.AllowSortingEnum (ComponentOne FlexGrid).
namespace C1.Win.C1FlexGrid
{
    public enum AllowSortingEnum { None, SingleColumn, MultiColumn, RestrictedMove }
}
