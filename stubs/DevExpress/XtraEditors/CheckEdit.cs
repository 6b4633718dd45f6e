// Stand-in for DevExpress.XtraEditors.CheckEdit, built on a WinForms CheckBox; Properties.Caption is its text.
using System;
using DevExpress.XtraEditors.Repository;

namespace DevExpress.XtraEditors
{
    public partial class CheckEdit : System.Windows.Forms.CheckBox
    {
        private readonly RepositoryItemCheckEdit _properties = new RepositoryItemCheckEdit();

        public event EventHandler EditValueChanged;

        public CheckEdit()
        {
            _properties.Changed += (s, e) => { base.Text = _properties.Caption; _properties.Appearance.ApplyTo(this); };
            base.Text = _properties.Caption;
        }

        public RepositoryItemCheckEdit Properties => _properties;

        public object EditValue { get => Checked; set => Checked = value != null && !(value is DBNull) && Convert.ToBoolean(value); }

        protected override void OnCheckedChanged(EventArgs e) { base.OnCheckedChanged(e); EditValueChanged?.Invoke(this, EventArgs.Empty); }
    }
}
