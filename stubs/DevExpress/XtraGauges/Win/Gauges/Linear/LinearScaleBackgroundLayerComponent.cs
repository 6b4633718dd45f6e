// Stand-in for DevExpress.XtraGauges.Win.Gauges.Linear.LinearScaleBackgroundLayerComponent: the linear gauge's face,
// drawn over the gauge's model area (ScaleStartPos/ScaleEndPos place its scale on it).
using System.Drawing;
using System.Drawing.Drawing2D;
using DevExpress.XtraGauges.Core.Base;
using DevExpress.XtraGauges.Core.Model;
using DevExpress.XtraGauges.Win.Base;

namespace DevExpress.XtraGauges.Win.Gauges.Linear
{
    public partial class LinearScaleBackgroundLayerComponent : GaugeComponentBase
    {
        public LinearScaleComponent LinearScale { get; set; }
        public PointF2D ScaleStartPos { get; set; } = new PointF2D(0.5f, 0.9f);
        public PointF2D ScaleEndPos { get; set; } = new PointF2D(0.5f, 0.1f);
        public BackgroundLayerShapeType ShapeType { get; set; }

        internal void Draw(Graphics g, RectangleF model)
        {
            bool dark = ShapeType == BackgroundLayerShapeType.DX_L_Dark;
            using (var path = GaugeBase.RoundRect(model, 8))
            using (var b = new LinearGradientBrush(model, dark ? Color.FromArgb(70, 70, 70) : Color.Gainsboro, dark ? Color.Black : Color.DarkGray, LinearGradientMode.Horizontal))
                g.FillPath(b, path);
        }
    }
}
