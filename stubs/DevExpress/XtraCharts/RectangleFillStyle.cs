// Stand-in for DevExpress.XtraCharts.RectangleFillStyle: how a rectangle (legend, label box) is filled.
using System.Drawing;
using System.Drawing.Drawing2D;

namespace DevExpress.XtraCharts
{
    public partial class RectangleFillStyle
    {
        public FillMode FillMode { get; set; } = FillMode.Solid;
        public FillOptionsBase Options { get; set; }

        /// <summary>The brush filling with the colour in this style (a hatch of it and Color2 when hatched).</summary>
        public Brush MakeBrush(Color color)
        {
            if (FillMode == FillMode.Hatch) { var h = Options as HatchFillOptions ?? new HatchFillOptions(); return new HatchBrush(h.HatchStyle, h.Color2, color); }
            return new SolidBrush(color);
        }
    }
}
