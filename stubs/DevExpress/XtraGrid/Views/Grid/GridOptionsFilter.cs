// Stand-in for DevExpress.XtraGrid.Views.Grid.GridOptionsFilter: a group of GridView option switches.
// Declared partial: later parts add members in their own files (e.g. <Type>.<WhatItHolds>.cs).
namespace DevExpress.XtraGrid.Views.Grid
{
    public partial class GridOptionsFilter
    {
        public bool AllowFilterEditor { get; set; } = true;
    }
}
