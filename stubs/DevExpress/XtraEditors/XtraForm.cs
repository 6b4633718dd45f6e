// Stand-in for DevExpress.XtraEditors.XtraForm, a WinForms Form; Appearance sets its colours and font.
// Declared partial: later parts add members in their own files (e.g. <Type>.<WhatItHolds>.cs).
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
