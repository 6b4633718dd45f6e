// Stand-in for DevExpress.XtraGauges.Core.Model.ScaleLabel: a text placed on a scale at Position (model units).
// FormatString takes {0} Text, {1} the scale's value and {2} its share of the range (0..1).
using System.Drawing;
using DevExpress.XtraGauges.Core.Base;
using DevExpress.XtraGauges.Core.Drawing;

namespace DevExpress.XtraGauges.Core.Model
{
    public partial class ScaleLabel : ILabel
    {
        public string Name { get; set; } = "";
        public string Text { get; set; } = "";
        public string FormatString { get; set; } = "{0}";
        public PointF2D Position { get; set; }
        public SizeF Size { get; set; } = new SizeF(100, 25);
        public LabelOrientation TextOrientation { get; set; }
        public BaseTextAppearance AppearanceText { get; } = new BaseTextAppearance();

        public string GetText(float value, float percent)
        {
            try { return string.Format(FormatString ?? "{0}", Text, value, percent); }
            catch (System.FormatException) { return Text; }
        }
    }
}
