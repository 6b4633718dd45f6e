// Stand-in for the enum DevExpress.XtraPrinting.TextExportMode.
namespace DevExpress.XtraPrinting
{
    public enum TextExportMode { Value, Text }
}
