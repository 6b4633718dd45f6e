// Stand-in for DevExpress.XtraGauges.Base.IGauge: a gauge a GaugeControl holds and draws within its Bounds.
using System.Drawing;
using System.Windows.Forms;

namespace DevExpress.XtraGauges.Base
{
    public interface IGauge
    {
        string Name { get; set; }
        Rectangle Bounds { get; set; }
        /// <summary>Draws the gauge on the control's surface; the control is repainted when a value changes.</summary>
        void Draw(Graphics g, Control owner);
    }
}
