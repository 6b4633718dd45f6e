// Stand-in for DevExpress.XtraPrinting.TextExportOptions: the column separator
// of a text export.
namespace DevExpress.XtraPrinting
{
    public partial class TextExportOptions
    {
        public string Separator { get; set; } = "\t";
        public TextExportMode TextExportMode { get; set; }
    }
}
