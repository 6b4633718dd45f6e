// Stand-in for the enum DevExpress.XtraGauges.Core.Model.DigitalGaugeDisplayMode.
namespace DevExpress.XtraGauges.Core.Model
{
    public enum DigitalGaugeDisplayMode { SevenSegment, FourteenSegment, Matrix5x8, Matrix8x14 }
}
