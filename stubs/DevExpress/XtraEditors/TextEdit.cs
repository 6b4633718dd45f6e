// Stand-in for DevExpress.XtraEditors.TextEdit, built on a WinForms TextBox. Properties (RepositoryItemTextEdit)
// drive the box: MaxLength, PasswordChar, ReadOnly, border, appearance per state (normal / focused / read-only /
// disabled) and the RegEx edit mask, which refuses a keystroke that can no longer lead to a match.
using System;
using System.Drawing;
using System.Windows.Forms;
using DevExpress.Utils;
using DevExpress.XtraEditors.Controls;
using DevExpress.XtraEditors.Repository;

namespace DevExpress.XtraEditors
{
    public partial class TextEdit : TextBox
    {
        private readonly RepositoryItemTextEdit _properties;
        private string _errorText = "";
        private ErrorProvider _errorProvider;

        public event EventHandler EditValueChanged;

        public TextEdit()
        {
            _properties = CreateProperties();
            _properties.Changed += (s, e) => ApplyProperties();
            ApplyProperties();
        }

        protected virtual RepositoryItemTextEdit CreateProperties() => new RepositoryItemTextEdit();

        public RepositoryItemTextEdit Properties => _properties;

        public object EditValue
        {
            get => base.Text;
            set => base.Text = value == null || value is DBNull ? "" : Convert.ToString(value);
        }

        /// <summary>The editor's error message, shown with an error icon beside the box while not empty.</summary>
        public string ErrorText
        {
            get => _errorText;
            set
            {
                _errorText = value ?? "";
                try
                {
                    if (_errorProvider == null && _errorText.Length > 0) _errorProvider = new ErrorProvider();
                    _errorProvider?.SetError(this, _errorText);
                }
                catch (Exception) { }
            }
        }

        protected override void OnKeyPress(KeyPressEventArgs e)
        {
            base.OnKeyPress(e);
            if (e.Handled || ReadOnly || char.IsControl(e.KeyChar)) return;
            string t = base.Text;
            int s = Math.Min(SelectionStart, t.Length);
            int l = Math.Min(SelectionLength, t.Length - s);
            string candidate = t.Substring(0, s) + e.KeyChar + t.Substring(s + l);
            if (!_properties.Mask.Accepts(candidate))
            {
                e.Handled = true;
                if (_properties.Mask.BeepOnError) try { System.Media.SystemSounds.Beep.Play(); } catch (Exception) { }
            }
        }

        protected override void OnTextChanged(EventArgs e)
        {
            base.OnTextChanged(e);
            EditValueChanged?.Invoke(this, EventArgs.Empty);
        }

        protected override void OnEnter(EventArgs e) { base.OnEnter(e); ApplyAppearance(true); }
        protected override void OnLeave(EventArgs e) { base.OnLeave(e); ApplyAppearance(false); }
        protected override void OnEnabledChanged(EventArgs e) { base.OnEnabledChanged(e); ApplyAppearance(Focused); }

        private void ApplyProperties()
        {
            MaxLength = _properties.MaxLength > 0 ? _properties.MaxLength : 32767;
            PasswordChar = _properties.PasswordChar;
            ReadOnly = _properties.ReadOnly;
            CharacterCasing = _properties.CharacterCasing;
            BorderStyle = _properties.BorderStyle == BorderStyles.NoBorder ? BorderStyle.None : BorderStyle.Fixed3D;
            ApplyAppearance(Focused);
        }

        private void ApplyAppearance(bool focused)
        {
            var p = _properties;
            BackColor = SystemColors.Window;
            ForeColor = SystemColors.WindowText;
            p.Appearance.ApplyTo(this);
            if (!Enabled) p.AppearanceDisabled.ApplyTo(this);
            else if (p.ReadOnly) p.AppearanceReadOnly.ApplyTo(this);
            else if (focused) p.AppearanceFocused.ApplyTo(this);
            switch (p.Appearance.TextOptions.HAlignment)
            {
                case HorzAlignment.Center: TextAlign = HorizontalAlignment.Center; break;
                case HorzAlignment.Far: TextAlign = HorizontalAlignment.Right; break;
                default: TextAlign = HorizontalAlignment.Left; break;
            }
        }
    }
}
