// Stand-in for C1.Win.C1FlexGrid.RowCol: what rows and columns of the grid share (index, visibility, style,
// editing, data type, format, alignment, user data).
using System;

namespace C1.Win.C1FlexGrid
{
    public abstract partial class RowCol
    {
        internal C1FlexGrid Grid;
        private bool _visible = true;
        private CellStyle _style;
        private bool? _allowEditing;
        private Type _dataType;
        private string _format;
        private TextAlignEnum? _align;

        public abstract int Index { get; }
        public int SafeIndex => Index;
        public object UserData { get; set; }

        public bool Visible { get => _visible; set { _visible = value; Grid?.LayoutChanged(); } }
        public bool AllowEditing { get => _allowEditing ?? true; set => _allowEditing = value; }
        public virtual Type DataType { get => _dataType; set { _dataType = value; Grid?.Invalidate(); } }
        public string Format { get => _format ?? ""; set { _format = value; Grid?.Invalidate(); } }
        public TextAlignEnum TextAlign { get => _align ?? TextAlignEnum.GeneralCenter; set { _align = value; Grid?.Invalidate(); } }
        internal bool HasTextAlign => _align.HasValue;

        /// <summary>The style of this row/column, or Nothing.</summary>
        public CellStyle Style { get => _style; set { _style = value; Grid?.Invalidate(); } }

        /// <summary>The style of this row/column, created (based on Normal) if it has none.</summary>
        public CellStyle StyleNew
        {
            get { if (_style == null) _style = Grid?.Styles.NewUnnamed(null) ?? new CellStyleCollection().NewUnnamed(null); Grid?.Invalidate(); return _style; }
        }

        public bool Selected => Grid != null && Grid.IsSelected(this);
    }
}
