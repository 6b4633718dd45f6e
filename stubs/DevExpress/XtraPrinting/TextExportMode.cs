// Stand-in for the enum DevExpress.XtraPrinting.TextExportMode (added for 026_xHawkeyeClientUtil).
namespace DevExpress.XtraPrinting
{
    public enum TextExportMode { Value, Text }
}
