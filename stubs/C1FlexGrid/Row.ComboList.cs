// Stand-in for C1.Win.C1FlexGrid.Row (ComponentOne FlexGrid): the members 028_xLimitStation adds.
namespace C1.Win.C1FlexGrid
{
    public partial class Row
    {
        // The row's drop-down list; "..." gives each cell of the row an ellipsis button raising CellButtonClick.
        public string ComboList { get; set; } = "";
    }
}
