// Stand-in for DevExpress.XtraGauges.Win.Gauges.Circular.ArcScaleNeedleComponent: the needle pointing at its
// ArcScale's Value, from StartOffset (from the centre) to EndOffset (from the scale's radius), model units.
using System.Drawing;
using System.Drawing.Drawing2D;
using DevExpress.XtraGauges.Core.Model;
using DevExpress.XtraGauges.Win.Base;

namespace DevExpress.XtraGauges.Win.Gauges.Circular
{
    public partial class ArcScaleNeedleComponent : GaugeComponentBase
    {
        public ArcScaleComponent ArcScale { get; set; }
        public float StartOffset { get; set; }
        public float EndOffset { get; set; }
        public NeedleShapeType ShapeType { get; set; }

        internal void Draw(Graphics g)
        {
            var s = ArcScale;
            if (s == null) return;
            float a = s.AngleOf(s.Value);
            double rad = a * System.Math.PI / 180;
            var from = new PointF(s.Center.X + (float)(StartOffset * System.Math.Cos(rad)), s.Center.Y + (float)(StartOffset * System.Math.Sin(rad)));
            var to = s.PointAt(a, EndOffset);
            using (var p = new Pen(Color.FromArgb(200, 30, 30), 4) { StartCap = LineCap.Round, EndCap = LineCap.Triangle })
                g.DrawLine(p, from, to);
        }
    }
}
