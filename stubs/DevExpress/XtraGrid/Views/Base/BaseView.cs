// Stand-in for DevExpress.XtraGrid.Views.Base.BaseView: a view that shows a GridControl's data.
using System.ComponentModel;

namespace DevExpress.XtraGrid.Views.Base
{
    public partial class BaseView : Component, ISupportInitialize
    {
        private GridControl _grid;

        public string Name { get; set; } = "";
        public object Tag { get; set; }

        public GridControl GridControl
        {
            get => _grid;
            set { if (_grid == value) return; _grid = value; if (value != null && value.MainView == null) value.MainView = this; OnGridControlChanged(); }
        }

        public object DataSource => _grid?.DataSource;

        protected internal virtual void OnGridControlChanged() { }
        protected internal virtual void OnDataSourceChanged() { }
        public virtual void RefreshData() => OnDataSourceChanged();

        public void BeginInit() { }
        public virtual void EndInit() { }
    }
}
