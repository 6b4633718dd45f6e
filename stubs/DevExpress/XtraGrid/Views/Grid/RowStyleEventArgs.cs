// Stand-in for DevExpress.XtraGrid.Views.Grid.RowStyleEventArgs: the row being drawn (RowHandle) and the appearance
// its handler sets for it.
using System;
using DevExpress.Utils;

namespace DevExpress.XtraGrid.Views.Grid
{
    public partial class RowStyleEventArgs : EventArgs
    {
        public RowStyleEventArgs(int rowHandle) { RowHandle = rowHandle; }
        public int RowHandle { get; }
        public AppearanceObject Appearance { get; } = new AppearanceObject();
    }
}
