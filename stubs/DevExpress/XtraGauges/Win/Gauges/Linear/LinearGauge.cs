// Stand-in for DevExpress.XtraGauges.Win.Gauges.Linear.LinearGauge: draws its background, scales (ticks, labels) and
// state indicators, the model area (scales, indicators and labels) fitted into Bounds; Horizontal turns the model a
// quarter so that the scale's bottom end is at the left.
using System;
using System.Collections.Generic;
using System.Drawing;
using System.Drawing.Drawing2D;
using System.Windows.Forms;
using DevExpress.XtraGauges.Core.Model;
using DevExpress.XtraGauges.Win.Base;

namespace DevExpress.XtraGauges.Win.Gauges.Linear
{
    public partial class LinearGauge : GaugeBase
    {
        public List<LinearScaleBackgroundLayerComponent> BackgroundLayers { get; } = new List<LinearScaleBackgroundLayerComponent>();
        public List<LinearScaleComponent> Scales { get; } = new List<LinearScaleComponent>();
        public List<LinearScaleStateIndicatorComponent> Indicators { get; } = new List<LinearScaleStateIndicatorComponent>();
        public ScaleOrientation Orientation { get; set; }

        public override void Draw(Graphics g, Control owner)
        {
            Owner = owner;
            RectangleF model = RectangleF.Empty;
            Action<RectangleF> add = r => model = model.IsEmpty ? r : RectangleF.Union(model, r);
            foreach (var s in Scales)
            {
                add(RectangleF.FromLTRB(Math.Min(s.StartPoint.X, s.EndPoint.X) - 10, Math.Min(s.StartPoint.Y, s.EndPoint.Y) - 10,
                    Math.Max(s.StartPoint.X, s.EndPoint.X) + 10, Math.Max(s.StartPoint.Y, s.EndPoint.Y) + 10));
                foreach (var l in s.Labels)
                    if (l is ScaleLabel sl) add(new RectangleF(sl.Position.X - sl.Size.Width / 2, sl.Position.Y - sl.Size.Height / 2, sl.Size.Width, sl.Size.Height));
            }
            foreach (var i in Indicators) add(i.Rect);
            if (model.IsEmpty) model = new RectangleF(0, 0, 125, 250);

            Matrix m;
            if (Orientation == ScaleOrientation.Horizontal)
            {
                // (x, y) -> (bottom - y, x - left): the model turned a quarter anticlockwise, then fitted.
                var turn = new Matrix(0, 1, -1, 0, model.Bottom, -model.X);
                m = FitModel(new RectangleF(0, 0, model.Height, model.Width));
                m.Multiply(turn);
            }
            else m = FitModel(model);
            Func<PointF, PointF> toScreen = p => { var a = new[] { p }; m.TransformPoints(a); return a[0]; };

            var clip = g.Clip;
            g.SetClip(Bounds, CombineMode.Intersect);
            g.MultiplyTransform(m);
            foreach (var l in BackgroundLayers) { l.Owner = owner; l.Draw(g, model); }
            foreach (var i in Indicators) { i.Owner = owner; i.Draw(g); }
            foreach (var s in Scales) { s.Owner = owner; s.Draw(g, toScreen); }
            g.ResetTransform();
            g.Clip = clip;
        }
    }
}
