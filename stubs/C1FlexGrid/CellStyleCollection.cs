// Stand-in for C1.Win.C1FlexGrid.CellStyleCollection: the named styles of a grid (Normal, Fixed, Highlight, Focus,
// Alternate, Editor, ... and custom ones added by name). The string constructor reads a designer style list
// "Name{Prop:Value;...}" separated by tabs (BackColor, ForeColor, Font, TextAlign, Format, WordWrap, Border).
using System;
using System.Collections.Generic;
using System.ComponentModel;
using System.Drawing;

namespace C1.Win.C1FlexGrid
{
    public partial class CellStyleCollection
    {
        private readonly Dictionary<string, CellStyle> _styles = new Dictionary<string, CellStyle>(StringComparer.OrdinalIgnoreCase);
        internal event EventHandler ChangedEvent;

        public CellStyleCollection()
        {
            var normal = Add("Normal", (CellStyle)null);
            normal.Border.Color = Color.FromArgb(200, 200, 200);
            var f = Add("Fixed"); f.BackColor = SystemColors.Control; f.ForeColor = SystemColors.ControlText;
            var h = Add("Highlight"); h.BackColor = SystemColors.Highlight; h.ForeColor = SystemColors.HighlightText;
            Add("Focus");
            Add("Alternate");
            Add("Editor");
            Add("Search");
            Add("Frozen");
            Add("NewRow");
            Add("EmptyArea").BackColor = SystemColors.AppWorkspace;
            Add("SelectedColumnHeader");
            Add("SelectedRowHeader");
            for (int i = 0; i <= 5; i++) Add("Subtotal" + i);
        }

        public CellStyleCollection(string styleList) : this() { Parse(styleList); }

        public CellStyle this[string name] => name != null && _styles.TryGetValue(name, out var s) ? s : null;
        public int Count => _styles.Count;
        public bool Contains(string name) => _styles.ContainsKey(name);
        public CellStyle Normal => this["Normal"];
        public CellStyle Fixed => this["Fixed"];
        public CellStyle Highlight => this["Highlight"];
        public CellStyle Focus => this["Focus"];
        public CellStyle Alternate => this["Alternate"];
        public CellStyle Editor => this["Editor"];
        public CellStyle Search => this["Search"];
        public CellStyle Frozen => this["Frozen"];
        public CellStyle NewRow => this["NewRow"];
        public CellStyle EmptyArea => this["EmptyArea"];

        public CellStyle Add(string name) => Add(name, Normal);

        public CellStyle Add(string name, CellStyle basedOn)
        {
            if (_styles.TryGetValue(name, out var s)) return s;
            s = new CellStyle(name, basedOn) { Collection = this };
            _styles[name] = s;
            return s;
        }

        public CellStyle Add(string name, string basedOn) => Add(name, this[basedOn] ?? Normal);
        public void Remove(string name) { if (!string.Equals(name, "Normal", StringComparison.OrdinalIgnoreCase)) _styles.Remove(name); }

        /// <summary>A fresh style based on Normal that belongs to no name (for StyleNew of rows, columns and cells).</summary>
        internal CellStyle NewUnnamed(CellStyle basedOn) => new CellStyle("", basedOn ?? Normal) { Collection = this };

        internal void OnChanged() => ChangedEvent?.Invoke(this, EventArgs.Empty);

        private void Parse(string list)
        {
            if (string.IsNullOrEmpty(list)) return;
            foreach (string entry in list.Split('\t'))
            {
                int b = entry.IndexOf('{');
                if (b <= 0) continue;
                var s = Add(entry.Substring(0, b).Trim());
                foreach (string pair in entry.Substring(b + 1).TrimEnd('}').Split(';'))
                {
                    int c = pair.IndexOf(':');
                    if (c <= 0) continue;
                    string k = pair.Substring(0, c).Trim(), v = pair.Substring(c + 1).Trim();
                    try
                    {
                        switch (k)
                        {
                            case "BackColor": s.BackColor = ParseColor(v); break;
                            case "ForeColor": s.ForeColor = ParseColor(v); break;
                            case "Font": s.Font = (Font)TypeDescriptor.GetConverter(typeof(Font)).ConvertFromInvariantString(v); break;
                            case "TextAlign": s.TextAlign = (TextAlignEnum)Enum.Parse(typeof(TextAlignEnum), v); break;
                            case "Format": s.Format = v; break;
                            case "WordWrap": s.WordWrap = bool.Parse(v); break;
                            case "Border":
                                var parts = v.Split(',');
                                if (parts.Length > 1) s.Border.Width = int.Parse(parts[1].Trim());
                                if (parts.Length > 2) s.Border.Color = ParseColor(parts[2].Trim());
                                if (parts.Length > 3) s.Border.Direction = (BorderDirEnum)Enum.Parse(typeof(BorderDirEnum), parts[3].Trim());
                                break;
                        }
                    }
                    catch (Exception) { }
                }
            }
        }

        private static Color ParseColor(string v)
        {
            var p = v.Split(',');
            if (p.Length == 3) return Color.FromArgb(int.Parse(p[0]), int.Parse(p[1]), int.Parse(p[2]));
            if (p.Length == 4) return Color.FromArgb(int.Parse(p[0]), int.Parse(p[1]), int.Parse(p[2]), int.Parse(p[3]));
            return Color.FromName(v);
        }
    }
}
