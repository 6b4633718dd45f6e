// Stand-in for DevExpress.XtraGrid.Views.Grid.GridOptionsSelection: a group of GridView option switches.
// Declared partial: later parts add members in their own files (e.g. <Type>.<WhatItHolds>.cs).
namespace DevExpress.XtraGrid.Views.Grid
{
    public partial class GridOptionsSelection
    {
        public bool MultiSelect { get; set; }
        public GridMultiSelectMode MultiSelectMode { get; set; }
    }
}
