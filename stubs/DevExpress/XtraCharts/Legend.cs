// Stand-in for DevExpress.XtraCharts.Legend: the list of the points' names and colours at the chart's right.
using System.Drawing;

namespace DevExpress.XtraCharts
{
    public partial class Legend
    {
        public bool Visible { get; set; } = true;
        public Color BackColor { get; set; } = Color.White;
        public Font Font { get; set; } = new Font("Tahoma", 8f);
        public RectangleFillStyle FillStyle { get; } = new RectangleFillStyle();
        public Shadow Shadow { get; } = new Shadow();
    }
}
