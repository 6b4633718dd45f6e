// Stand-in for DevExpress.XtraGauges.Win.GaugeControl: a WinForms control that paints its gauges (circular, linear,
// digital) each within its Bounds, or, with AutoLayout, side by side over the client area less LayoutPadding.
// Child controls (labels) sit on top as on any control.
using System.Drawing;
using System.Windows.Forms;
using DevExpress.XtraEditors.Controls;
using DevExpress.XtraGauges.Core.Base;

namespace DevExpress.XtraGauges.Win
{
    public partial class GaugeControl : Control
    {
        private BorderStyles _borderStyle = BorderStyles.Default;

        public GaugeControl()
        {
            Gauges = new GaugeCollection(this);
            SetStyle(ControlStyles.AllPaintingInWmPaint | ControlStyles.OptimizedDoubleBuffer | ControlStyles.ResizeRedraw | ControlStyles.UserPaint, true);
        }

        public GaugeCollection Gauges { get; }
        public bool AutoLayout { get; set; } = true;
        public Thickness LayoutPadding { get; set; }
        public BorderStyles BorderStyle { get => _borderStyle; set { _borderStyle = value; Invalidate(); } }

        protected override void OnPaint(PaintEventArgs e)
        {
            base.OnPaint(e);
            var g = e.Graphics;
            g.SmoothingMode = System.Drawing.Drawing2D.SmoothingMode.AntiAlias;
            var area = new Rectangle(LayoutPadding.Left, LayoutPadding.Top,
                ClientSize.Width - LayoutPadding.Left - LayoutPadding.Right, ClientSize.Height - LayoutPadding.Top - LayoutPadding.Bottom);
            int n = Gauges.Count;
            for (int i = 0; i < n; i++)
            {
                var gauge = Gauges[i];
                if (AutoLayout && n > 0)
                    gauge.Bounds = new Rectangle(area.X + i * area.Width / n, area.Y, area.Width / n, area.Height);
                var state = g.Save();
                gauge.Draw(g, this);
                g.Restore(state);
            }
            if (_borderStyle != BorderStyles.NoBorder)
                ControlPaint.DrawBorder(g, ClientRectangle, SystemColors.ControlDark, ButtonBorderStyle.Solid);
        }
    }
}
