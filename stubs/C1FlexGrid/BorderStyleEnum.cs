// Stand-in for the enum C1.Win.C1FlexGrid.BorderStyleEnum (ComponentOne FlexGrid).
namespace C1.Win.C1FlexGrid
{
    public enum BorderStyleEnum { None, Flat, Double, Raised, Inset, Groove, Fillet, Dotted }
}
