// Stand-in for the enum DevExpress.XtraGauges.Core.Model.LabelOrientation (texts are drawn upright here).
namespace DevExpress.XtraGauges.Core.Model
{
    public enum LabelOrientation { Default = 0, OutCenter, Invert }
}
