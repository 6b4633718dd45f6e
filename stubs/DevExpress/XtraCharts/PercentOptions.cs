// Stand-in for DevExpress.XtraCharts.PercentOptions: whether a pie point's value is shown as its share of the total.
namespace DevExpress.XtraCharts
{
    public partial class PercentOptions
    {
        public bool ValueAsPercent { get; set; } = true;
        public int PercentageAccuracy { get; set; } = 2;
    }
}
