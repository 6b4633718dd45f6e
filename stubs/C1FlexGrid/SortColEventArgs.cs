// Stand-in for C1.Win.C1FlexGrid.SortColEventArgs (and its handler delegate): a column sort by header click.
using System;

namespace C1.Win.C1FlexGrid
{
    public delegate void SortColEventHandler(object sender, SortColEventArgs e);

    public partial class SortColEventArgs : EventArgs
    {
        public SortColEventArgs(int col, SortFlags order) { Col = col; Order = order; }
        public int Col { get; }
        public SortFlags Order { get; set; }
        public bool Cancel { get; set; }
        public bool Handled { get; set; }
    }
}
