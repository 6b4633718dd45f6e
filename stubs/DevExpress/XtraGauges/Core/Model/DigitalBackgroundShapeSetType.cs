// Stand-in for the enum DevExpress.XtraGauges.Core.Model.DigitalBackgroundShapeSetType (the digital gauge's frame).
namespace DevExpress.XtraGauges.Core.Model
{
    public enum DigitalBackgroundShapeSetType { Default = 0, Style10 = 10 }
}
