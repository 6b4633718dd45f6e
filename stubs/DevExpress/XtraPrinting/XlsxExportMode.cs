// Stand-in for the enum DevExpress.XtraPrinting.XlsxExportMode (added for 026_xHawkeyeClientUtil).
namespace DevExpress.XtraPrinting
{
    public enum XlsxExportMode { SingleFile, SingleFilePageByPage, DifferentFiles }
}
