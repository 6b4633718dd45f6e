// Stand-in for DevExpress.XtraCharts.SeriesLabelBase: the labels of a series' points.
using System.Drawing;

namespace DevExpress.XtraCharts
{
    public partial class SeriesLabelBase : ChartElement
    {
        public bool Visible { get; set; } = true;
        public bool LineVisible { get; set; }
        public int MaxLineCount { get; set; }
        public Font Font { get; set; } = new Font("Tahoma", 8f);
        public RectangleFillStyle FillStyle { get; } = new RectangleFillStyle();
    }
}
