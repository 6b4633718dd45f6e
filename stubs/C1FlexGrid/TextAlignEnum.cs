// Stand-in for the enum C1.Win.C1FlexGrid.TextAlignEnum (ComponentOne FlexGrid).
namespace C1.Win.C1FlexGrid
{
    public enum TextAlignEnum { LeftTop, LeftCenter, LeftBottom, CenterTop, CenterCenter, CenterBottom, RightTop, RightCenter, RightBottom, GeneralTop, GeneralCenter, GeneralBottom }
}
