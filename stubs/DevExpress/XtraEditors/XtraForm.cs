// Stand-in for DevExpress.XtraEditors.XtraForm, a WinForms Form; Appearance sets its colours and font.
using DevExpress.Utils;

namespace DevExpress.XtraEditors
{
    public partial class XtraForm : System.Windows.Forms.Form
    {
        public XtraForm() { Appearance.Changed += (s, e) => Appearance.ApplyTo(this); }

        public AppearanceObject Appearance { get; } = new AppearanceObject();
        public DevExpress.LookAndFeel.UserLookAndFeel LookAndFeel { get; } = new DevExpress.LookAndFeel.UserLookAndFeel();
    }
}
