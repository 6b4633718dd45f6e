// Stand-in for a gauge scale's major tick marks (DevExpress.XtraGauges.Core.Model): where and how the numbered
// ticks are drawn. Offsets are in model units from the scale's line (negative: inwards).
using DevExpress.XtraGauges.Core.Base;

namespace DevExpress.XtraGauges.Core.Model
{
    public partial class MajorTickmark
    {
        public string FormatString { get; set; } = "{0}";
        public float ShapeOffset { get; set; }
        public FactorF2D ShapeScale { get; set; } = new FactorF2D(1, 1);
        public TickmarkShapeType ShapeType { get; set; }
        public bool ShowText { get; set; } = true;
        public bool ShowTick { get; set; } = true;
        public float TextOffset { get; set; }
        public LabelOrientation TextOrientation { get; set; }
    }
}
