// Stand-in for the enum DevExpress.XtraCharts.PointView (what a point's label shows).
namespace DevExpress.XtraCharts
{
    public enum PointView { Argument, Values, ArgumentAndValues, SeriesName, SeriesNameAndValues }
}
