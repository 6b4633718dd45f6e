// Stand-in for DevExpress.XtraCharts.ChartBorder: the border around the chart control.
namespace DevExpress.XtraCharts
{
    public partial class ChartBorder
    {
        public bool Visible { get; set; } = true;
    }
}
