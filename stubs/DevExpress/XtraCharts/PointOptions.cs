// Stand-in for DevExpress.XtraCharts.PointOptions: what a point's label or legend entry shows.
namespace DevExpress.XtraCharts
{
    public partial class PointOptions
    {
        public PointView PointView { get; set; } = PointView.Values;
        public NumericOptions ValueNumericOptions { get; } = new NumericOptions();

        /// <summary>The text for a point: its argument and/or value (the value given as shown).</summary>
        public string Text(string argument, string value)
        {
            switch (PointView)
            {
                case PointView.Argument: return argument;
                case PointView.ArgumentAndValues: return argument + ": " + value;
                default: return value;
            }
        }
    }
}
