// Stand-in for DevExpress.XtraGrid.Columns.GridColumn: one column of a GridView (field, caption, width, order,
// display format, footer summary). Visible and VisibleIndex are one setting, as in the original: a hidden column
// has VisibleIndex -1.
using System;
using DevExpress.Data;
using DevExpress.Utils;
using DevExpress.XtraEditors.Repository;
using DevExpress.XtraGrid.Views.Base;

namespace DevExpress.XtraGrid.Columns
{
    public partial class GridColumn
    {
        private int _visibleIndex = -1;
        private bool _visible;
        private string _caption;

        public GridColumn() { }

        public string Name { get; set; } = "";
        public string FieldName { get; set; } = "";
        public string Caption { get => string.IsNullOrEmpty(_caption) ? FieldName : _caption; set => _caption = value; }
        public int Width { get; set; } = 75;
        public object Tag { get; set; }
        public FormatInfo DisplayFormat { get; } = new FormatInfo();
        public RepositoryItem ColumnEdit { get; set; }
        public string ColumnEditName { get; set; } = "";
        public Type ColumnType { get; internal set; } = typeof(object);
        public ShowButtonModeEnum ShowButtonMode { get; set; }
        public bool ShowUnboundExpressionMenu { get; set; }
        public string UnboundExpression { get; set; } = "";
        public UnboundColumnType UnboundType { get; set; } = UnboundColumnType.Bound;
        public GridColumnSummaryItem SummaryItem { get; } = new GridColumnSummaryItem();
        public FixedStyle Fixed { get; set; }
        public OptionsColumn OptionsColumn { get; } = new OptionsColumn();
        public AppearanceObject AppearanceCell { get; } = new AppearanceObject();
        public AppearanceObject AppearanceHeader { get; } = new AppearanceObject();
        public DevExpress.XtraGrid.Views.Grid.GridView View { get; internal set; }
        public int AbsoluteIndex => View == null ? -1 : View.Columns.IndexOf(this);

        public bool Visible
        {
            get => _visible;
            set { if (_visible == value) return; _visible = value; _visibleIndex = value ? (View?.Columns.NextVisibleIndex() ?? 0) : -1; View?.OnColumnsChanged(); }
        }

        public int VisibleIndex
        {
            get => _visibleIndex;
            set { _visibleIndex = value; _visible = value >= 0; View?.OnColumnsChanged(); }
        }

        public override string ToString() => Caption;
    }
}
