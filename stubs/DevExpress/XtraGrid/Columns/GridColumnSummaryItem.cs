// Stand-in for DevExpress.XtraGrid.GridColumnSummaryItem: a column's footer total (Sum, Min, Max, Count, Average).
using System;
using DevExpress.Data;

namespace DevExpress.XtraGrid
{
    public partial class GridColumnSummaryItem
    {
        public SummaryItemType SummaryType { get; set; } = SummaryItemType.None;
        public string DisplayFormat { get; set; } = "";
        public string FieldName { get; set; } = "";
        public object SummaryValue { get; internal set; }
        public object Tag { get; set; }

        /// <summary>The footer text of the last computed value ("" when the column has no summary).</summary>
        public string GetDisplayText()
        {
            if (SummaryType == SummaryItemType.None || SummaryValue == null) return "";
            string f = string.IsNullOrEmpty(DisplayFormat) ? "{0}" : DisplayFormat;
            try { return string.Format(f, SummaryValue); } catch (FormatException) { return Convert.ToString(SummaryValue); }
        }
    }
}
