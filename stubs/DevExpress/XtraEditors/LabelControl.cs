// Stand-in for DevExpress.XtraEditors.LabelControl, built on a WinForms Label; Appearance sets its font, colours
// and alignment.
using System.Drawing;
using DevExpress.Utils;

namespace DevExpress.XtraEditors
{
    public partial class LabelControl : System.Windows.Forms.Label
    {
        public LabelControl()
        {
            AutoSize = true;
            Appearance.Changed += (s, e) =>
            {
                Appearance.ApplyTo(this);
                var h = Appearance.TextOptions.HAlignment;
                TextAlign = h == HorzAlignment.Far ? ContentAlignment.MiddleRight : h == HorzAlignment.Center ? ContentAlignment.MiddleCenter : ContentAlignment.MiddleLeft;
            };
        }

        public AppearanceObject Appearance { get; } = new AppearanceObject();
    }
}
