// Stand-in for DevExpress.XtraGauges.Core.Base.PointF2D: a point in a gauge's model coordinates.
using System.Drawing;

namespace DevExpress.XtraGauges.Core.Base
{
    public partial struct PointF2D
    {
        public PointF2D(float x, float y) { X = x; Y = y; }
        public float X { get; set; }
        public float Y { get; set; }
        public PointF ToPointF() => new PointF(X, Y);
    }
}
