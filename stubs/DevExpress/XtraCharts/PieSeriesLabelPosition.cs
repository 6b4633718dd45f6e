// Stand-in for the enum DevExpress.XtraCharts.PieSeriesLabelPosition.
namespace DevExpress.XtraCharts
{
    public enum PieSeriesLabelPosition { Outside, Inside, TwoColumns, Radial, Tangent }
}
