// Stand-in for DevExpress.XtraEditors.Mask.MaskProperties: the edit mask of a text editor.
// A RegEx mask is enforced by TextEdit: a keystroke that can no longer lead to a match is refused.
namespace DevExpress.XtraEditors.Mask
{
    public partial class MaskProperties
    {
        private string _editMask = "";
        private RegexMaskMatcher _matcher;

        public MaskType MaskType { get; set; }
        public string EditMask { get => _editMask; set { _editMask = value ?? ""; _matcher = null; } }
        public bool BeepOnError { get; set; }
        public bool ShowPlaceHolders { get; set; } = true;
        public bool UseMaskAsDisplayFormat { get; set; }
        public bool IgnoreMaskBlank { get; set; } = true;
        public char PlaceHolder { get; set; } = '_';
        public bool SaveLiteral { get; set; } = true;

        /// <summary>True when the text is allowed while typing (a RegEx mask: the text can still grow into a match).</summary>
        internal bool Accepts(string text)
        {
            if (MaskType != MaskType.RegEx || _editMask.Length == 0 || string.IsNullOrEmpty(text)) return true;
            if (_matcher == null) _matcher = new RegexMaskMatcher(_editMask);
            return _matcher.IsPrefix(text);
        }
    }
}
