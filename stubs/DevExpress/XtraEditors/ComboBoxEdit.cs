// Stand-in for DevExpress.XtraEditors.ComboBoxEdit, built on a WinForms ComboBox. Properties.Items fill the
// drop-down; TextEditStyle DisableTextEditor makes it a pick-only list.
using System;
using System.Drawing;
using System.Windows.Forms;
using DevExpress.XtraEditors.Controls;
using DevExpress.XtraEditors.Repository;

namespace DevExpress.XtraEditors
{
    public partial class ComboBoxEdit : ComboBox
    {
        private readonly RepositoryItemComboBox _properties = new RepositoryItemComboBox();

        public event EventHandler EditValueChanged;

        public ComboBoxEdit()
        {
            _properties.Changed += (s, e) => ApplyProperties();
            _properties.Items.Changed += (s, e) => SyncItems();
            ApplyProperties();
        }

        public RepositoryItemComboBox Properties => _properties;

        public object EditValue
        {
            get => SelectedItem ?? (object)Text;
            set
            {
                int i = value == null ? -1 : Items.IndexOf(value);
                if (i >= 0) SelectedIndex = i;
                else { SelectedIndex = -1; if (DropDownStyle != ComboBoxStyle.DropDownList) Text = value == null ? "" : Convert.ToString(value); }
            }
        }

        protected override void OnSelectedIndexChanged(EventArgs e) { base.OnSelectedIndexChanged(e); EditValueChanged?.Invoke(this, EventArgs.Empty); }

        private void SyncItems()
        {
            object sel = SelectedItem;
            BeginUpdate();
            Items.Clear();
            foreach (var o in _properties.Items) Items.Add(o);
            EndUpdate();
            if (sel != null && Items.Contains(sel)) SelectedItem = sel;
        }

        private void ApplyProperties()
        {
            DropDownStyle = _properties.TextEditStyle == TextEditStyles.Standard ? ComboBoxStyle.DropDown : ComboBoxStyle.DropDownList;
            BackColor = SystemColors.Window;
            ForeColor = SystemColors.WindowText;
            _properties.Appearance.ApplyTo(this);
        }
    }
}
