// Part of the DevExpress.XtraGrid stand-in: writes a GridView's shown rows and columns to a real file, as the
// grid's ExportToText/ExportToCsv (delimited text), ExportToXls (Excel XML spreadsheet) and ExportToXlsx
// (Office Open XML workbook) do. Header row = column captions; cells = display text (numbers stay numbers).
using System;
using System.IO;
using System.IO.Compression;
using System.Linq;
using System.Security;
using System.Text;
using DevExpress.XtraGrid.Views.Grid;

namespace DevExpress.XtraGrid
{
    internal static partial class GridExport
    {
        private static object[][] Table(GridView v, out string[] header)
        {
            var cols = v.VisibleColumnsInOrder();
            header = cols.Select(c => c.Caption).ToArray();
            return Enumerable.Range(0, v.RowCount).Select(r => cols.Select(c =>
            {
                object val = v.GetRowCellValue(r, c.FieldName);
                return IsNumber(val) && string.IsNullOrEmpty(c.DisplayFormat.FormatString) ? val : (object)v.GetRowCellDisplayText(r, c);
            }).ToArray()).ToArray();
        }

        private static bool IsNumber(object o) => o is int || o is long || o is short || o is decimal || o is double || o is float || o is byte;

        public static void WriteText(GridView v, string path, string sep)
        {
            var rows = Table(v, out var header);
            Func<object, string> q = o =>
            {
                string s = Convert.ToString(o, System.Globalization.CultureInfo.InvariantCulture) ?? "";
                return sep == "," && (s.Contains(",") || s.Contains("\"")) ? "\"" + s.Replace("\"", "\"\"") + "\"" : s;
            };
            var sb = new StringBuilder();
            sb.AppendLine(string.Join(sep, header.Select(q)));
            foreach (var r in rows) sb.AppendLine(string.Join(sep, r.Select(q)));
            File.WriteAllText(path, sb.ToString());
        }

        public static void WriteXls(GridView v, string path)
        {
            var rows = Table(v, out var header);
            var sb = new StringBuilder();
            sb.Append("<?xml version=\"1.0\"?>\n<?mso-application progid=\"Excel.Sheet\"?>\n");
            sb.Append("<Workbook xmlns=\"urn:schemas-microsoft-com:office:spreadsheet\" xmlns:ss=\"urn:schemas-microsoft-com:office:spreadsheet\">\n<Worksheet ss:Name=\"Sheet1\"><Table>\n");
            Action<object[]> row = r =>
            {
                sb.Append("<Row>");
                foreach (var o in r)
                    sb.Append(IsNumber(o) ? "<Cell><Data ss:Type=\"Number\">" + Convert.ToString(o, System.Globalization.CultureInfo.InvariantCulture)
                        : "<Cell><Data ss:Type=\"String\">" + SecurityElement.Escape(Convert.ToString(o) ?? "")).Append("</Data></Cell>");
                sb.Append("</Row>\n");
            };
            row(header);
            foreach (var r in rows) row(r);
            sb.Append("</Table></Worksheet></Workbook>\n");
            File.WriteAllText(path, sb.ToString());
        }

        public static void WriteXlsx(GridView v, string path)
        {
            var rows = Table(v, out var header);
            var sheet = new StringBuilder("<?xml version=\"1.0\" encoding=\"UTF-8\" standalone=\"yes\"?>\n<worksheet xmlns=\"http://schemas.openxmlformats.org/spreadsheetml/2006/main\"><sheetData>");
            int rn = 0;
            foreach (var r in new[] { header.Cast<object>().ToArray() }.Concat(rows))
            {
                rn++;
                sheet.Append("<row r=\"").Append(rn).Append("\">");
                foreach (var o in r)
                    sheet.Append(IsNumber(o) ? "<c><v>" + Convert.ToString(o, System.Globalization.CultureInfo.InvariantCulture) + "</v></c>"
                        : "<c t=\"inlineStr\"><is><t>" + SecurityElement.Escape(Convert.ToString(o) ?? "") + "</t></is></c>");
                sheet.Append("</row>");
            }
            sheet.Append("</sheetData></worksheet>");
            if (File.Exists(path)) File.Delete(path);
            using (var zip = ZipFile.Open(path, ZipArchiveMode.Create))
            {
                Action<string, string> add = (name, text) =>
                {
                    using (var w = new StreamWriter(zip.CreateEntry(name).Open(), new UTF8Encoding(false))) w.Write(text);
                };
                add("[Content_Types].xml", "<?xml version=\"1.0\" encoding=\"UTF-8\"?><Types xmlns=\"http://schemas.openxmlformats.org/package/2006/content-types\"><Default Extension=\"rels\" ContentType=\"application/vnd.openxmlformats-package.relationships+xml\"/><Default Extension=\"xml\" ContentType=\"application/xml\"/><Override PartName=\"/xl/workbook.xml\" ContentType=\"application/vnd.openxmlformats-officedocument.spreadsheetml.sheet.main+xml\"/><Override PartName=\"/xl/worksheets/sheet1.xml\" ContentType=\"application/vnd.openxmlformats-officedocument.spreadsheetml.worksheet+xml\"/></Types>");
                add("_rels/.rels", "<?xml version=\"1.0\" encoding=\"UTF-8\"?><Relationships xmlns=\"http://schemas.openxmlformats.org/package/2006/relationships\"><Relationship Id=\"rId1\" Type=\"http://schemas.openxmlformats.org/officeDocument/2006/relationships/officeDocument\" Target=\"xl/workbook.xml\"/></Relationships>");
                add("xl/workbook.xml", "<?xml version=\"1.0\" encoding=\"UTF-8\"?><workbook xmlns=\"http://schemas.openxmlformats.org/spreadsheetml/2006/main\" xmlns:r=\"http://schemas.openxmlformats.org/officeDocument/2006/relationships\"><sheets><sheet name=\"Sheet1\" sheetId=\"1\" r:id=\"rId1\"/></sheets></workbook>");
                add("xl/_rels/workbook.xml.rels", "<?xml version=\"1.0\" encoding=\"UTF-8\"?><Relationships xmlns=\"http://schemas.openxmlformats.org/package/2006/relationships\"><Relationship Id=\"rId1\" Type=\"http://schemas.openxmlformats.org/officeDocument/2006/relationships/worksheet\" Target=\"worksheets/sheet1.xml\"/></Relationships>");
                add("xl/worksheets/sheet1.xml", sheet.ToString());
            }
        }
    }
}
