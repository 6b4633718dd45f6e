// Stand-in for DevExpress.XtraEditors.Repository.RepositoryItemTextEdit: settings of a TextEdit (length, password
// character, edit mask, formats).
using System.Windows.Forms;
using DevExpress.Utils;
using DevExpress.XtraEditors.Mask;

namespace DevExpress.XtraEditors.Repository
{
    public partial class RepositoryItemTextEdit : RepositoryItem
    {
        private int _maxLength;
        private char _passwordChar;
        private CharacterCasing _casing;

        public int MaxLength { get => _maxLength; set { _maxLength = value; OnChanged(); } }
        public char PasswordChar { get => _passwordChar; set { _passwordChar = value; OnChanged(); } }
        public CharacterCasing CharacterCasing { get => _casing; set { _casing = value; OnChanged(); } }
        public MaskProperties Mask { get; } = new MaskProperties();
        public string NullText { get; set; } = "";
        public FormatInfo DisplayFormat { get; } = new FormatInfo();
        public FormatInfo EditFormat { get; } = new FormatInfo();
    }
}
