// Stand-in for C1.Win.C1FlexGrid.CellStyle: how cells look (colours, font, alignment, format, border). A style
// holds only the values set on it; the rest come from the style it is based on (Normal for most styles).
using System;
using System.Drawing;

namespace C1.Win.C1FlexGrid
{
    public partial class CellStyle
    {
        private Color? _back, _fore; private Font _font; private TextAlignEnum? _align; private string _format;
        private bool? _wrap; private Type _dataType; private string _comboList, _editMask;
        internal CellStyleCollection Collection;

        internal CellStyle(string name, CellStyle basedOn) { Name = name; BasedOn = basedOn; Border = new CellBorder(this); }

        public string Name { get; }
        internal CellStyle BasedOn { get; set; }
        public CellBorder Border { get; }
        public object UserData { get; set; }

        public Color BackColor { get => _back ?? BasedOn?.BackColor ?? SystemColors.Window; set { _back = value; Changed(); } }
        public Color ForeColor { get => _fore ?? BasedOn?.ForeColor ?? SystemColors.WindowText; set { _fore = value; Changed(); } }
        public Font Font { get => _font ?? BasedOn?.Font ?? Control_DefaultFont; set { _font = value; Changed(); } }
        public TextAlignEnum TextAlign { get => _align ?? BasedOn?.TextAlign ?? TextAlignEnum.GeneralCenter; set { _align = value; Changed(); } }
        public string Format { get => _format ?? BasedOn?.Format ?? ""; set { _format = value; Changed(); } }
        public bool WordWrap { get => _wrap ?? BasedOn?.WordWrap ?? false; set { _wrap = value; Changed(); } }
        public Type DataType { get => _dataType ?? BasedOn?.DataType; set => _dataType = value; }
        public string ComboList { get => _comboList ?? BasedOn?.ComboList ?? ""; set => _comboList = value; }
        public string EditMask { get => _editMask ?? BasedOn?.EditMask ?? ""; set => _editMask = value; }

        internal bool HasBackColor => _back.HasValue;
        internal bool HasForeColor => _fore.HasValue;
        internal bool HasFont => _font != null;
        internal bool HasTextAlign => _align.HasValue;
        internal bool HasFormat => _format != null;

        private static Font Control_DefaultFont => System.Windows.Forms.Control.DefaultFont;

        internal void Changed() => Collection?.OnChanged();

        /// <summary>Copies the values set on another style onto this one.</summary>
        public void MergeWith(CellStyle s)
        {
            if (s == null) return;
            if (s._back.HasValue) _back = s._back; if (s._fore.HasValue) _fore = s._fore; if (s._font != null) _font = s._font;
            if (s._align.HasValue) _align = s._align; if (s._format != null) _format = s._format; if (s._wrap.HasValue) _wrap = s._wrap;
            if (s.Border._color.HasValue) Border._color = s.Border._color; if (s.Border._width.HasValue) Border._width = s.Border._width;
            if (s.Border._dir.HasValue) Border._dir = s.Border._dir;
            Changed();
        }

        public void Clear() { _back = _fore = null; _font = null; _align = null; _format = null; _wrap = null; Changed(); }
    }
}
