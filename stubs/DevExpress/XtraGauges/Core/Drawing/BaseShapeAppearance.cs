// Stand-in for DevExpress.XtraGauges.Core.Drawing.BaseShapeAppearance: fill and border of a gauge's shapes
// (a digital gauge's lit and unlit segments).
using System.Drawing;

namespace DevExpress.XtraGauges.Core.Drawing
{
    public partial class BaseShapeAppearance
    {
        public SolidBrushObject ContentBrush { get; set; } = new SolidBrushObject(Color.Black);
        public SolidBrushObject BorderBrush { get; set; } = new SolidBrushObject(Color.Empty);
        public float BorderWidth { get; set; }
    }
}
