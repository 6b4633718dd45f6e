// Stand-in for DevExpress.XtraCharts.ChartTitle: a title drawn above the chart.
using System.Drawing;

namespace DevExpress.XtraCharts
{
    public partial class ChartTitle
    {
        public string Text { get; set; } = "";
        public Font Font { get; set; } = new Font("Tahoma", 12f);
        public Color TextColor { get; set; } = Color.Black;
        public StringAlignment Alignment { get; set; } = StringAlignment.Center;
        public bool Antialiasing { get; set; } = true;
        public bool Visible { get; set; } = true;
    }
}
