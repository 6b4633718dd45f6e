// Stand-in for DevExpress.XtraPrinting.TextExportOptions (added for 026_xHawkeyeClientUtil): the column separator
// of a text export.
namespace DevExpress.XtraPrinting
{
    public partial class TextExportOptions
    {
        public string Separator { get; set; } = "\t";
        public TextExportMode TextExportMode { get; set; }
    }
}
