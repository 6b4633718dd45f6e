// Stand-in for DevExpress.XtraGauges.Win.Gauges.Circular.ArcScaleBackgroundLayerComponent: the gauge's face, a shape
// of Size (model units) placed so that ScaleCenterPos (a fraction of Size) lies on its ArcScale's Center.
// Round when Size is square, else a rounded rectangle; DX_L_Dark draws it dark, the others light.
using System.Drawing;
using System.Drawing.Drawing2D;
using DevExpress.XtraGauges.Core.Base;
using DevExpress.XtraGauges.Core.Model;
using DevExpress.XtraGauges.Win.Base;

namespace DevExpress.XtraGauges.Win.Gauges.Circular
{
    public partial class ArcScaleBackgroundLayerComponent : GaugeComponentBase
    {
        public ArcScaleComponent ArcScale { get; set; }
        public PointF2D ScaleCenterPos { get; set; } = new PointF2D(0.5f, 0.5f);
        public SizeF Size { get; set; } = new SizeF(250, 250);
        public BackgroundLayerShapeType ShapeType { get; set; }

        /// <summary>The layer's rectangle in model units.</summary>
        public RectangleF Rect
        {
            get
            {
                var c = ArcScale?.Center ?? new PointF2D(125, 125);
                return new RectangleF(c.X - ScaleCenterPos.X * Size.Width, c.Y - ScaleCenterPos.Y * Size.Height, Size.Width, Size.Height);
            }
        }

        internal void Draw(Graphics g)
        {
            var r = Rect;
            bool dark = ShapeType == BackgroundLayerShapeType.DX_L_Dark;
            using (var path = new GraphicsPath())
            {
                if (System.Math.Abs(r.Width - r.Height) < 1) path.AddEllipse(r);
                else path.AddPath(GaugeBase.RoundRect(r, 10), false);
                using (var b = new LinearGradientBrush(r, dark ? Color.FromArgb(70, 70, 70) : Color.WhiteSmoke, dark ? Color.FromArgb(25, 25, 25) : Color.Silver, LinearGradientMode.Vertical))
                    g.FillPath(b, path);
                using (var p = new Pen(dark ? Color.Black : Color.Gray, 2)) g.DrawPath(p, path);
            }
        }
    }
}
