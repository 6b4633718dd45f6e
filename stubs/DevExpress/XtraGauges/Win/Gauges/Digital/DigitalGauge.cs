// Stand-in for DevExpress.XtraGauges.Win.Gauges.Digital.DigitalGauge: a digital display of Text in DigitCount places,
// right-aligned: unlit places drawn in AppearanceOff's colour, the text in AppearanceOn's, on its background layers.
using System;
using System.Collections.Generic;
using System.Drawing;
using System.Drawing.Drawing2D;
using System.Windows.Forms;
using DevExpress.XtraGauges.Core.Drawing;
using DevExpress.XtraGauges.Core.Model;
using DevExpress.XtraGauges.Win.Base;

namespace DevExpress.XtraGauges.Win.Gauges.Digital
{
    public partial class DigitalGauge : GaugeBase
    {
        private string _text = "";
        public List<DigitalBackgroundLayerComponent> BackgroundLayers { get; } = new List<DigitalBackgroundLayerComponent>();
        public string Text { get => _text; set { _text = value ?? ""; Repaint(); } }
        public int DigitCount { get; set; } = 5;
        public DigitalGaugeDisplayMode DisplayMode { get; set; }
        public BaseShapeAppearance AppearanceOn { get; } = new BaseShapeAppearance();
        public BaseShapeAppearance AppearanceOff { get; } = new BaseShapeAppearance();

        public override void Draw(Graphics g, Control owner)
        {
            Owner = owner;
            RectangleF model = RectangleF.Empty;
            foreach (var l in BackgroundLayers) model = model.IsEmpty ? l.Rect : RectangleF.Union(model, l.Rect);
            if (model.IsEmpty) model = new RectangleF(0, 0, 30 * Math.Max(1, DigitCount), 60);
            var m = FitModel(model);
            var clip = g.Clip;
            g.SetClip(Bounds, CombineMode.Intersect);
            g.MultiplyTransform(m);
            foreach (var l in BackgroundLayers) { l.Owner = owner; l.Draw(g); }
            g.ResetTransform();

            var pts = new[] { new PointF(model.Left, model.Top), new PointF(model.Right, model.Bottom) };
            m.TransformPoints(pts);
            var screen = RectangleF.FromLTRB(pts[0].X, pts[0].Y, pts[1].X, pts[1].Y);
            screen.Inflate(-screen.Width * 0.08f, -screen.Height * 0.15f);
            int places = Math.Max(DigitCount, _text.Length);
            float size = Math.Max(4f, Math.Min(screen.Height * 0.75f, screen.Width / Math.Max(1, places) * 1.3f));
            using (var font = new Font(FontFamily.GenericMonospace, size, FontStyle.Bold, GraphicsUnit.Pixel))
            using (var f = new StringFormat { Alignment = StringAlignment.Far, LineAlignment = StringAlignment.Center })
            using (var off = new SolidBrush(AppearanceOff.ContentBrush.Color))
            using (var on = new SolidBrush(AppearanceOn.ContentBrush.Color))
            {
                g.DrawString(new string('8', places), font, off, screen, f);
                g.DrawString(_text, font, on, screen, f);
            }
            g.Clip = clip;
        }
    }
}
