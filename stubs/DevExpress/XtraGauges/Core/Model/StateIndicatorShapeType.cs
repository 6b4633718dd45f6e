// Stand-in for the enum DevExpress.XtraGauges.Core.Model.StateIndicatorShapeType. The callers give the values as
// numbers; the indicator fills its shape with the colour of the value (see LinearScaleStateIndicatorComponent).
namespace DevExpress.XtraGauges.Core.Model
{
    public enum StateIndicatorShapeType { Default = 0 }
}
