// Stand-in for the common part of the DevExpress gauges (circular, linear, digital): a name, the bounds within its
// GaugeControl, and the mapping of the gauge's model coordinates onto those bounds.
using System;
using System.ComponentModel;
using System.Drawing;
using System.Drawing.Drawing2D;
using System.Windows.Forms;
using DevExpress.XtraGauges.Base;

namespace DevExpress.XtraGauges.Win.Base
{
    public abstract partial class GaugeBase : IGauge, ISupportInitialize
    {
        private Rectangle _bounds = new Rectangle(0, 0, 250, 250);
        public string Name { get; set; } = "";
        public Rectangle Bounds { get => _bounds; set { if (_bounds == value) return; _bounds = value; Repaint(); } }
        /// <summary>Keep the model's aspect ratio when it is fitted into Bounds.</summary>
        public bool ProportionalStretch { get; set; } = true;
        internal Control Owner { get; set; }
        protected void Repaint() { try { Owner?.Invalidate(); } catch (Exception) { } }
        public void BeginInit() { }
        public void EndInit() { Repaint(); }

        public abstract void Draw(Graphics g, Control owner);

        /// <summary>The matrix that puts the model rectangle into Bounds (centred when the aspect ratio is kept).</summary>
        protected Matrix FitModel(RectangleF model)
        {
            float sx = Bounds.Width / Math.Max(1f, model.Width), sy = Bounds.Height / Math.Max(1f, model.Height);
            if (ProportionalStretch) sx = sy = Math.Min(sx, sy);
            float dx = Bounds.X + (Bounds.Width - model.Width * sx) / 2 - model.X * sx;
            float dy = Bounds.Y + (Bounds.Height - model.Height * sy) / 2 - model.Y * sy;
            return new Matrix(sx, 0, 0, sy, dx, dy);
        }

        internal static GraphicsPath RoundRect(RectangleF r, float radius)
        {
            var p = new GraphicsPath();
            float d = Math.Min(radius * 2, Math.Min(r.Width, r.Height));
            if (d <= 0) { p.AddRectangle(r); return p; }
            p.AddArc(r.X, r.Y, d, d, 180, 90);
            p.AddArc(r.Right - d, r.Y, d, d, 270, 90);
            p.AddArc(r.Right - d, r.Bottom - d, d, d, 0, 90);
            p.AddArc(r.X, r.Bottom - d, d, d, 90, 90);
            p.CloseFigure();
            return p;
        }
    }
}
