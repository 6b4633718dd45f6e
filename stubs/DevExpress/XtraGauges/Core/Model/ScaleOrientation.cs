// Stand-in for the enum DevExpress.XtraGauges.Core.Model.ScaleOrientation of a linear gauge.
namespace DevExpress.XtraGauges.Core.Model
{
    public enum ScaleOrientation { Vertical, Horizontal }
}
