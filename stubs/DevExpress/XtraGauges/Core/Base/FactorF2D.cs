// Stand-in for DevExpress.XtraGauges.Core.Base.FactorF2D: a pair of scale factors (X across, Y along) of a tick mark.
namespace DevExpress.XtraGauges.Core.Base
{
    public partial struct FactorF2D
    {
        public FactorF2D(float x, float y) { XFactor = x; YFactor = y; }
        public float XFactor { get; set; }
        public float YFactor { get; set; }
    }
}
