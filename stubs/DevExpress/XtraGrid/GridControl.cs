// Stand-in for DevExpress.XtraGrid.GridControl: a control that shows its DataSource through its MainView (a
// GridView). Built on a WinForms DataGridView (rows and columns) with a footer strip for column totals.
using System;
using System.ComponentModel;
using System.Drawing;
using System.Windows.Forms;
using DevExpress.XtraEditors.Repository;
using DevExpress.XtraGrid.Views.Base;
using DevExpress.XtraGrid.Views.Grid;

namespace DevExpress.XtraGrid
{
    public partial class GridControl : UserControl, ISupportInitialize
    {
        public const int InvalidRowHandle = int.MinValue;
        public const int NewItemRowHandle = int.MinValue + 1;
        public const int AutoFilterRowHandle = int.MinValue + 2;

        private BaseView _mainView;
        private object _dataSource;
        internal readonly DataGridView Grid;
        internal readonly Panel Footer;

        public GridControl()
        {
            Grid = new DataGridView
            {
                Dock = DockStyle.Fill,
                AllowUserToAddRows = false,
                AllowUserToDeleteRows = false,
                SelectionMode = DataGridViewSelectionMode.FullRowSelect,
                AutoGenerateColumns = false,
                BackgroundColor = SystemColors.Window,
                RowHeadersWidth = 24,
            };
            Footer = new Panel { Dock = DockStyle.Bottom, Height = 22, Visible = false, BackColor = SystemColors.Control };
            Controls.Add(Grid);
            Controls.Add(Footer);
            Grid.Click += (s, e) => OnClick(e);
            Grid.DoubleClick += (s, e) => OnDoubleClick(e);
            Grid.KeyDown += (s, e) => OnKeyDown(e);
            Grid.MouseDown += (s, e) => OnMouseDown(e);
            Grid.MouseUp += (s, e) => OnMouseUp(e);
        }

        public BaseView MainView
        {
            get => _mainView;
            set
            {
                _mainView = value;
                if (value == null) return;
                if (!ViewCollection.Contains(value)) ViewCollection.Add(value);
                if (value.GridControl != this) value.GridControl = this; else value.OnGridControlChanged();
            }
        }

        public BaseView DefaultView => _mainView;
        public ViewRepositoryCollection ViewCollection { get; } = new ViewRepositoryCollection();
        public RepositoryItemCollection RepositoryItems { get; } = new RepositoryItemCollection();
        public DevExpress.LookAndFeel.UserLookAndFeel LookAndFeel { get; } = new DevExpress.LookAndFeel.UserLookAndFeel();
        public GridControlNavigator EmbeddedNavigator { get; } = new GridControlNavigator();
        public bool ShowOnlyPredefinedDetails { get; set; }
        public bool UseEmbeddedNavigator { get; set; }
        public string DataMember { get; set; } = "";

        public StyleFormatConditionCollection FormatConditions => (MainView as GridView)?.FormatConditions ?? _conditions;
        private readonly StyleFormatConditionCollection _conditions = new StyleFormatConditionCollection();

        public object DataSource
        {
            get => _dataSource;
            set { _dataSource = value; _mainView?.OnDataSourceChanged(); }
        }

        /// <summary>Reads the data source again (rows added to or removed from a list show up).</summary>
        public void RefreshDataSource() => _mainView?.RefreshData();

        public void ExportToText(string filePath) => (MainView as GridView)?.ExportToText(filePath);
        public void ExportToCsv(string filePath) => (MainView as GridView)?.ExportToCsv(filePath);
        public void ExportToXls(string filePath) => (MainView as GridView)?.ExportToXls(filePath);
        public void ExportToXlsx(string filePath) => (MainView as GridView)?.ExportToXlsx(filePath);

        public void BeginInit() { }
        public void EndInit() => _mainView?.RefreshData();
    }
}
