// Stand-in for DevExpress.XtraGauges.Win.Gauges.Digital.DigitalBackgroundLayerComponent: the digital display's frame,
// from TopLeft to BottomRight (model units).
using System.Drawing;
using DevExpress.XtraGauges.Core.Base;
using DevExpress.XtraGauges.Core.Model;
using DevExpress.XtraGauges.Win.Base;

namespace DevExpress.XtraGauges.Win.Gauges.Digital
{
    public partial class DigitalBackgroundLayerComponent : GaugeComponentBase
    {
        public PointF2D TopLeft { get; set; } = new PointF2D(26, 0);
        public PointF2D BottomRight { get; set; } = new PointF2D(200, 100);
        public DigitalBackgroundShapeSetType ShapeType { get; set; }

        public RectangleF Rect => RectangleF.FromLTRB(TopLeft.X, TopLeft.Y, BottomRight.X, BottomRight.Y);

        internal void Draw(Graphics g)
        {
            using (var path = GaugeBase.RoundRect(Rect, 8))
            {
                g.FillPath(Brushes.Black, path);
                using (var p = new Pen(Color.DimGray, 3)) g.DrawPath(p, path);
            }
        }
    }
}
