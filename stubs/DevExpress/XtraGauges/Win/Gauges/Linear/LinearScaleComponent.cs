// Stand-in for DevExpress.XtraGauges.Win.Gauges.Linear.LinearScaleComponent: a straight scale from MinValue at
// StartPoint to MaxValue at EndPoint (model units). Draws its ticks and numbers where shown, and its labels;
// Value sets the state of the indicators on it.
using System;
using System.Collections.Generic;
using System.Drawing;
using DevExpress.XtraGauges.Core.Base;
using DevExpress.XtraGauges.Core.Drawing;
using DevExpress.XtraGauges.Core.Model;
using DevExpress.XtraGauges.Win.Base;

namespace DevExpress.XtraGauges.Win.Gauges.Linear
{
    public partial class LinearScaleComponent : GaugeComponentBase
    {
        private float _value;
        public PointF2D StartPoint { get; set; } = new PointF2D(62.5f, 225);
        public PointF2D EndPoint { get; set; } = new PointF2D(62.5f, 25);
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
        public List<ILabel> Labels { get; } = new List<ILabel>();

        /// <summary>The value's share of the range, 0 to 1.</summary>
        public float Percent => MaxValue == MinValue ? 0 : Math.Max(0, Math.Min(1, (Value - MinValue) / (MaxValue - MinValue)));

        public PointF PointAt(float value, float offset)
        {
            float t = MaxValue == MinValue ? 0 : (value - MinValue) / (MaxValue - MinValue);
            float x = StartPoint.X + (EndPoint.X - StartPoint.X) * t, y = StartPoint.Y + (EndPoint.Y - StartPoint.Y) * t;
            float len = (float)Math.Sqrt(Math.Pow(EndPoint.X - StartPoint.X, 2) + Math.Pow(EndPoint.Y - StartPoint.Y, 2));
            if (len <= 0) return new PointF(x, y);
            // offset across the scale, to its left seen from start to end
            return new PointF(x + offset * (EndPoint.Y - StartPoint.Y) / len, y - offset * (EndPoint.X - StartPoint.X) / len);
        }

        internal void Draw(Graphics g, Func<PointF, PointF> toScreen)
        {
            int majors = Math.Max(1, MajorTickCount);
            using (var pen = new Pen(AppearanceTickmarkText.TextBrush.Color, 1.5f))
            using (var brush = new SolidBrush(AppearanceTickmarkText.TextBrush.Color))
                for (int i = 0; i < majors; i++)
                {
                    float v = majors == 1 ? MinValue : MinValue + (MaxValue - MinValue) * i / (majors - 1);
                    if (MajorTickmark.ShowTick) g.DrawLine(pen, PointAt(v, MajorTickmark.ShapeOffset), PointAt(v, MajorTickmark.ShapeOffset + 10));
                    if (MajorTickmark.ShowText)
                    {
                        string text;
                        try { text = string.Format(MajorTickmark.FormatString ?? "{0}", v); } catch (FormatException) { text = v.ToString(); }
                        Upright(g, toScreen, PointAt(v, MajorTickmark.TextOffset), text, AppearanceTickmarkText.Font, brush);
                    }
                }
            foreach (var l in Labels)
                if (l is ScaleLabel sl)
                    using (var b = new SolidBrush(sl.AppearanceText.TextBrush.Color))
                        Upright(g, toScreen, sl.Position.ToPointF(), sl.GetText(Value, Percent), sl.AppearanceText.Font, b);
        }

        private static void Upright(Graphics g, Func<PointF, PointF> toScreen, PointF at, string text, Font font, Brush brush)
        {
            var t = g.Transform;
            g.ResetTransform();
            using (var f = new StringFormat { Alignment = StringAlignment.Center, LineAlignment = StringAlignment.Center })
                g.DrawString(text, font, brush, toScreen(at), f);
            g.Transform = t;
        }
    }
}
