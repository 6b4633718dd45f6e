// Stand-in for DevExpress.XtraGrid.GridControlNavigator: the record navigator bar of a GridControl (settings only).
using System.Windows.Forms;
using DevExpress.Utils;

namespace DevExpress.XtraGrid
{
    public partial class GridControlNavigator
    {
        public AppearanceObject Appearance { get; } = new AppearanceObject();
        public Padding Margin { get; set; }
    }
}
