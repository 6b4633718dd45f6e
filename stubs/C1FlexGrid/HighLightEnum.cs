// Stand-in for the enum C1.Win.C1FlexGrid.HighLightEnum (ComponentOne FlexGrid).
namespace C1.Win.C1FlexGrid
{
    public enum HighLightEnum { Never, Always, WithFocus }
}
