// Stand-in for DevExpress.XtraCharts.TopNOptions: with Enabled, a series shows only its Count largest points.
namespace DevExpress.XtraCharts
{
    public partial class TopNOptions
    {
        public bool Enabled { get; set; }
        public int Count { get; set; } = 5;
    }
}
