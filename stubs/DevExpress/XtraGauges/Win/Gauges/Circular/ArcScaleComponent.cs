// Stand-in for DevExpress.XtraGauges.Win.Gauges.Circular.ArcScaleComponent: a circular scale from MinValue at
// StartAngle to MaxValue at EndAngle (degrees, clockwise from 3 o'clock) on an ellipse of RadiusX/RadiusY around Center
// (model units). Draws its arc, major ticks with their numbers and minor ticks; Value moves the needles.
using System;
using System.Drawing;
using DevExpress.XtraGauges.Core.Base;
using DevExpress.XtraGauges.Core.Drawing;
using DevExpress.XtraGauges.Core.Model;
using DevExpress.XtraGauges.Win.Base;

namespace DevExpress.XtraGauges.Win.Gauges.Circular
{
    public partial class ArcScaleComponent : GaugeComponentBase
    {
        private float _value;
        public PointF2D Center { get; set; } = new PointF2D(125, 125);
        public float StartAngle { get; set; } = -240;
        public float EndAngle { get; set; } = 60;
        public float RadiusX { get; set; } = 100;
        public float RadiusY { get; set; } = 100;
        public float MinValue { get; set; }
        public float MaxValue { get; set; } = 100;
        public float Value
        {
            get => _value;
            set { _value = value; Repaint(); }
        }
        public int MajorTickCount { get; set; } = 11;
        public int MinorTickCount { get; set; } = 4;
        public MajorTickmark MajorTickmark { get; } = new MajorTickmark();
        public MinorTickmark MinorTickmark { get; } = new MinorTickmark();
        public BaseTextAppearance AppearanceTickmarkText { get; } = new BaseTextAppearance();

        /// <summary>The angle of a value, the value held within the scale's range.</summary>
        public float AngleOf(float value)
        {
            float lo = Math.Min(MinValue, MaxValue), hi = Math.Max(MinValue, MaxValue);
            if (hi - lo <= 0) return StartAngle;
            float v = Math.Max(lo, Math.Min(hi, value));
            return StartAngle + (EndAngle - StartAngle) * (v - MinValue) / (MaxValue - MinValue);
        }

        /// <summary>The model point at an angle, offset from the scale's ellipse along the radius.</summary>
        public PointF PointAt(float angle, float offset)
        {
            double a = angle * Math.PI / 180;
            return new PointF(Center.X + (float)((RadiusX + offset) * Math.Cos(a)), Center.Y + (float)((RadiusY + offset) * Math.Sin(a)));
        }

        internal void Draw(Graphics g, Func<PointF, PointF> toScreen)
        {
            using (var pen = new Pen(AppearanceTickmarkText.TextBrush.Color, 1.5f))
            {
                var box = new RectangleF(Center.X - RadiusX, Center.Y - RadiusY, 2 * RadiusX, 2 * RadiusY);
                if (box.Width > 0 && box.Height > 0) g.DrawArc(pen, box, StartAngle, EndAngle - StartAngle);
                int majors = Math.Max(1, MajorTickCount);
                for (int i = 0; i < majors; i++)
                {
                    float v = majors == 1 ? MinValue : MinValue + (MaxValue - MinValue) * i / (majors - 1);
                    float a = AngleOf(v);
                    if (MajorTickmark.ShowTick)
                        g.DrawLine(pen, PointAt(a, MajorTickmark.ShapeOffset), PointAt(a, MajorTickmark.ShapeOffset - 10 * MajorTickmark.ShapeScale.YFactor));
                    if (MajorTickmark.ShowText) DrawText(g, toScreen, PointAt(a, MajorTickmark.TextOffset), Format(v));
                    if (i < majors - 1 && MinorTickmark.ShowTick)
                        for (int k = 1; k <= MinorTickCount; k++)
                        {
                            float w = v + (MaxValue - MinValue) / (majors - 1) * k / (MinorTickCount + 1);
                            float b = AngleOf(w);
                            g.DrawLine(pen, PointAt(b, MinorTickmark.ShapeOffset), PointAt(b, MinorTickmark.ShapeOffset - 5 * MinorTickmark.ShapeScale.YFactor));
                        }
                }
            }
        }

        private string Format(float v)
        {
            try { return string.Format(MajorTickmark.FormatString ?? "{0}", v); } catch (FormatException) { return v.ToString(); }
        }

        /// <summary>Texts are drawn upright at the screen point of their model position.</summary>
        private void DrawText(Graphics g, Func<PointF, PointF> toScreen, PointF at, string text)
        {
            var t = g.Transform;
            g.ResetTransform();
            var p = toScreen(at);
            using (var b = new SolidBrush(AppearanceTickmarkText.TextBrush.Color))
            using (var f = new StringFormat { Alignment = StringAlignment.Center, LineAlignment = StringAlignment.Center })
            {
                float size = Math.Max(6f, AppearanceTickmarkText.Font.Size * Math.Min(1f, t.Elements[0]));
                using (var font = new Font(AppearanceTickmarkText.Font.FontFamily, size, AppearanceTickmarkText.Font.Style))
                    g.DrawString(text, font, b, p, f);
            }
            g.Transform = t;
        }
    }
}
