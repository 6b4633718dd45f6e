// Stand-in for the enum DevExpress.XtraCharts.PieExplodeMode.
namespace DevExpress.XtraCharts
{
    public enum PieExplodeMode { None, All, MinValue, MaxValue, UseFilters, UsePoints }
}
