// Stand-in for DevExpress.XtraCharts.PolygonFillStyle3D: how a 3D pie's slices are filled (Gradient shades each slice).
namespace DevExpress.XtraCharts
{
    public partial class PolygonFillStyle3D
    {
        public FillMode3D FillMode { get; set; } = FillMode3D.Solid;
    }
}
