// Stand-in for DevExpress.XtraEditors.SimpleButton, built on a WinForms Button; Appearance sets font and colours.
using DevExpress.Utils;

namespace DevExpress.XtraEditors
{
    public partial class SimpleButton : System.Windows.Forms.Button
    {
        public SimpleButton() { Appearance.Changed += (s, e) => Appearance.ApplyTo(this); }

        public new AppearanceObject Appearance { get; } = new AppearanceObject();
        public DevExpress.LookAndFeel.UserLookAndFeel LookAndFeel { get; } = new DevExpress.LookAndFeel.UserLookAndFeel();
    }
}
