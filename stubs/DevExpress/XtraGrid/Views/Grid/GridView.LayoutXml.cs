// Part of the stand-in for DevExpress.XtraGrid.Views.Grid.GridView:
// - layout: the columns (field, caption, shown or hidden and their order on screen, width, unbound type and expression, display
//   format) written to and read from an XML file; a column of the layout that the view lacks is added;
// - ShowUnboundExpressionEditor: a dialog where the user types a column's expression;
// - exports that take options (xlsx, text with a separator).
using System;
using System.Linq;
using System.Windows.Forms;
using System.Xml.Linq;
using DevExpress.Data;
using DevExpress.Utils;
using DevExpress.XtraGrid.Columns;
using DevExpress.XtraPrinting;

namespace DevExpress.XtraGrid.Views.Grid
{
    public partial class GridView
    {
        public override void SaveLayoutToXml(string xmlFile, OptionsLayoutBase options)
        {
            var root = new XElement("GridViewLayout", new XAttribute("Name", Name ?? ""));
            var shown = VisibleColumnsInOrder().ToList();   // the order on screen, columns the user dragged included
            foreach (var c in Columns)
                root.Add(new XElement("Column",
                    new XAttribute("Name", c.Name ?? ""),
                    new XAttribute("FieldName", c.FieldName ?? ""),
                    new XAttribute("Caption", c.Caption ?? ""),
                    new XAttribute("VisibleIndex", shown.IndexOf(c)),
                    new XAttribute("Width", c.Width),
                    new XAttribute("UnboundType", c.UnboundType),
                    new XAttribute("UnboundExpression", c.UnboundExpression ?? ""),
                    new XAttribute("FormatType", c.DisplayFormat.FormatType),
                    new XAttribute("FormatString", c.DisplayFormat.FormatString ?? "")));
            new XDocument(root).Save(xmlFile);
        }

        public override void RestoreLayoutFromXml(string xmlFile, OptionsLayoutBase options)
        {
            var root = XDocument.Load(xmlFile).Root;
            _building = true;
            try
            {
                foreach (var x in root.Elements("Column"))
                {
                    string field = (string)x.Attribute("FieldName");
                    var c = Columns.ColumnByFieldName(field);
                    if (c == null) { c = new GridColumn { FieldName = field }; Columns.Add(c); }
                    c.Name = (string)x.Attribute("Name");
                    c.Caption = (string)x.Attribute("Caption");
                    c.Width = (int)x.Attribute("Width");
                    c.UnboundType = (UnboundColumnType)Enum.Parse(typeof(UnboundColumnType), (string)x.Attribute("UnboundType"));
                    c.UnboundExpression = (string)x.Attribute("UnboundExpression");
                    c.DisplayFormat.FormatType = (FormatType)Enum.Parse(typeof(FormatType), (string)x.Attribute("FormatType"));
                    c.DisplayFormat.FormatString = (string)x.Attribute("FormatString");
                    c.VisibleIndex = (int)x.Attribute("VisibleIndex");
                }
            }
            finally { _building = false; }
            BuildColumns();
        }

        /// <summary>Asks the user for the column's expression (e.g. [Qty] * [Rate]); OK stores it in UnboundExpression.</summary>
        public void ShowUnboundExpressionEditor(GridColumn column)
        {
            if (column == null) return;
            using (var f = new Form { Text = "Expression Editor", Width = 420, Height = 150, StartPosition = FormStartPosition.CenterParent, FormBorderStyle = FormBorderStyle.FixedDialog })
            {
                var box = new TextBox { Text = column.UnboundExpression ?? "", Left = 10, Top = 12, Width = 385 };
                var ok = new Button { Text = "OK", DialogResult = DialogResult.OK, Left = 230, Top = 50 };
                var cancel = new Button { Text = "Cancel", DialogResult = DialogResult.Cancel, Left = 315, Top = 50 };
                f.Controls.AddRange(new Control[] { box, ok, cancel });
                f.AcceptButton = ok; f.CancelButton = cancel;
                if (f.ShowDialog() == DialogResult.OK) { column.UnboundExpression = box.Text; RefreshData(); }
            }
        }

        public void ExportToXlsx(string filePath, XlsxExportOptions options) => ExportToXlsx(filePath);
        public void ExportToText(string filePath, TextExportOptions options) => GridExport.WriteText(this, filePath, options?.Separator ?? "\t");
    }
}
