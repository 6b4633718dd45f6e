// Stand-in for DevExpress.XtraGauges.Core.Drawing.SolidBrushObject: a one-colour brush given as "Color:<name>"
// (a known colour name, "#RRGGBB" or "A,R,G,B").
using System;
using System.Drawing;

namespace DevExpress.XtraGauges.Core.Drawing
{
    public partial class SolidBrushObject
    {
        public SolidBrushObject(Color color) { Color = color; }
        public SolidBrushObject(string value)
        {
            string s = (value ?? "").Trim();
            if (s.StartsWith("Color:", StringComparison.OrdinalIgnoreCase)) s = s.Substring(6);
            try
            {
                if (s.Contains(","))
                {
                    var p = Array.ConvertAll(s.Split(','), x => int.Parse(x.Trim()));
                    Color = p.Length == 4 ? Color.FromArgb(p[0], p[1], p[2], p[3]) : Color.FromArgb(p[0], p[1], p[2]);
                }
                else Color = ColorTranslator.FromHtml(s);
            }
            catch (Exception) { Color = Color.Black; }
        }
        public Color Color { get; set; }
    }
}
