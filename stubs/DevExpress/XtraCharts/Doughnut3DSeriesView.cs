// Stand-in for DevExpress.XtraCharts.Doughnut3DSeriesView: a series drawn as a doughnut (a pie with a hole of
// HoleRadiusPercent of its radius).
namespace DevExpress.XtraCharts
{
    public partial class Doughnut3DSeriesView : Pie3DSeriesView
    {
        public int HoleRadiusPercent { get; set; } = 60;
        internal override double Hole => HoleRadiusPercent;
    }
}
