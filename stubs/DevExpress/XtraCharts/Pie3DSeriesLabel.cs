// Stand-in for DevExpress.XtraCharts.Pie3DSeriesLabel: the labels of a 3D pie's slices, outside the pie unless Position
// is Inside.
namespace DevExpress.XtraCharts
{
    public partial class Pie3DSeriesLabel : SeriesLabelBase
    {
        public PieSeriesLabelPosition Position { get; set; } = PieSeriesLabelPosition.Outside;
    }
}
