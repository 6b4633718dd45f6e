// Stand-in for DevExpress.XtraCharts.Series: a named series of points the chart draws.
using System.Collections.Generic;
using System.Linq;

namespace DevExpress.XtraCharts
{
    public partial class Series : SeriesBase
    {
        public Series() { }
        public string Name { get; set; } = "";
        public List<SeriesPoint> Points { get; } = new List<SeriesPoint>();

        /// <summary>The points drawn: all, or the TopNOptions.Count largest ones in their order.</summary>
        public List<SeriesPoint> ShownPoints()
        {
            if (!TopNOptions.Enabled) return new List<SeriesPoint>(Points);
            var top = new HashSet<SeriesPoint>(Points.OrderByDescending(p => p.Value).Take(System.Math.Max(0, TopNOptions.Count)));
            return Points.Where(top.Contains).ToList();
        }
    }
}
