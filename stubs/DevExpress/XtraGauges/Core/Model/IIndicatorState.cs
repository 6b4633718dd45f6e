// Stand-in for DevExpress.XtraGauges.Core.Model.IIndicatorState: one state of a state indicator.
namespace DevExpress.XtraGauges.Core.Model
{
    public interface IIndicatorState
    {
        string Name { get; set; }
        StateIndicatorShapeType ShapeType { get; set; }
    }
}
