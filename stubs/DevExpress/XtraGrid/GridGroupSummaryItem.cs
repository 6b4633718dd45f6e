// Stand-in for DevExpress.XtraGrid.GridGroupSummaryItem: a total of a field per group of rows (type, field, the column
// it is shown under and its format). The stand-in's grid shows no group rows, so the totals are kept only.
using DevExpress.Data;
using DevExpress.XtraGrid.Columns;

namespace DevExpress.XtraGrid
{
    public partial class GridGroupSummaryItem
    {
        public SummaryItemType SummaryType { get; set; }
        public string FieldName { get; set; } = "";
        public GridColumn ShowInGroupColumnFooter { get; set; }
        public string DisplayFormat { get; set; } = "";
    }
}
