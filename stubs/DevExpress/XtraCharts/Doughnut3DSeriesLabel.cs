// Stand-in for DevExpress.XtraCharts.Doughnut3DSeriesLabel: the labels of a 3D doughnut's slices.
namespace DevExpress.XtraCharts
{
    public partial class Doughnut3DSeriesLabel : Pie3DSeriesLabel
    {

    }
}
