// Stand-in for DevExpress.XtraGrid.Views.Grid.GridOptionsNavigation: a group of GridView option switches.
namespace DevExpress.XtraGrid.Views.Grid
{
    public partial class GridOptionsNavigation
    {
        public bool AutoMoveRowFocus { get; set; }
    }
}
