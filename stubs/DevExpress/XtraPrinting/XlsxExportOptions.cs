// Stand-in for DevExpress.XtraPrinting.XlsxExportOptions: the settings 026 gives
// an xlsx export. The stand-in's export writes one sheet of the shown rows whatever they say.
namespace DevExpress.XtraPrinting
{
    public partial class XlsxExportOptions
    {
        public bool ExportHyperlinks { get; set; } = true;
        public bool ShowGridLines { get; set; }
        public XlsxExportMode ExportMode { get; set; }
        public TextExportMode TextExportMode { get; set; }
    }
}
