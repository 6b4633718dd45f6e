// Part of the stand-in for DevExpress.XtraGrid.Columns.GridColumn (added for 026_xHawkeyeClientUtil).
namespace DevExpress.XtraGrid.Columns
{
    public partial class GridColumn
    {
        /// <summary>Whether the footer's summary menu is offered for this column.</summary>
        public bool AllowSummaryMenu { get; set; }
    }
}
