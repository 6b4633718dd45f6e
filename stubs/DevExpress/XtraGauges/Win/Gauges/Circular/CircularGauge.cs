// Stand-in for DevExpress.XtraGauges.Win.Gauges.Circular.CircularGauge: draws its background layers, scales, needles
// and spindle caps (furthest back first by ZOrder), the model fitted into Bounds. The model area is the union of the
// background layers (or of the scales' ellipses when there are none).
using System;
using System.Collections.Generic;
using System.Drawing;
using System.Drawing.Drawing2D;
using System.Linq;
using System.Windows.Forms;
using DevExpress.XtraGauges.Win.Base;

namespace DevExpress.XtraGauges.Win.Gauges.Circular
{
    public partial class CircularGauge : GaugeBase
    {
        public List<ArcScaleBackgroundLayerComponent> BackgroundLayers { get; } = new List<ArcScaleBackgroundLayerComponent>();
        public List<ArcScaleComponent> Scales { get; } = new List<ArcScaleComponent>();
        public List<ArcScaleNeedleComponent> Needles { get; } = new List<ArcScaleNeedleComponent>();
        public List<ArcScaleSpindleCapComponent> SpindleCaps { get; } = new List<ArcScaleSpindleCapComponent>();

        public override void Draw(Graphics g, Control owner)
        {
            Owner = owner;
            RectangleF model = RectangleF.Empty;
            foreach (var l in BackgroundLayers) model = model.IsEmpty ? l.Rect : RectangleF.Union(model, l.Rect);
            if (model.IsEmpty)
                foreach (var s in Scales)
                {
                    var r = new RectangleF(s.Center.X - s.RadiusX, s.Center.Y - s.RadiusY, 2 * s.RadiusX, 2 * s.RadiusY);
                    model = model.IsEmpty ? r : RectangleF.Union(model, r);
                }
            if (model.IsEmpty) model = new RectangleF(0, 0, 250, 250);

            var m = FitModel(model);
            Func<PointF, PointF> toScreen = p => { var a = new[] { p }; m.TransformPoints(a); return a[0]; };
            var parts = new List<KeyValuePair<int, Action>>();
            foreach (var l in BackgroundLayers) { l.Owner = owner; parts.Add(new KeyValuePair<int, Action>(l.ZOrder, () => l.Draw(g))); }
            foreach (var s in Scales) { s.Owner = owner; parts.Add(new KeyValuePair<int, Action>(s.ZOrder, () => s.Draw(g, toScreen))); }
            foreach (var n in Needles) { n.Owner = owner; parts.Add(new KeyValuePair<int, Action>(n.ZOrder, () => n.Draw(g))); }
            foreach (var c in SpindleCaps) { c.Owner = owner; parts.Add(new KeyValuePair<int, Action>(c.ZOrder, () => c.Draw(g))); }
            var clip = g.Clip;
            g.SetClip(Bounds, CombineMode.Intersect);
            g.MultiplyTransform(m);
            foreach (var p in parts.OrderByDescending(x => x.Key)) p.Value();
            g.ResetTransform();
            g.Clip = clip;
        }
    }
}
