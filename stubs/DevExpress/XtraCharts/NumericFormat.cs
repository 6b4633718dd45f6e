// Stand-in for the enum DevExpress.XtraCharts.NumericFormat.
namespace DevExpress.XtraCharts
{
    public enum NumericFormat { General, Number, Currency, Percent, Scientific, FixedPoint }
}
