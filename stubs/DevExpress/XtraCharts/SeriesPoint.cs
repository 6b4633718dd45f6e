// Stand-in for DevExpress.XtraCharts.SeriesPoint: one point of a series: its argument and values.
namespace DevExpress.XtraCharts
{
    public partial class SeriesPoint
    {
        public SeriesPoint(object argument, params double[] values) { Argument = System.Convert.ToString(argument); Values = values ?? new double[0]; }
        public string Argument { get; set; }
        public double[] Values { get; set; }
        public double Value => Values.Length > 0 ? Values[0] : 0;
    }
}
