// Stand-in for the enum C1.Win.C1FlexGrid.ShowButtonsEnum (ComponentOne FlexGrid).
namespace C1.Win.C1FlexGrid
{
    public enum ShowButtonsEnum { WhenEditing, WithFocus, Always, AsNeeded, Never }
}
