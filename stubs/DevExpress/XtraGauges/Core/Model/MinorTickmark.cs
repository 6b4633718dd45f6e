// Stand-in for a gauge scale's minor tick marks (DevExpress.XtraGauges.Core.Model): the unnumbered ticks between
// the major ones.
using DevExpress.XtraGauges.Core.Base;

namespace DevExpress.XtraGauges.Core.Model
{
    public partial class MinorTickmark
    {
        public float ShapeOffset { get; set; }
        public FactorF2D ShapeScale { get; set; } = new FactorF2D(1, 1);
        public TickmarkShapeType ShapeType { get; set; }
        public bool ShowTick { get; set; } = true;
    }
}
