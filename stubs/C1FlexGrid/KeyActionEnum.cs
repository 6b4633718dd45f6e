// Stand-in for the enum C1.Win.C1FlexGrid.KeyActionEnum (ComponentOne FlexGrid).
namespace C1.Win.C1FlexGrid
{
    public enum KeyActionEnum { None, MoveDown, MoveAcross, MoveAcrossOut, MoveRight }
}
