// Stand-in for the enum C1.Win.C1FlexGrid.FocusRectEnum (ComponentOne FlexGrid).
namespace C1.Win.C1FlexGrid
{
    public enum FocusRectEnum { None, Light, Heavy, Solid, Raised, Inset }
}
