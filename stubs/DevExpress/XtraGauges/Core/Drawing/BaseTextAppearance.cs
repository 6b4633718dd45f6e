// Stand-in for DevExpress.XtraGauges.Core.Drawing.BaseTextAppearance: font and brush of a gauge's texts.
using System.Drawing;

namespace DevExpress.XtraGauges.Core.Drawing
{
    public partial class BaseTextAppearance
    {
        public Font Font { get; set; } = new Font("Tahoma", 8.25f);
        public SolidBrushObject TextBrush { get; set; } = new SolidBrushObject(Color.Black);
    }
}
