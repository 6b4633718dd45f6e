// Stand-in for the enum DevExpress.XtraPrinting.XlsxExportMode.
namespace DevExpress.XtraPrinting
{
    public enum XlsxExportMode { SingleFile, SingleFilePageByPage, DifferentFiles }
}
