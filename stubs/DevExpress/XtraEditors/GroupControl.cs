// Stand-in for DevExpress.XtraEditors.GroupControl, built on a WinForms GroupBox (caption on top, ShowCaption hides it).
using System.ComponentModel;
using DevExpress.Utils;

namespace DevExpress.XtraEditors
{
    public partial class GroupControl : System.Windows.Forms.GroupBox, ISupportInitialize
    {
        private string _caption = "";
        private bool _showCaption = true;

        public GroupControl()
        {
            Appearance.Changed += (s, e) => Appearance.ApplyTo(this);
            AppearanceCaption.Changed += (s, e) => { if (AppearanceCaption.Options.UseFont) Font = AppearanceCaption.Font; };
        }

        public AppearanceObject Appearance { get; } = new AppearanceObject();
        public AppearanceObject AppearanceCaption { get; } = new AppearanceObject();

        public override string Text { get => _caption; set { _caption = value ?? ""; base.Text = _showCaption ? _caption : ""; } }
        public bool ShowCaption { get => _showCaption; set { _showCaption = value; base.Text = value ? _caption : ""; } }

        public void BeginInit() { }
        public void EndInit() { }
    }
}
