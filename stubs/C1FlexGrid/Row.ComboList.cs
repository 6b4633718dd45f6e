// Part of the stand-in for C1.Win.C1FlexGrid.Row (ComponentOne FlexGrid): ComboList.
namespace C1.Win.C1FlexGrid
{
    public partial class Row
    {
        // The row's drop-down list; "..." gives each cell of the row an ellipsis button raising CellButtonClick.
        public string ComboList { get; set; } = "";
    }
}
