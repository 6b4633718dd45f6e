// Stand-in for the enum DevExpress.XtraCharts.FillMode.
namespace DevExpress.XtraCharts
{
    public enum FillMode { Empty, Solid, Gradient, Hatch }
}
