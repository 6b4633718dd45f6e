// Stand-in for DevExpress.XtraCharts.SeriesBase: the settings a series and the chart's series template share.
namespace DevExpress.XtraCharts
{
    public partial class SeriesBase : ChartElement
    {
        public SeriesViewBase View { get; set; }
        public SeriesLabelBase Label { get; set; }
        public PointOptions PointOptions { get; set; } = new PiePointOptions();
        public PointOptions LegendPointOptions { get; set; } = new PiePointOptions { PointView = PointView.Argument };
        public bool SynchronizePointOptions { get; set; } = true;
        public TopNOptions TopNOptions { get; } = new TopNOptions();
    }
}
