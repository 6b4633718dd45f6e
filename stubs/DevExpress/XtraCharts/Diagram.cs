// Stand-in for DevExpress.XtraCharts.Diagram: the area a chart draws its series in.
namespace DevExpress.XtraCharts
{
    public abstract partial class Diagram : ChartElement
    {

    }
}
