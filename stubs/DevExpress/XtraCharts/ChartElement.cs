// Stand-in for DevExpress.XtraCharts.ChartElement: the common part of the chart's parts (diagram, series, views,
// labels), which designers begin and end initialising.
using System.ComponentModel;

namespace DevExpress.XtraCharts
{
    public abstract partial class ChartElement : ISupportInitialize
    {
        public void BeginInit() { }
        public void EndInit() { }
    }
}
