// Stand-in for the enum C1.Win.C1FlexGrid.FileFormatEnum (ComponentOne FlexGrid).
namespace C1.Win.C1FlexGrid
{
    public enum FileFormatEnum { TextComma, TextTab, TextCustom, Excel, Binary, Xml }
}
