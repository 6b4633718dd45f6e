// Part of the stand-in for C1.Win.C1FlexGrid.C1FlexGrid (ComponentOne FlexGrid): MouseRow.
using System.Windows.Forms;

namespace C1.Win.C1FlexGrid
{
    public partial class C1FlexGrid
    {
        /// <summary>The row under the mouse pointer, -1 where there is none.</summary>
        public int MouseRow
        {
            get
            {
                HitCell(PointToClient(Control.MousePosition), out int row, out int col);
                return row;
            }
        }
    }
}
