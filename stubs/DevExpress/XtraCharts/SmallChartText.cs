// Stand-in for DevExpress.XtraCharts.SmallChartText: the text shown when the chart is too small to draw.
using System.Drawing;

namespace DevExpress.XtraCharts
{
    public partial class SmallChartText
    {
        public string Text { get; set; } = "Increase the chart's size, to view its layout.";
        public Font Font { get; set; } = new Font("Tahoma", 8f);
    }
}
