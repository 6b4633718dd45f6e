// Stand-in for DevExpress.XtraGauges.Core.Base.Thickness: the padding a GaugeControl keeps around its gauges.
namespace DevExpress.XtraGauges.Core.Base
{
    public partial struct Thickness
    {
        public Thickness(int all) { Left = Top = Right = Bottom = all; }
        public int Left { get; set; }
        public int Top { get; set; }
        public int Right { get; set; }
        public int Bottom { get; set; }
    }
}
