// Stand-in for DevExpress.XtraCharts.ChartControl: a WinForms control that draws its titles, its series' points as
// pies or doughnuts (one per series, side by side; slice labels per the series' point options) and the legend.
// The 3D views are drawn flat; the palette is a fixed set of colours.
using System;
using System.Collections.Generic;
using System.ComponentModel;
using System.Drawing;
using System.Drawing.Drawing2D;
using System.Linq;
using System.Windows.Forms;
using DevExpress.LookAndFeel;

namespace DevExpress.XtraCharts
{
    public partial class ChartControl : Control, ISupportInitialize
    {
        private static readonly Color[] Palette =
        {
            Color.FromArgb(79, 129, 189), Color.FromArgb(192, 80, 77), Color.FromArgb(155, 187, 89), Color.FromArgb(128, 100, 162),
            Color.FromArgb(75, 172, 198), Color.FromArgb(247, 150, 70), Color.FromArgb(44, 77, 117), Color.FromArgb(119, 44, 42),
            Color.FromArgb(95, 117, 48), Color.FromArgb(255, 192, 0), Color.FromArgb(0, 176, 80), Color.FromArgb(112, 48, 160)
        };

        public ChartControl()
        {
            SetStyle(ControlStyles.AllPaintingInWmPaint | ControlStyles.OptimizedDoubleBuffer | ControlStyles.ResizeRedraw | ControlStyles.UserPaint, true);
            BackColor = Color.White;
        }

        public List<Series> Series { get; } = new List<Series>();
        /// <summary>The designer's way of setting Series.</summary>
        public Series[] SeriesSerializable
        {
            get => Series.ToArray();
            set { Series.Clear(); if (value != null) Series.AddRange(value); Invalidate(); }
        }
        public SeriesBase SeriesTemplate { get; } = new SeriesBase();
        public List<ChartTitle> Titles { get; } = new List<ChartTitle>();
        public Legend Legend { get; } = new Legend();
        public Diagram Diagram { get; set; }
        public ChartBorder BorderOptions { get; } = new ChartBorder();
        public SmallChartText SmallChartText { get; } = new SmallChartText();
        public UserLookAndFeel LookAndFeel { get; } = new UserLookAndFeel();
        public string AppearanceName { get; set; } = "";
        public string PaletteName { get; set; } = "";
        public bool RuntimeSelection { get; set; }

        public void BeginInit() { }
        public void EndInit() { Invalidate(); }

        protected override void OnPaint(PaintEventArgs e)
        {
            base.OnPaint(e);
            var g = e.Graphics;
            g.SmoothingMode = SmoothingMode.AntiAlias;
            var area = new Rectangle(4, 4, ClientSize.Width - 8, ClientSize.Height - 8);
            foreach (var t in Titles.Where(t => t.Visible && !string.IsNullOrEmpty(t.Text)))
            {
                int h = (int)Math.Ceiling(g.MeasureString(t.Text, t.Font).Height);
                using (var b = new SolidBrush(t.TextColor))
                using (var f = new StringFormat { Alignment = t.Alignment })
                    g.DrawString(t.Text, t.Font, b, new RectangleF(area.X, area.Y, area.Width, h), f);
                area.Y += h; area.Height -= h;
            }
            var shown = Series.Select(s => s.ShownPoints()).ToList();
            if (Legend.Visible && shown.Any(p => p.Count > 0)) area.Width -= DrawLegend(g, area, shown);
            if (area.Width < 20 || area.Height < 20)
            {
                using (var b = new SolidBrush(ForeColor)) g.DrawString(SmallChartText.Text, SmallChartText.Font, b, 2, 2);
            }
            else
                for (int i = 0; i < Series.Count; i++)
                {
                    var cell = new Rectangle(area.X + i * area.Width / Series.Count, area.Y, area.Width / Series.Count, area.Height);
                    DrawPie(g, cell, Series[i], shown[i]);
                }
            if (BorderOptions.Visible) ControlPaint.DrawBorder(g, ClientRectangle, Color.Gray, ButtonBorderStyle.Solid);
        }

        private int DrawLegend(Graphics g, Rectangle area, List<List<SeriesPoint>> shown)
        {
            var lines = new List<KeyValuePair<Color, string>>();
            for (int i = 0; i < Series.Count; i++)
            {
                double total = shown[i].Sum(p => p.Value);
                var opts = Series[i].LegendPointOptions ?? SeriesTemplate.LegendPointOptions;
                for (int k = 0; k < shown[i].Count; k++)
                {
                    var p = shown[i][k];
                    string text = opts is PiePointOptions po ? po.Text(p.Argument, p.Value, total) : opts.Text(p.Argument, opts.ValueNumericOptions.FormatValue(p.Value));
                    lines.Add(new KeyValuePair<Color, string>(Palette[k % Palette.Length], text));
                }
            }
            int lh = Legend.Font.Height + 2;
            int w = Math.Min(area.Width / 2, (int)lines.Max(l => g.MeasureString(l.Value, Legend.Font).Width) + lh + 12);
            var box = new Rectangle(area.Right - w, area.Y, w, Math.Min(area.Height, lines.Count * lh + 8));
            using (var b = Legend.FillStyle.MakeBrush(Legend.BackColor)) g.FillRectangle(b, box);
            g.DrawRectangle(Pens.Gray, box);
            for (int i = 0; i < lines.Count && 4 + (i + 1) * lh <= box.Height; i++)
            {
                int y = box.Y + 4 + i * lh;
                using (var b = new SolidBrush(lines[i].Key)) g.FillRectangle(b, box.X + 4, y + 1, lh - 4, lh - 4);
                g.DrawString(lines[i].Value, Legend.Font, Brushes.Black, box.X + lh + 2, y);
            }
            return w + 4;
        }

        private void DrawPie(Graphics g, Rectangle cell, Series s, List<SeriesPoint> points)
        {
            double total = points.Sum(p => Math.Max(0, p.Value));
            var view = (s.View ?? SeriesTemplate.View) as Pie3DSeriesView ?? new Pie3DSeriesView();
            var label = (s.Label ?? SeriesTemplate.Label) as Pie3DSeriesLabel;
            float zoom = Diagram is SimpleDiagram3D d ? Math.Max(0.3f, Math.Min(1.5f, d.ZoomPercent / 100f)) : 1f;
            bool inside = label != null && label.Position == PieSeriesLabelPosition.Inside;
            float r = Math.Min(cell.Width, cell.Height) / 2f * (inside ? 0.9f : 0.65f) * Math.Min(1f, zoom);
            var c = new PointF(cell.X + cell.Width / 2f, cell.Y + cell.Height / 2f);
            if (total <= 0 || r < 2)
            {
                g.DrawEllipse(Pens.Gray, c.X - r, c.Y - r, 2 * r, 2 * r);
                return;
            }
            double min = points.Min(p => p.Value), max = points.Max(p => p.Value);
            float start = -90;
            float hole = (float)(r * view.Hole / 100);
            for (int k = 0; k < points.Count; k++)
            {
                var p = points[k];
                float sweep = (float)(360 * Math.Max(0, p.Value) / total);
                float mid = (start + sweep / 2) * (float)Math.PI / 180;
                float off = view.Explodes(p.Value, min, max) ? (float)(r * view.ExplodedDistancePercentage / 100) : 0;
                var pc = new PointF(c.X + off * (float)Math.Cos(mid), c.Y + off * (float)Math.Sin(mid));
                var rect = new RectangleF(pc.X - r, pc.Y - r, 2 * r, 2 * r);
                using (var path = new GraphicsPath())
                {
                    if (hole > 0)
                    {
                        // a ring sector: the outer arc forwards, the inner arc back
                        path.AddArc(rect, start, Math.Min(sweep, 359.99f));
                        path.AddArc(pc.X - hole, pc.Y - hole, 2 * hole, 2 * hole, start + Math.Min(sweep, 359.99f), -Math.Min(sweep, 359.99f));
                        path.CloseFigure();
                    }
                    else if (sweep >= 359.99f) path.AddEllipse(rect);
                    else path.AddPie(rect.X, rect.Y, rect.Width, rect.Height, start, sweep);
                    var color = Palette[k % Palette.Length];
                    using (Brush b = view.PieFillStyle.FillMode == FillMode3D.Gradient
                        ? (Brush)new LinearGradientBrush(rect, ControlPaint.Light(color), ControlPaint.Dark(color, 0.1f), LinearGradientMode.ForwardDiagonal)
                        : new SolidBrush(color))
                        g.FillPath(b, path);
                    g.DrawPath(Pens.White, path);
                }
                if (label != null && label.Visible)
                {
                    var opts = s.PointOptions ?? SeriesTemplate.PointOptions;
                    string text = opts is PiePointOptions po ? po.Text(p.Argument, p.Value, total) : opts.Text(p.Argument, opts.ValueNumericOptions.FormatValue(p.Value));
                    float lr = inside ? (hole > 0 ? (r + hole) / 2 : r * 0.6f) : r * 1.15f;
                    var at = new PointF(pc.X + lr * (float)Math.Cos(mid), pc.Y + lr * (float)Math.Sin(mid));
                    if (!inside && label.LineVisible)
                        g.DrawLine(Pens.Gray, pc.X + r * (float)Math.Cos(mid), pc.Y + r * (float)Math.Sin(mid), at.X, at.Y);
                    using (var b = new SolidBrush(inside ? Color.White : ForeColor))
                    using (var f = new StringFormat { Alignment = inside ? StringAlignment.Center : (Math.Cos(mid) >= 0 ? StringAlignment.Near : StringAlignment.Far), LineAlignment = StringAlignment.Center })
                        g.DrawString(text, label.Font, b, at, f);
                }
                start += sweep;
            }
        }
    }
}
