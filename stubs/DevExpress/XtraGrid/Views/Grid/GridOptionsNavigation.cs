// Stand-in for DevExpress.XtraGrid.Views.Grid.GridOptionsNavigation: a group of GridView option switches.
// Declared partial: later parts add members in their own files (e.g. <Type>.<WhatItHolds>.cs).
namespace DevExpress.XtraGrid.Views.Grid
{
    public partial class GridOptionsNavigation
    {
        public bool AutoMoveRowFocus { get; set; }
    }
}
