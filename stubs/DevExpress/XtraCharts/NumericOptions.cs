// Stand-in for DevExpress.XtraCharts.NumericOptions: the format of a number shown on the chart.
namespace DevExpress.XtraCharts
{
    public partial class NumericOptions
    {
        public NumericFormat Format { get; set; } = NumericFormat.General;
        public int Precision { get; set; } = 2;

        public string FormatValue(double value)
        {
            switch (Format)
            {
                case NumericFormat.Number: return value.ToString("N" + Precision);
                case NumericFormat.Currency: return value.ToString("C" + Precision);
                case NumericFormat.Percent: return value.ToString("P" + Precision);
                case NumericFormat.Scientific: return value.ToString("E" + Precision);
                case NumericFormat.FixedPoint: return value.ToString("F" + Precision);
                default: return value.ToString("G");
            }
        }
    }
}
