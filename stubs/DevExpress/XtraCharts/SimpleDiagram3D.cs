// Stand-in for DevExpress.XtraCharts.SimpleDiagram3D: the diagram of 3D pie and doughnut charts; its rotation, scrolling
// and zoom settings are kept (the pies are drawn flat, ZoomPercent sizing them).
namespace DevExpress.XtraCharts
{
    public partial class SimpleDiagram3D : Diagram
    {
        public string RotationMatrixSerializable { get; set; } = "";
        public bool RuntimeRotation { get; set; }
        public bool RuntimeScrolling { get; set; }
        public bool RuntimeZooming { get; set; }
        public int ZoomPercent { get; set; } = 100;
    }
}
