// Stand-in for DevExpress.XtraGrid.Columns.GridColumnCollection: a GridView's columns, by position or field name.
using System.Collections.ObjectModel;
using System.Linq;
using DevExpress.XtraGrid.Views.Grid;

namespace DevExpress.XtraGrid.Columns
{
    public partial class GridColumnCollection : Collection<GridColumn>
    {
        private readonly GridView _view;
        private bool _updating;
        internal GridColumnCollection(GridView view) { _view = view; }

        /// <summary>The column bound to the field (case-insensitive), or Nothing.</summary>
        public GridColumn this[string fieldName] => ColumnByFieldName(fieldName);

        public GridColumn ColumnByFieldName(string fieldName) =>
            this.FirstOrDefault(c => string.Equals(c.FieldName, fieldName, System.StringComparison.OrdinalIgnoreCase));

        public GridColumn ColumnByName(string name) => this.FirstOrDefault(c => c.Name == name);

        public GridColumn AddField(string fieldName)
        {
            var c = new GridColumn { FieldName = fieldName, Name = "col" + fieldName };
            Add(c);
            c.Visible = true;
            return c;
        }

        public GridColumn AddVisible(string fieldName, string caption = null) { var c = AddField(fieldName); if (caption != null) c.Caption = caption; return c; }

        public void AddRange(GridColumn[] columns)
        {
            _updating = true;
            foreach (var c in columns) Add(c);
            _updating = false;
            _view.OnColumnsChanged();
        }

        internal int NextVisibleIndex() => this.Where(c => c.VisibleIndex >= 0).Select(c => c.VisibleIndex + 1).DefaultIfEmpty(0).Max();

        protected override void InsertItem(int index, GridColumn item) { item.View = _view; base.InsertItem(index, item); if (!_updating) _view.OnColumnsChanged(); }
        protected override void RemoveItem(int index) { this[index].View = null; base.RemoveItem(index); _view.OnColumnsChanged(); }
        protected override void ClearItems() { foreach (var c in this) c.View = null; base.ClearItems(); _view.OnColumnsChanged(); }
    }
}
