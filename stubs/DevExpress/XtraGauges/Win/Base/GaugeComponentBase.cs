// Stand-in for the common part of the DevExpress gauge components (scales, needles, layers, indicators): a name,
// a Z order (higher is drawn further back) and the control to repaint when a value changes.
using System.ComponentModel;
using System.Windows.Forms;

namespace DevExpress.XtraGauges.Win.Base
{
    public abstract partial class GaugeComponentBase : ISupportInitialize
    {
        public string Name { get; set; } = "";
        public int ZOrder { get; set; }
        internal Control Owner { get; set; }
        protected void Repaint() { try { Owner?.Invalidate(); } catch (System.Exception) { } }
        public void BeginInit() { }
        public void EndInit() { Repaint(); }
    }
}
