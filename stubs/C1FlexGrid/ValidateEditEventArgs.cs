// Stand-in for C1.Win.C1FlexGrid.ValidateEditEventArgs (and its handler delegate): an edit about to be committed;
// Cancel keeps the editor open.
using System;

namespace C1.Win.C1FlexGrid
{
    public delegate void ValidateEditEventHandler(object sender, ValidateEditEventArgs e);

    public partial class ValidateEditEventArgs : EventArgs
    {
        public ValidateEditEventArgs(int row, int col, object value) { Row = row; Col = col; Value = value; }
        public int Row { get; }
        public int Col { get; }
        public object Value { get; }
        public bool Cancel { get; set; }
    }
}
