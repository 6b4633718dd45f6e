// Stand-in for DevExpress.XtraEditors.DateEdit, built on a WinForms DateTimePicker. EditValue is Nothing until a
// date is set or picked; then it is that date (DateTime).
using System;
using System.Windows.Forms;
using DevExpress.XtraEditors.Repository;

namespace DevExpress.XtraEditors
{
    public partial class DateEdit : DateTimePicker
    {
        private readonly RepositoryItemDateEdit _properties = new RepositoryItemDateEdit();
        private bool _hasValue;
        private bool _setting;

        public event EventHandler EditValueChanged;

        public DateEdit()
        {
            Format = DateTimePickerFormat.Custom;
            _properties.Changed += (s, e) => ShowFormat();
            ShowFormat();
        }

        public RepositoryItemDateEdit Properties => _properties;

        public DateTime DateTime { get => _hasValue ? Value : DateTime.MinValue; set => EditValue = value; }

        public object EditValue
        {
            get => _hasValue ? (object)Value : null;
            set
            {
                _setting = true;
                try
                {
                    _hasValue = value != null && !(value is DBNull);
                    if (_hasValue) Value = Convert.ToDateTime(value);
                    ShowFormat();
                }
                finally { _setting = false; }
                EditValueChanged?.Invoke(this, EventArgs.Empty);
            }
        }

        // Text set to a date text (any form DateTime reads) sets that date; an empty text clears the value.
        public override string Text
        {
            get => _hasValue ? base.Text : "";
            set
            {
                DateTime d;
                if (string.IsNullOrEmpty(value)) EditValue = null;
                else if (DateTime.TryParse(value, out d)) EditValue = d;
                else base.Text = value;
            }
        }

        protected override void OnValueChanged(EventArgs eventargs)
        {
            base.OnValueChanged(eventargs);
            if (_setting) return;
            _hasValue = true;
            ShowFormat();
            EditValueChanged?.Invoke(this, EventArgs.Empty);
        }

        private void ShowFormat()
        {
            string f = _properties.DisplayFormat.FormatString;
            CustomFormat = _hasValue ? (string.IsNullOrEmpty(f) ? "dd-MMM-yyyy" : f) : " ";
        }
    }
}
