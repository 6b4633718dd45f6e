// Stand-in for DevExpress.XtraGauges.Win.GaugeCollection: the gauges a GaugeControl shows.
using System.Collections.ObjectModel;
using DevExpress.XtraGauges.Base;

namespace DevExpress.XtraGauges.Win
{
    public partial class GaugeCollection : Collection<IGauge>
    {
        private readonly GaugeControl _owner;
        internal GaugeCollection(GaugeControl owner) { _owner = owner; }
        public void AddRange(IGauge[] gauges) { foreach (var g in gauges) Add(g); }
        protected override void InsertItem(int index, IGauge item) { base.InsertItem(index, item); _owner.Invalidate(); }
        protected override void RemoveItem(int index) { base.RemoveItem(index); _owner.Invalidate(); }
    }
}
