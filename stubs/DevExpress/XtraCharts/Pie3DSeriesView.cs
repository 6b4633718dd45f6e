// Stand-in for DevExpress.XtraCharts.Pie3DSeriesView: a series drawn as a pie; slices are pulled out from the centre by
// ExplodedDistancePercentage (of the radius) as ExplodeMode says.
namespace DevExpress.XtraCharts
{
    public partial class Pie3DSeriesView : SeriesViewBase
    {
        public PieExplodeMode ExplodeMode { get; set; } = PieExplodeMode.None;
        public double ExplodedDistancePercentage { get; set; } = 10;
        public PolygonFillStyle3D PieFillStyle { get; } = new PolygonFillStyle3D();
        /// <summary>The share of the radius left empty in the middle (0 for a pie).</summary>
        internal virtual double Hole => 0;

        public bool Explodes(double value, double min, double max)
        {
            switch (ExplodeMode)
            {
                case PieExplodeMode.All: return true;
                case PieExplodeMode.MinValue: return value == min;
                case PieExplodeMode.MaxValue: return value == max;
                default: return false;
            }
        }
    }
}
