// Stand-in for DevExpress.XtraGauges.Win.Gauges.Linear.LinearScaleStateIndicatorComponent: a lamp of Size at Center
// (model units) that takes the first of its States whose interval holds its IndicatorScale's Value, and is drawn in
// that state's colour (unlit when no state holds the value).
using System.Collections.Generic;
using System.Drawing;
using DevExpress.XtraGauges.Core.Base;
using DevExpress.XtraGauges.Core.Model;
using DevExpress.XtraGauges.Win.Base;

namespace DevExpress.XtraGauges.Win.Gauges.Linear
{
    public partial class LinearScaleStateIndicatorComponent : GaugeComponentBase
    {
        public LinearScaleComponent IndicatorScale { get; set; }
        public PointF2D Center { get; set; }
        public SizeF Size { get; set; } = new SizeF(10, 10);
        public List<IIndicatorState> States { get; } = new List<IIndicatorState>();

        public RectangleF Rect => new RectangleF(Center.X - Size.Width / 2, Center.Y - Size.Height / 2, Size.Width, Size.Height);

        /// <summary>The state the scale's value puts the indicator in, or Nothing.</summary>
        public IIndicatorState State
        {
            get
            {
                float v = IndicatorScale?.Value ?? 0;
                foreach (var s in States)
                    if (s is ScaleIndicatorState st && st.Contains(v)) return s;
                return null;
            }
        }

        /// <summary>The colour of a state's shape: 63 is unlit, 65 green, 66 amber, 67 red (the level meter's bands).</summary>
        public static Color ColorOf(StateIndicatorShapeType shape)
        {
            switch ((int)shape)
            {
                case 65: return Color.LimeGreen;
                case 66: return Color.Gold;
                case 67: return Color.Red;
                default: return Color.FromArgb(64, 64, 64);
            }
        }

        internal void Draw(Graphics g)
        {
            var st = State;
            using (var b = new SolidBrush(st == null ? ColorOf(0) : ColorOf(st.ShapeType))) g.FillRectangle(b, Rect);
        }
    }
}
