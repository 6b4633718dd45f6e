// Stand-in for the enum C1.Win.C1FlexGrid.Util.BaseControls.BorderStyleEnum (ComponentOne FlexGrid).
namespace C1.Win.C1FlexGrid.Util.BaseControls
{
    public enum BorderStyleEnum { None, FixedSingle, Fixed3D, Light3D, XpThemes }
}
