// Stand-in for DevExpress.XtraGrid.Views.Grid.GridOptionsFilter: a group of GridView option switches.
namespace DevExpress.XtraGrid.Views.Grid
{
    public partial class GridOptionsFilter
    {
        public bool AllowFilterEditor { get; set; } = true;
    }
}
