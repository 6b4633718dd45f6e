// Stand-in for DevExpress.XtraCharts.PiePointOptions: what a pie point's label shows; values as shares of the total while
// PercentOptions.ValueAsPercent is on.
namespace DevExpress.XtraCharts
{
    public partial class PiePointOptions : PointOptions
    {
        public PercentOptions PercentOptions { get; } = new PercentOptions();

        public string Text(string argument, double value, double total)
        {
            string v = PercentOptions.ValueAsPercent || ValueNumericOptions.Format == NumericFormat.Percent
                ? (total == 0 ? 0 : value / total).ToString("P" + System.Math.Max(0, PercentOptions.PercentageAccuracy - 2))
                : ValueNumericOptions.FormatValue(value);
            return Text(argument, v);
        }
    }
}
