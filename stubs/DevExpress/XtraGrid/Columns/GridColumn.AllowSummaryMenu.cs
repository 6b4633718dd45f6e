// Part of the stand-in for DevExpress.XtraGrid.Columns.GridColumn.
namespace DevExpress.XtraGrid.Columns
{
    public partial class GridColumn
    {
        /// <summary>Whether the footer's summary menu is offered for this column.</summary>
        public bool AllowSummaryMenu { get; set; }
    }
}
