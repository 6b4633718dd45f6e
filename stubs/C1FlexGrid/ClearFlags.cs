// Stand-in for the enum C1.Win.C1FlexGrid.ClearFlags (ComponentOne FlexGrid).
namespace C1.Win.C1FlexGrid
{
    [System.Flags] public enum ClearFlags { Content = 1, Style = 2, UserData = 4, All = 7 }
}
