// Stand-in for DevExpress.XtraCharts.HatchFillOptions: the hatch of a hatched fill.
using System.Drawing;
using System.Drawing.Drawing2D;

namespace DevExpress.XtraCharts
{
    public partial class HatchFillOptions : FillOptionsBase
    {
        public HatchStyle HatchStyle { get; set; } = HatchStyle.BackwardDiagonal;
        public Color Color2 { get; set; } = Color.Gray;
    }
}
