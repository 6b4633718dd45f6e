// Stand-in for DevExpress.XtraEditors.StyleController: a shared look-and-feel component of a form.
using System.ComponentModel;
using DevExpress.Utils;

namespace DevExpress.XtraEditors
{
    public partial class StyleController : Component, ISupportInitialize
    {
        public StyleController() { }
        public StyleController(IContainer container) { container?.Add(this); }

        public AppearanceObject Appearance { get; } = new AppearanceObject();
        public DevExpress.LookAndFeel.UserLookAndFeel LookAndFeel { get; } = new DevExpress.LookAndFeel.UserLookAndFeel();

        public void BeginInit() { }
        public void EndInit() { }
    }
}
