// Stand-in for the enum DevExpress.XtraCharts.FillMode3D.
namespace DevExpress.XtraCharts
{
    public enum FillMode3D { Empty, Solid, Gradient }
}
