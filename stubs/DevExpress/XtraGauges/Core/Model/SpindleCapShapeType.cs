// Stand-in for the enum DevExpress.XtraGauges.Core.Model.SpindleCapShapeType (the look of the needle's cap).
namespace DevExpress.XtraGauges.Core.Model
{
    public enum SpindleCapShapeType { Default = 0, Style4 = 4 }
}
