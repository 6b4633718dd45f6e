// Stand-in for DevExpress.XtraCharts.Shadow: the shadow under a chart part (drawn Size pixels off when Visible).
namespace DevExpress.XtraCharts
{
    public partial class Shadow
    {
        public int Size { get; set; } = 2;
        public bool Visible { get; set; }
    }
}
