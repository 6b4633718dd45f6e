// Stand-in for DevExpress.XtraGauges.Core.Model.ScaleIndicatorState: a state an indicator takes while its scale's
// value lies in [StartValue, StartValue + IntervalLength].
namespace DevExpress.XtraGauges.Core.Model
{
    public partial class ScaleIndicatorState : IIndicatorState
    {
        public string Name { get; set; } = "";
        public StateIndicatorShapeType ShapeType { get; set; }
        public float StartValue { get; set; }
        public float IntervalLength { get; set; }
        public bool Contains(float value) => value >= StartValue && value <= StartValue + IntervalLength;
    }
}
