// Stand-in for DevExpress.XtraEditors.SpinEdit, built on a WinForms NumericUpDown; EditValue is its decimal value.
using System;
using DevExpress.XtraEditors.Repository;

namespace DevExpress.XtraEditors
{
    public partial class SpinEdit : System.Windows.Forms.NumericUpDown
    {
        private readonly RepositoryItemSpinEdit _properties = new RepositoryItemSpinEdit();

        public event EventHandler EditValueChanged;

        public SpinEdit()
        {
            Minimum = -1000000000000m; Maximum = 1000000000000m;
            _properties.Changed += (s, e) => ApplyProperties();
        }

        public RepositoryItemSpinEdit Properties => _properties;

        public object EditValue
        {
            get => Value;
            set => Value = value == null || value is DBNull ? 0m : Math.Min(Maximum, Math.Max(Minimum, Convert.ToDecimal(value)));
        }

        protected override void OnValueChanged(EventArgs e) { base.OnValueChanged(e); EditValueChanged?.Invoke(this, EventArgs.Empty); }

        private void ApplyProperties()
        {
            DecimalPlaces = _properties.IsFloatValue ? 2 : 0;
            Increment = _properties.Increment;
            if (_properties.MinValue != 0 || _properties.MaxValue != 0) { Minimum = _properties.MinValue; Maximum = _properties.MaxValue; }
            ReadOnly = _properties.ReadOnly;
            _properties.Appearance.ApplyTo(this);
        }
    }
}
