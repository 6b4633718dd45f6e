// Stand-in for DevExpress.XtraGauges.Win.Gauges.Circular.ArcScaleSpindleCapComponent: the cap over the needle's
// pivot, a disc of Size (model units) on its ArcScale's Center.
using System.Drawing;
using DevExpress.XtraGauges.Core.Model;
using DevExpress.XtraGauges.Win.Base;

namespace DevExpress.XtraGauges.Win.Gauges.Circular
{
    public partial class ArcScaleSpindleCapComponent : GaugeComponentBase
    {
        public ArcScaleComponent ArcScale { get; set; }
        public SizeF Size { get; set; } = new SizeF(25, 25);
        public SpindleCapShapeType ShapeType { get; set; }

        internal void Draw(Graphics g)
        {
            if (ArcScale == null) return;
            var r = new RectangleF(ArcScale.Center.X - Size.Width / 2, ArcScale.Center.Y - Size.Height / 2, Size.Width, Size.Height);
            g.FillEllipse(Brushes.DimGray, r);
            g.DrawEllipse(Pens.Black, r);
        }
    }
}
