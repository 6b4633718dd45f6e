// Part of the stand-in for DevExpress.XtraGrid.GridControl: exports that take options.
using DevExpress.XtraGrid.Views.Grid;
using DevExpress.XtraPrinting;

namespace DevExpress.XtraGrid
{
    public partial class GridControl
    {
        public void ExportToXlsx(string filePath, XlsxExportOptions options) => (MainView as GridView)?.ExportToXlsx(filePath, options);
        public void ExportToText(string filePath, TextExportOptions options) => (MainView as GridView)?.ExportToText(filePath, options);
    }
}
