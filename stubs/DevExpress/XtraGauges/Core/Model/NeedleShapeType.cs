// Stand-in for the enum DevExpress.XtraGauges.Core.Model.NeedleShapeType (the look of a needle; drawn as a tapered line here).
namespace DevExpress.XtraGauges.Core.Model
{
    public enum NeedleShapeType { Default = 0, Style5 = 5, Style15 = 15 }
}
