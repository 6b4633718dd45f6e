// Stand-in for DevExpress.XtraCharts.SeriesViewBase: how a series is drawn.
namespace DevExpress.XtraCharts
{
    public abstract partial class SeriesViewBase : ChartElement
    {

    }
}
